<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncodeBM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.InputSize = New System.Windows.Forms.TextBox
        Me.HiddenSize = New System.Windows.Forms.TextBox
        Me.OutputSize = New System.Windows.Forms.TextBox
        Me.ErrorThreshold = New System.Windows.Forms.TextBox
        Me.MaxIterations = New System.Windows.Forms.TextBox
        Me.Alpha = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter size of input vectors:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enter size of hidden layer:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Enter size of output vectors:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Enter error threshold value:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(80, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Enter Maximum number of iterations:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(240, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Enter 'alpha' training value:"
        '
        'InputSize
        '
        Me.InputSize.Location = New System.Drawing.Point(160, 16)
        Me.InputSize.Name = "InputSize"
        Me.InputSize.Size = New System.Drawing.Size(56, 20)
        Me.InputSize.TabIndex = 9
        Me.InputSize.Text = "1"
        '
        'HiddenSize
        '
        Me.HiddenSize.Location = New System.Drawing.Point(160, 48)
        Me.HiddenSize.Name = "HiddenSize"
        Me.HiddenSize.Size = New System.Drawing.Size(56, 20)
        Me.HiddenSize.TabIndex = 10
        Me.HiddenSize.Text = "100"
        '
        'OutputSize
        '
        Me.OutputSize.Location = New System.Drawing.Point(160, 80)
        Me.OutputSize.Name = "OutputSize"
        Me.OutputSize.Size = New System.Drawing.Size(56, 20)
        Me.OutputSize.TabIndex = 11
        Me.OutputSize.Text = "1"
        '
        'ErrorThreshold
        '
        Me.ErrorThreshold.Location = New System.Drawing.Point(384, 16)
        Me.ErrorThreshold.Name = "ErrorThreshold"
        Me.ErrorThreshold.Size = New System.Drawing.Size(56, 20)
        Me.ErrorThreshold.TabIndex = 12
        Me.ErrorThreshold.Text = ".0001"
        '
        'MaxIterations
        '
        Me.MaxIterations.Location = New System.Drawing.Point(272, 112)
        Me.MaxIterations.Name = "MaxIterations"
        Me.MaxIterations.Size = New System.Drawing.Size(56, 20)
        Me.MaxIterations.TabIndex = 13
        Me.MaxIterations.Text = "100"
        '
        'Alpha
        '
        Me.Alpha.Location = New System.Drawing.Point(384, 48)
        Me.Alpha.Name = "Alpha"
        Me.Alpha.Size = New System.Drawing.Size(56, 20)
        Me.Alpha.TabIndex = 16
        Me.Alpha.Text = "0.75"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(8, 144)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(64, 24)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBack
        '
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(304, 144)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 20
        Me.cmdBack.Text = "Back"
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(392, 144)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(64, 24)
        Me.cmdNext.TabIndex = 21
        Me.cmdNext.Text = "Next"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(88, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "'F1' for Help"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
        '
        'EncodeBM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 173)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.Alpha, Me.MaxIterations, Me.ErrorThreshold, Me.OutputSize, Me.HiddenSize, Me.InputSize, Me.Label8, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1})
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "EncodeBM"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Encode Boltzmann Machine"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents InputSize As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HiddenSize As System.Windows.Forms.TextBox
    Friend WithEvents OutputSize As System.Windows.Forms.TextBox
    Friend WithEvents ErrorThreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MaxIterations As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Alpha As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
