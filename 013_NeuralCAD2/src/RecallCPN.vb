Public Class RecallCPN
    Inherits System.Windows.Forms.Form
    '-----------------------------------------
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If cdlgInputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        InputPath.Text = cdlgInputFile.FileName
        ' Next also copies a path typed into InputPath.
        m_sGNetworkName = InputPath.Text
    End Sub
    '-----------------------------------------
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim response As Integer
        response = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Cancel") 'ask to confirm exit
        If response = MsgBoxResult.Yes Then 'answered yes?
            ' This closes every open form, including hidden earlier steps.
            Application.Exit() 'exit the program
        End If
    End Sub
    '---------------------------------
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim ChooseNetwork As New ChooseNetwork 'declare new form
        ' Hidden, not closed; each Back builds a fresh ChooseNetwork.
        Me.Hide() 'hide
        ChooseNetwork.Show() 'show new form
    End Sub
    '---------------------------------
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim RecallDataEntry As New RecallDataEntry 'declare new form
        Dim TrainingFiles As New TrainingFiles  'declare new form
        m_sGNetworkName = InputPath.Text
        ' 1 goes to data entry, 2 to training files; any other value leaves this form showing.
        If m_iGInputFlag = 1 Then
            Me.Hide() 'hide
            RecallDataEntry.Show() 'show
        End If
        If m_iGInputFlag = 2 Then
            Me.Hide() 'hide
            TrainingFiles.Show() 'show
        End If
    End Sub
End Class
