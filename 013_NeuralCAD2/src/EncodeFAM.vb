''' <summary>
''' A wizard-step form that reads two vector sizes from its text boxes and passes control to another
''' form. Next stores both sizes, then chooses the following form from iGChangeParameters and
''' m_iGInputFlag. Back shows a new ChooseNetwork form, and Cancel confirms before exiting.
''' </summary>
Public Class EncodeFAM

#Region "Private Attributes"
#End Region

#Region "Constructors and Destructors"

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Methods"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResponse As Integer

        ' Only a Yes answer exits; No leaves this form open and unchanged.
        iResponse = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")

        If iResponse = MsgBoxResult.Yes Then
            Application.Exit()
        End If

    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        ' A fresh ChooseNetwork instance is built on each click, and this form is only hidden, not
        ' closed.
        Dim ChooseNetwork1 As New ChooseNetwork

        Me.Hide()
        ChooseNetwork1.Show()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        ' All three forms are constructed up front, though at most one is shown.
        Dim EncodeWindow1 As New EncodeWindow
        Dim EncodeDataEntry1 As New EncodeDataEntry
        Dim TrainingFiles1 As New TrainingFiles

        ' CInt rounds decimal text to the nearest even number, so "2.5" gives 2; empty or
        ' non-numeric text is reported and this form stays shown.
        If Not EntriesAreNumbers(SizeA, SizeB) Then Exit Sub
        m_iGInputVectorSize = CInt(SizeA.Text)
        m_iGOutputVectorSize = CInt(SizeB.Text)

        ' When iGChangeParameters is set, the input flag is ignored and EncodeWindow follows.
        If iGChangeParameters Then
            Me.Hide()
            EncodeWindow1.Show()
        Else
            ' A flag of 1 shows data entry and 2 shows training files. With any other value, for
            ' example 0, no form opens and this one stays visible.
            If m_iGInputFlag = 1 Then
                EncodeDataEntry1.Show()
                Me.Hide()
            End If
            If m_iGInputFlag = 2 Then
                TrainingFiles1.Show()
                Me.Hide()
            End If
        End If
    End Sub
#End Region

#Region "Properties"

#End Region
End Class
