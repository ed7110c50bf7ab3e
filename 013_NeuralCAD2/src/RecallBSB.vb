Public Class RecallBSB
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResult As Integer
        iResult = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")
        If iResult = MsgBoxResult.Yes Then
            'If something existed to be cleaned up it would go here
            Application.Exit()
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim ChooseNet As New ChooseNetwork()

        Me.Hide()
        ChooseNet.Show()
    End Sub

    ''' <summary>
    ''' A browsed path sets the box and m_sGNetworkName; Cancel leaves both as they were.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

        If Me.cdlgInputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Me.InputPath.Text = Me.cdlgInputFile.FileName

        m_sGNetworkName = Me.InputPath.Text

    End Sub

    ''' <summary>
    ''' CDbl follows the current culture; blank or non-numeric text is reported and this form stays
    ''' shown. All three values are stored before either next form is shown, with the network path
    ''' typed or browsed into the box.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim DataEntry As New RecallDataEntry()
        Dim TrainingOptions As New TrainingFiles()


        If Not EntriesAreNumbers(Beta, Gamma, ErrorThreshold) Then Exit Sub
        m_sGNetworkName = InputPath.Text
        m_dGRecall_beta = CDbl(Beta.Text)
        m_dGGamma = CDbl(Gamma.Text)
        m_dGRecall_error = CDbl(ErrorThreshold.Text)

        ' Flag 1 opens manual data entry and 2 opens file input; any other value keeps this form
        ' showing.
        If m_iGInputFlag = 1 Then
            Me.Hide()
            DataEntry.Show()
        End If
        If m_iGInputFlag = 2 Then
            Me.Hide()
            TrainingOptions.Show()
        End If

    End Sub
End Class
