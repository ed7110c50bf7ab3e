Public Class EncodeBSB
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResponse As Integer
        iResponse = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")
        If iResponse = vbYes Then
            ' Hidden forms keep the application running, so Exit is used to close them all.
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click

        Dim NewChooseNetworkForm As New ChooseNetwork()
        Me.Hide()
        NewChooseNetworkForm.Show()


    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim NewEncodeWindow As New EncodeWindow()
        Dim NewEncodeDataEntryForm As New EncodeDataEntry2()
        Dim NewTrainingFiles As New TrainingFiles()

        ' The entries are stored before branching, so every path below sees the current values.
        If Not EntriesAreNumbers(Alpha, InputSize, ErrorThreshold) Then Exit Sub
        dGAlpha = Alpha.Text
        m_iGInputVectorSize = InputSize.Text
        dGErrorThreshold = ErrorThreshold.Text


        If iGChangeParameters Then
            'This code is only executable if the user has attempted
            'to change the parameters using the Bldg Options menu
            'Otherwise, user would be going to EncodeDataEntry
            Me.Hide()
            NewEncodeWindow.Show()
        Else
            ' If m_iGInputFlag is neither 1 nor 2, no form opens and this step stays visible.
            If m_iGInputFlag = 1 Then
                NewEncodeDataEntryForm.Show()
                Me.Hide()
            End If
            If m_iGInputFlag = 2 Then
                NewTrainingFiles.Show()
                Me.Hide()
            End If
        End If
    End Sub
End Class
