Partial Class RecallBM

    Friend WithEvents cmdCancel As System.Windows.Forms.Button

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
    Friend WithEvents InputFrame As System.Windows.Forms.GroupBox
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cdlgInputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents InputPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.InputFrame = New System.Windows.Forms.GroupBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.InputPath = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cdlgInputFile = New System.Windows.Forms.OpenFileDialog()
        Me.InputFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'InputFrame
        '
        Me.InputFrame.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowse, Me.InputPath})
        Me.InputFrame.Location = New System.Drawing.Point(8, 8)
        Me.InputFrame.Name = "InputFrame"
        Me.InputFrame.Size = New System.Drawing.Size(432, 48)
        Me.InputFrame.TabIndex = 0
        Me.InputFrame.TabStop = False
        Me.InputFrame.Text = "Enter Network to Load"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(368, 16)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(56, 24)
        Me.cmdBrowse.TabIndex = 1
        Me.cmdBrowse.Text = "Browse"
        '
        'InputPath
        '
        Me.InputPath.Location = New System.Drawing.Point(8, 16)
        Me.InputPath.Name = "InputPath"
        Me.InputPath.Size = New System.Drawing.Size(352, 20)
        Me.InputPath.TabIndex = 0
        Me.InputPath.Text = "C:\"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(16, 64)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(288, 64)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 3
        Me.cmdBack.Text = "Back"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(360, 64)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(56, 24)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Text = "Next"
        '
        'RecallBM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 93)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.InputFrame})
        Me.Name = "RecallBM"
        Me.Text = "Recall Boltzmann Machine"
        Me.InputFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
