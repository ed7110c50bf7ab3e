Partial Class ChooseNetwork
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
    Friend WithEvents ChoiceFAM As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceBSB As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceRecall As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceDA As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceCPN As System.Windows.Forms.RadioButton
    Friend WithEvents ManualEntry As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceBPN As System.Windows.Forms.RadioButton
    Friend WithEvents FileEntry As System.Windows.Forms.RadioButton
    Friend WithEvents ChoiceBM As System.Windows.Forms.RadioButton
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents DataEntry As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DesiredOperation As System.Windows.Forms.GroupBox
    Friend WithEvents NetworkType As System.Windows.Forms.GroupBox
    Friend WithEvents ChoiceEncode As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.NetworkType = New System.Windows.Forms.GroupBox
        Me.ChoiceBM = New System.Windows.Forms.RadioButton
        Me.ChoiceFAM = New System.Windows.Forms.RadioButton
        Me.ChoiceBSB = New System.Windows.Forms.RadioButton
        Me.ChoiceDA = New System.Windows.Forms.RadioButton
        Me.ChoiceCPN = New System.Windows.Forms.RadioButton
        Me.ChoiceBPN = New System.Windows.Forms.RadioButton
        Me.DesiredOperation = New System.Windows.Forms.GroupBox
        Me.ChoiceRecall = New System.Windows.Forms.RadioButton
        Me.ChoiceEncode = New System.Windows.Forms.RadioButton
        Me.DataEntry = New System.Windows.Forms.GroupBox
        Me.FileEntry = New System.Windows.Forms.RadioButton
        Me.ManualEntry = New System.Windows.Forms.RadioButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label2 = New System.Windows.Forms.Label
        Me.NetworkType.SuspendLayout()
        Me.DesiredOperation.SuspendLayout()
        Me.DataEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose Network"
        '
        'NetworkType
        '
        Me.NetworkType.Controls.AddRange(New System.Windows.Forms.Control() {Me.ChoiceBM, Me.ChoiceFAM, Me.ChoiceBSB, Me.ChoiceDA, Me.ChoiceCPN, Me.ChoiceBPN})
        Me.NetworkType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetworkType.Location = New System.Drawing.Point(16, 48)
        Me.NetworkType.Name = "NetworkType"
        Me.NetworkType.Size = New System.Drawing.Size(184, 168)
        Me.NetworkType.TabIndex = 1
        Me.NetworkType.TabStop = False
        Me.NetworkType.Text = "Network Type"
        '
        'ChoiceBM
        '
        Me.ChoiceBM.Location = New System.Drawing.Point(8, 144)
        Me.ChoiceBM.Name = "ChoiceBM"
        Me.ChoiceBM.Size = New System.Drawing.Size(160, 16)
        Me.ChoiceBM.TabIndex = 5
        Me.ChoiceBM.Text = "Boltzmann Machine"
        '
        'ChoiceFAM
        '
        Me.ChoiceFAM.Location = New System.Drawing.Point(8, 112)
        Me.ChoiceFAM.Name = "ChoiceFAM"
        Me.ChoiceFAM.Size = New System.Drawing.Size(168, 24)
        Me.ChoiceFAM.TabIndex = 4
        Me.ChoiceFAM.Text = "Fuzzy Associative Memory"
        '
        'ChoiceBSB
        '
        Me.ChoiceBSB.Location = New System.Drawing.Point(8, 88)
        Me.ChoiceBSB.Name = "ChoiceBSB"
        Me.ChoiceBSB.Size = New System.Drawing.Size(160, 24)
        Me.ChoiceBSB.TabIndex = 3
        Me.ChoiceBSB.Text = "Brain-State-in-a-Box"
        '
        'ChoiceDA
        '
        Me.ChoiceDA.Location = New System.Drawing.Point(8, 64)
        Me.ChoiceDA.Name = "ChoiceDA"
        Me.ChoiceDA.Size = New System.Drawing.Size(160, 24)
        Me.ChoiceDA.TabIndex = 2
        Me.ChoiceDA.Text = "Discrete Autocorrelator"
        '
        'ChoiceCPN
        '
        Me.ChoiceCPN.Location = New System.Drawing.Point(8, 40)
        Me.ChoiceCPN.Name = "ChoiceCPN"
        Me.ChoiceCPN.Size = New System.Drawing.Size(160, 24)
        Me.ChoiceCPN.TabIndex = 1
        Me.ChoiceCPN.Text = "Counterpropagation"
        '
        'ChoiceBPN
        '
        Me.ChoiceBPN.Location = New System.Drawing.Point(8, 16)
        Me.ChoiceBPN.Name = "ChoiceBPN"
        Me.ChoiceBPN.Size = New System.Drawing.Size(160, 24)
        Me.ChoiceBPN.TabIndex = 0
        Me.ChoiceBPN.Text = "Backpropagation"
        '
        'DesiredOperation
        '
        Me.DesiredOperation.Controls.AddRange(New System.Windows.Forms.Control() {Me.ChoiceRecall, Me.ChoiceEncode})
        Me.DesiredOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesiredOperation.Location = New System.Drawing.Point(216, 48)
        Me.DesiredOperation.Name = "DesiredOperation"
        Me.DesiredOperation.Size = New System.Drawing.Size(136, 72)
        Me.DesiredOperation.TabIndex = 2
        Me.DesiredOperation.TabStop = False
        Me.DesiredOperation.Text = "Desired Operation"
        '
        'ChoiceRecall
        '
        Me.ChoiceRecall.Location = New System.Drawing.Point(8, 40)
        Me.ChoiceRecall.Name = "ChoiceRecall"
        Me.ChoiceRecall.Size = New System.Drawing.Size(120, 24)
        Me.ChoiceRecall.TabIndex = 1
        Me.ChoiceRecall.Text = "Recall Network"
        '
        'ChoiceEncode
        '
        Me.ChoiceEncode.Location = New System.Drawing.Point(8, 16)
        Me.ChoiceEncode.Name = "ChoiceEncode"
        Me.ChoiceEncode.Size = New System.Drawing.Size(120, 24)
        Me.ChoiceEncode.TabIndex = 0
        Me.ChoiceEncode.Text = "Encode Network"
        '
        'DataEntry
        '
        Me.DataEntry.Controls.AddRange(New System.Windows.Forms.Control() {Me.FileEntry, Me.ManualEntry})
        Me.DataEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataEntry.Location = New System.Drawing.Point(216, 144)
        Me.DataEntry.Name = "DataEntry"
        Me.DataEntry.Size = New System.Drawing.Size(136, 72)
        Me.DataEntry.TabIndex = 3
        Me.DataEntry.TabStop = False
        Me.DataEntry.Text = "Data Entry Type"
        '
        'FileEntry
        '
        Me.FileEntry.Location = New System.Drawing.Point(8, 40)
        Me.FileEntry.Name = "FileEntry"
        Me.FileEntry.Size = New System.Drawing.Size(120, 24)
        Me.FileEntry.TabIndex = 1
        Me.FileEntry.Text = "Data From File"
        '
        'ManualEntry
        '
        Me.ManualEntry.Location = New System.Drawing.Point(8, 16)
        Me.ManualEntry.Name = "ManualEntry"
        Me.ManualEntry.Size = New System.Drawing.Size(120, 24)
        Me.ManualEntry.TabIndex = 0
        Me.ManualEntry.Text = "Manual Data Entry"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(32, 224)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 32)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(272, 224)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(64, 32)
        Me.cmdNext.TabIndex = 6
        Me.cmdNext.Text = "Next"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(144, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "'F1' for Help"
        '
        'ChooseNetwork
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 261)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.cmdNext, Me.cmdCancel, Me.DataEntry, Me.DesiredOperation, Me.NetworkType, Me.Label1})
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "ChooseNetwork"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "ChooseNetwork"
        Me.NetworkType.ResumeLayout(False)
        Me.DesiredOperation.ResumeLayout(False)
        Me.DataEntry.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
