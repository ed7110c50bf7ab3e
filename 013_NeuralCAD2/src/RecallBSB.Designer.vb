<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecallBSB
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
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Beta = New System.Windows.Forms.TextBox()
    Me.Gamma = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.ErrorThreshold = New System.Windows.Forms.TextBox()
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
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(8, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(128, 16)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Enter 'Beta' recall value:"
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(8, 40)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(144, 16)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "Enter 'Gamma' recall value:"
    '
    'Beta
    '
    Me.Beta.Location = New System.Drawing.Point(152, 8)
    Me.Beta.Name = "Beta"
    Me.Beta.Size = New System.Drawing.Size(48, 20)
    Me.Beta.TabIndex = 2
    Me.Beta.Text = "0.5"
    '
    'Gamma
    '
    Me.Gamma.Location = New System.Drawing.Point(152, 40)
    Me.Gamma.Name = "Gamma"
    Me.Gamma.Size = New System.Drawing.Size(48, 20)
    Me.Gamma.TabIndex = 3
    Me.Gamma.Text = "0.5"
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(216, 8)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(144, 16)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "Enter error threshold value:"
    '
    'ErrorThreshold
    '
    Me.ErrorThreshold.Location = New System.Drawing.Point(368, 8)
    Me.ErrorThreshold.Name = "ErrorThreshold"
    Me.ErrorThreshold.Size = New System.Drawing.Size(48, 20)
    Me.ErrorThreshold.TabIndex = 5
    Me.ErrorThreshold.Text = "0.01"
    '
    'InputFrame
    '
    Me.InputFrame.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowse, Me.InputPath})
    Me.InputFrame.Location = New System.Drawing.Point(8, 72)
    Me.InputFrame.Name = "InputFrame"
    Me.InputFrame.Size = New System.Drawing.Size(408, 48)
    Me.InputFrame.TabIndex = 6
    Me.InputFrame.TabStop = False
    Me.InputFrame.Text = "Enter Name of Network to Load"
    '
    'cmdBrowse
    '
    Me.cmdBrowse.Location = New System.Drawing.Point(344, 16)
    Me.cmdBrowse.Name = "cmdBrowse"
    Me.cmdBrowse.Size = New System.Drawing.Size(56, 24)
    Me.cmdBrowse.TabIndex = 1
    Me.cmdBrowse.Text = "Browse"
    '
    'InputPath
    '
    Me.InputPath.Location = New System.Drawing.Point(8, 16)
    Me.InputPath.Name = "InputPath"
    Me.InputPath.Size = New System.Drawing.Size(328, 20)
    Me.InputPath.TabIndex = 0
    Me.InputPath.Text = "C:\"
    '
    'cmdCancel
    '
    Me.cmdCancel.Location = New System.Drawing.Point(16, 128)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
    Me.cmdCancel.TabIndex = 7
    Me.cmdCancel.Text = "Cancel"
    '
    'cmdBack
    '
    Me.cmdBack.Location = New System.Drawing.Point(272, 128)
    Me.cmdBack.Name = "cmdBack"
    Me.cmdBack.Size = New System.Drawing.Size(56, 24)
    Me.cmdBack.TabIndex = 9
    Me.cmdBack.Text = "Back"
    '
    'cmdNext
    '
    Me.cmdNext.Location = New System.Drawing.Point(344, 128)
    Me.cmdNext.Name = "cmdNext"
    Me.cmdNext.Size = New System.Drawing.Size(56, 24)
    Me.cmdNext.TabIndex = 10
    Me.cmdNext.Text = "Next"
    '
    'RecallBSB
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(424, 157)
    Me.ControlBox = False
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNext, Me.cmdBack, Me.cmdCancel, Me.InputFrame, Me.ErrorThreshold, Me.Label3, Me.Gamma, Me.Beta, Me.Label2, Me.Label1})
    Me.Name = "RecallBSB"
    Me.Text = "Recall Brain State in a Box Network"
    Me.InputFrame.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents cmdBrowse As System.Windows.Forms.Button
  Friend WithEvents Beta As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Gamma As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents cdlgInputFile As System.Windows.Forms.OpenFileDialog
  Friend WithEvents cmdBack As System.Windows.Forms.Button
  Friend WithEvents cmdCancel As System.Windows.Forms.Button
  Friend WithEvents InputFrame As System.Windows.Forms.GroupBox
  Friend WithEvents cmdNext As System.Windows.Forms.Button
  Friend WithEvents InputPath As System.Windows.Forms.TextBox
  Friend WithEvents ErrorThreshold As System.Windows.Forms.TextBox

End Class
