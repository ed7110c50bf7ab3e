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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SelectThreshold = New System.Windows.Forms.GroupBox
        Me.OptionLinear = New System.Windows.Forms.RadioButton
        Me.OptionRamp = New System.Windows.Forms.RadioButton
        Me.OptionStep = New System.Windows.Forms.RadioButton
        Me.OptionLogistic = New System.Windows.Forms.RadioButton
        Me.OptionTanh = New System.Windows.Forms.RadioButton
        Me.OptionRatioSquares = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinearSlope = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RampBoundary = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.StepUpperBoundary = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.StepLowerBoundary = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdOk = New System.Windows.Forms.Button
        Me.SelectThreshold.SuspendLayout()
        Me.SuspendLayout()
        '
        'SelectThreshold
        '
        Me.SelectThreshold.Controls.AddRange(New System.Windows.Forms.Control() {Me.OptionLinear, Me.OptionRamp, Me.OptionStep, Me.OptionLogistic, Me.OptionTanh, Me.OptionRatioSquares})
        Me.SelectThreshold.Location = New System.Drawing.Point(8, 8)
        Me.SelectThreshold.Name = "SelectThreshold"
        Me.SelectThreshold.Size = New System.Drawing.Size(160, 176)
        Me.SelectThreshold.TabIndex = 0
        Me.SelectThreshold.TabStop = False
        Me.SelectThreshold.Text = "Activation Function"
        '
        'OptionLinear
        '
        Me.OptionLinear.Location = New System.Drawing.Point(8, 16)
        Me.OptionLinear.Name = "OptionLinear"
        Me.OptionLinear.Size = New System.Drawing.Size(144, 24)
        Me.OptionLinear.TabIndex = 0
        Me.OptionLinear.Text = "Linear"
        '
        'OptionRamp
        '
        Me.OptionRamp.Location = New System.Drawing.Point(8, 40)
        Me.OptionRamp.Name = "OptionRamp"
        Me.OptionRamp.Size = New System.Drawing.Size(144, 24)
        Me.OptionRamp.TabIndex = 1
        Me.OptionRamp.Text = "Ramp"
        '
        'OptionStep
        '
        Me.OptionStep.Location = New System.Drawing.Point(8, 64)
        Me.OptionStep.Name = "OptionStep"
        Me.OptionStep.Size = New System.Drawing.Size(144, 24)
        Me.OptionStep.TabIndex = 2
        Me.OptionStep.Text = "Step"
        '
        'OptionLogistic
        '
        Me.OptionLogistic.Location = New System.Drawing.Point(8, 88)
        Me.OptionLogistic.Name = "OptionLogistic"
        Me.OptionLogistic.Size = New System.Drawing.Size(144, 24)
        Me.OptionLogistic.TabIndex = 3
        Me.OptionLogistic.Text = "Logistic"
        '
        'OptionTanh
        '
        Me.OptionTanh.Location = New System.Drawing.Point(8, 112)
        Me.OptionTanh.Name = "OptionTanh"
        Me.OptionTanh.Size = New System.Drawing.Size(144, 24)
        Me.OptionTanh.TabIndex = 4
        Me.OptionTanh.Text = "Hyperbolic Tangent"
        '
        'OptionRatioSquares
        '
        Me.OptionRatioSquares.Location = New System.Drawing.Point(8, 136)
        Me.OptionRatioSquares.Name = "OptionRatioSquares"
        Me.OptionRatioSquares.Size = New System.Drawing.Size(144, 24)
        Me.OptionRatioSquares.TabIndex = 5
        Me.OptionRatioSquares.Text = "Ratio of Squares"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(176, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Linear Slope:"
        '
        'LinearSlope
        '
        Me.LinearSlope.Location = New System.Drawing.Point(288, 16)
        Me.LinearSlope.Name = "LinearSlope"
        Me.LinearSlope.Size = New System.Drawing.Size(48, 20)
        Me.LinearSlope.TabIndex = 2
        Me.LinearSlope.Text = "1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ramp Boundary:"
        '
        'RampBoundary
        '
        Me.RampBoundary.Location = New System.Drawing.Point(288, 48)
        Me.RampBoundary.Name = "RampBoundary"
        Me.RampBoundary.Size = New System.Drawing.Size(48, 20)
        Me.RampBoundary.TabIndex = 4
        Me.RampBoundary.Text = "1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(176, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Step Upper Bound:"
        '
        'StepUpperBoundary
        '
        Me.StepUpperBoundary.Location = New System.Drawing.Point(288, 80)
        Me.StepUpperBoundary.Name = "StepUpperBoundary"
        Me.StepUpperBoundary.Size = New System.Drawing.Size(48, 20)
        Me.StepUpperBoundary.TabIndex = 6
        Me.StepUpperBoundary.Text = "1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(176, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Step Lower Bound:"
        '
        'StepLowerBoundary
        '
        Me.StepLowerBoundary.Location = New System.Drawing.Point(288, 112)
        Me.StepLowerBoundary.Name = "StepLowerBoundary"
        Me.StepLowerBoundary.Size = New System.Drawing.Size(48, 20)
        Me.StepLowerBoundary.TabIndex = 8
        Me.StepLowerBoundary.Text = "-1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 32)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Choose the activation function of the network's nodes."
        '
        'cmdOk
        '
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(280, 192)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(56, 24)
        Me.cmdOk.TabIndex = 10
        Me.cmdOk.Text = "OK"
        '
        'ChooseThreshold
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 224)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdOk, Me.Label5, Me.StepLowerBoundary, Me.Label4, Me.StepUpperBoundary, Me.Label3, Me.RampBoundary, Me.Label2, Me.LinearSlope, Me.Label1, Me.SelectThreshold})
        Me.Name = "ChooseThreshold"
        Me.Text = "Choose Threshold Function"
        Me.SelectThreshold.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
