Public Class RecallBPN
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
    ''' Flag 1 opens manual data entry and 2 opens file input; any other value leaves this form
    ''' showing.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim DataEntry As New RecallDataEntry()
        Dim TrainingOptions As New TrainingFiles()

        ' A path typed into the box counts as well as a browsed one.
        m_sGNetworkName = InputPath.Text
        If m_iGInputFlag = 1 Then
            Me.Hide()
            DataEntry.Show()
        End If
        If m_iGInputFlag = 2 Then
            Me.Hide()
            TrainingOptions.Show()
        End If
    End Sub

    ''' <summary>
    ''' A path picked through Browse reaches the box and m_sGNetworkName; Cancel leaves both as
    ''' they were.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

        If Me.cdlgInputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Me.InputPath.Text = Me.cdlgInputFile.FileName

        m_sGNetworkName = Me.InputPath.Text

    End Sub

End Class
