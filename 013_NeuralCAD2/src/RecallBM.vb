''' <summary>
''' Lets the user pick a network file for recall and then moves to the next screen. Browse fills the
''' path box and m_sGNetworkName from a file dialog. Next copies the box into m_sGNetworkName again,
''' hides this form, and shows RecallDataEntry when m_iGInputFlag is 1 or TrainingFiles when it is
''' 2. Cancel exits after confirmation.
''' </summary>
Public Class RecallBM
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' Closing the dialog without OK leaves both the path box and m_sGNetworkName as they were.
        If cdlgInputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        InputPath.Text = cdlgInputFile.FileName
        m_sGNetworkName = InputPath.Text
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResult As Integer
        iResult = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Cancel")
        If iResult = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        ' Back builds a new ChooseNetwork each time and only hides this form, so it stays loaded.
        Dim ChooseNet As ChooseNetwork = New ChooseNetwork
        Me.Hide()
        ChooseNet.Show()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim data As RecallDataEntry = New RecallDataEntry
        Dim files As TrainingFiles = New TrainingFiles
        ' A path typed into the box counts as well as a browsed one.
        m_sGNetworkName = InputPath.Text
        ' Any flag value other than 1 or 2 leaves this form showing and opens nothing.
        If (m_iGInputFlag = 1) Then
            Me.Hide()
            data.Show()
        End If
        If (m_iGInputFlag = 2) Then
            Me.Hide()
            files.Show()
        End If
    End Sub
End Class
