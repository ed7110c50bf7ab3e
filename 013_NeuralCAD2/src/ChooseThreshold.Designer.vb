Partial Class ChooseThreshold
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OptionRatioSquares As System.Windows.Forms.RadioButton
    Friend WithEvents LinearSlope As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RampBoundary As System.Windows.Forms.TextBox
    Friend WithEvents OptionTanh As System.Windows.Forms.RadioButton
    Friend WithEvents StepUpperBoundary As System.Windows.Forms.TextBox
    Friend WithEvents StepLowerBoundary As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OptionLogistic As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OptionStep As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OptionRamp As System.Windows.Forms.RadioButton
    Friend WithEvents SelectThreshold As System.Windows.Forms.GroupBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents OptionLinear As System.Windows.Forms.RadioButton
    Friend WithEvents Picture3 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture4 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
