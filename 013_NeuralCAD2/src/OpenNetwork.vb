''' <summary>
''' Form with Cancel, Next and Browse buttons. Cancel asks for confirmation and, on Yes, ends the
''' whole application through Application.Exit, while No leaves the form as it was.
''' </summary>
Public Class OpenNetwork
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResult As Integer
        iResult = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Cancel")
        If iResult = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

    End Sub
End Class
