<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncodeCPN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents InputSize As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HiddenSize As System.Windows.Forms.TextBox
    Friend WithEvents Beta As System.Windows.Forms.TextBox
    Friend WithEvents OutputSize As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumberTimeSteps As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Gamma As System.Windows.Forms.TextBox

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
        Me.InputSize = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Beta = New System.Windows.Forms.TextBox
        Me.HiddenSize = New System.Windows.Forms.TextBox
        Me.OutputSize = New System.Windows.Forms.TextBox
        Me.Gamma = New System.Windows.Forms.TextBox
        Me.NumberTimeSteps = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Size of Input Vectors:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enter Size of Hidden Layer:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Enter Size of Output Vectors:"
        '
        'InputSize
        '
        Me.InputSize.Location = New System.Drawing.Point(160, 8)
        Me.InputSize.Name = "InputSize"
        Me.InputSize.Size = New System.Drawing.Size(48, 20)
        Me.InputSize.TabIndex = 3
        Me.InputSize.Text = "4"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(224, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Enter 'Beta' Training Value:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(224, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Enter 'Gamma' Training Value:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(224, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Enter Number of Time Steps:"
        '
        'Beta
        '
        Me.Beta.Location = New System.Drawing.Point(384, 8)
        Me.Beta.Name = "Beta"
        Me.Beta.Size = New System.Drawing.Size(48, 20)
        Me.Beta.TabIndex = 7
        Me.Beta.Text = "0.5"
        '
        'HiddenSize
        '
        Me.HiddenSize.Location = New System.Drawing.Point(160, 40)
        Me.HiddenSize.Name = "HiddenSize"
        Me.HiddenSize.Size = New System.Drawing.Size(48, 20)
        Me.HiddenSize.TabIndex = 8
        Me.HiddenSize.Text = "50"
        '
        'OutputSize
        '
        Me.OutputSize.Location = New System.Drawing.Point(160, 72)
        Me.OutputSize.Name = "OutputSize"
        Me.OutputSize.Size = New System.Drawing.Size(48, 20)
        Me.OutputSize.TabIndex = 9
        Me.OutputSize.Text = "4"
        '
        'Gamma
        '
        Me.Gamma.Location = New System.Drawing.Point(384, 40)
        Me.Gamma.Name = "Gamma"
        Me.Gamma.Size = New System.Drawing.Size(48, 20)
        Me.Gamma.TabIndex = 10
        Me.Gamma.Text = "0.5"
        '
        'NumberTimeSteps
        '
        Me.NumberTimeSteps.Location = New System.Drawing.Point(384, 72)
        Me.NumberTimeSteps.Name = "NumberTimeSteps"
        Me.NumberTimeSteps.Size = New System.Drawing.Size(48, 20)
        Me.NumberTimeSteps.TabIndex = 11
        Me.NumberTimeSteps.Text = "100"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(8, 104)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBack
        '
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(288, 104)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 14
        Me.cmdBack.Text = "Back"
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(360, 104)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(56, 24)
        Me.cmdNext.TabIndex = 15
        Me.cmdNext.Text = "Next"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(128, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "'F1' for Help"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
        '
        'EncodeCPN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 133)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.NumberTimeSteps, Me.Gamma, Me.OutputSize, Me.HiddenSize, Me.Beta, Me.Label6, Me.Label5, Me.Label4, Me.InputSize, Me.Label3, Me.Label2, Me.Label1})
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "EncodeCPN"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Encode Counterpropagation"
        Me.ResumeLayout(False)

    End Sub

End Class
