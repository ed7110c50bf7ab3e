<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncodeBSB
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
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.InputSize = New System.Windows.Forms.TextBox
        Me.Alpha = New System.Windows.Forms.TextBox
        Me.ErrorThreshold = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter size of input vectors:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enter 'alpha' training value:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Enter error threshold value:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(8, 104)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBack
        '
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(160, 104)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 5
        Me.cmdBack.Text = "Back"
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(216, 104)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(56, 24)
        Me.cmdNext.TabIndex = 6
        Me.cmdNext.Text = "Next"
        '
        'InputSize
        '
        Me.InputSize.Location = New System.Drawing.Point(184, 8)
        Me.InputSize.Name = "InputSize"
        Me.InputSize.Size = New System.Drawing.Size(56, 20)
        Me.InputSize.TabIndex = 7
        Me.InputSize.Text = "4"
        '
        'Alpha
        '
        Me.Alpha.Location = New System.Drawing.Point(184, 40)
        Me.Alpha.Name = "Alpha"
        Me.Alpha.Size = New System.Drawing.Size(56, 20)
        Me.Alpha.TabIndex = 8
        Me.Alpha.Text = "0.5"
        '
        'ErrorThreshold
        '
        Me.ErrorThreshold.Location = New System.Drawing.Point(184, 72)
        Me.ErrorThreshold.Name = "ErrorThreshold"
        Me.ErrorThreshold.Size = New System.Drawing.Size(56, 20)
        Me.ErrorThreshold.TabIndex = 9
        Me.ErrorThreshold.Text = "0.01"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(72, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "'F1' for Help"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
        '
        'EncodeBSB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(280, 133)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.ErrorThreshold, Me.Alpha, Me.InputSize, Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.Label3, Me.Label2, Me.Label1})
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "EncodeBSB"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Encode Brain-State-in-a-Box"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents ErrorThreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents InputSize As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents Alpha As System.Windows.Forms.TextBox
End Class
