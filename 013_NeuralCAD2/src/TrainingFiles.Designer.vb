<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrainingFiles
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
        Me.InputFrame = New System.Windows.Forms.GroupBox()
        Me.cmdBrowseIn = New System.Windows.Forms.Button()
        Me.InputPath = New System.Windows.Forms.TextBox()
        Me.OutputFrame = New System.Windows.Forms.GroupBox()
        Me.cmdBrowseOut = New System.Windows.Forms.Button()
        Me.OutputPath = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cdlgInputFile = New System.Windows.Forms.OpenFileDialog()
        Me.cdlgOutputFile = New System.Windows.Forms.OpenFileDialog()
        Me.InputFrame.SuspendLayout()
        Me.OutputFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'InputFrame
        '
        Me.InputFrame.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowseIn, Me.InputPath})
        Me.InputFrame.Location = New System.Drawing.Point(8, 8)
        Me.InputFrame.Name = "InputFrame"
        Me.InputFrame.Size = New System.Drawing.Size(424, 48)
        Me.InputFrame.TabIndex = 0
        Me.InputFrame.TabStop = False
        Me.InputFrame.Text = "Enter Input Training File"
        '
        'cmdBrowseIn
        '
        Me.cmdBrowseIn.Location = New System.Drawing.Point(360, 16)
        Me.cmdBrowseIn.Name = "cmdBrowseIn"
        Me.cmdBrowseIn.Size = New System.Drawing.Size(56, 24)
        Me.cmdBrowseIn.TabIndex = 1
        Me.cmdBrowseIn.Text = "Browse"
        '
        'InputPath
        '
        Me.InputPath.Location = New System.Drawing.Point(8, 16)
        Me.InputPath.Name = "InputPath"
        Me.InputPath.Size = New System.Drawing.Size(344, 20)
        Me.InputPath.TabIndex = 0
        Me.InputPath.Text = "C:\"
        '
        'OutputFrame
        '
        Me.OutputFrame.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowseOut, Me.OutputPath})
        Me.OutputFrame.Location = New System.Drawing.Point(8, 72)
        Me.OutputFrame.Name = "OutputFrame"
        Me.OutputFrame.Size = New System.Drawing.Size(424, 48)
        Me.OutputFrame.TabIndex = 1
        Me.OutputFrame.TabStop = False
        Me.OutputFrame.Text = "Enter Output Training File"
        '
        'cmdBrowseOut
        '
        Me.cmdBrowseOut.Location = New System.Drawing.Point(360, 16)
        Me.cmdBrowseOut.Name = "cmdBrowseOut"
        Me.cmdBrowseOut.Size = New System.Drawing.Size(56, 24)
        Me.cmdBrowseOut.TabIndex = 1
        Me.cmdBrowseOut.Text = "Browse"
        '
        'OutputPath
        '
        Me.OutputPath.Location = New System.Drawing.Point(8, 16)
        Me.OutputPath.Name = "OutputPath"
        Me.OutputPath.Size = New System.Drawing.Size(344, 20)
        Me.OutputPath.TabIndex = 0
        Me.OutputPath.Text = "C:\"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(16, 128)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(296, 128)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 4
        Me.cmdBack.Text = "Back"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(368, 128)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(56, 24)
        Me.cmdNext.TabIndex = 5
        Me.cmdNext.Text = "Next"
        '
        'TrainingFiles
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 157)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.OutputFrame, Me.InputFrame})
        Me.Name = "TrainingFiles"
        Me.Text = "Enter Training Files"
        Me.InputFrame.ResumeLayout(False)
        Me.OutputFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents OutputFrame As System.Windows.Forms.GroupBox
    Friend WithEvents OutputPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseIn As System.Windows.Forms.Button
    Friend WithEvents cdlgOutputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cdlgInputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdBrowseOut As System.Windows.Forms.Button
    Friend WithEvents InputFrame As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents InputPath As System.Windows.Forms.TextBox
End Class
