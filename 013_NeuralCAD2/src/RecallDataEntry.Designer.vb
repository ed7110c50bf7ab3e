<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class RecallDataEntry
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RecallDataEntry))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.OutputFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.InputFile = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCheckRecord = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.InputDataGrid = New AxubGridControl.AxubGrid
        Me.OutputDataGrid = New AxubGridControl.AxubGrid
        Me.cmdEnterData = New System.Windows.Forms.Button
        Me.cmdStartOver = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.FAMBackward = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdBrowseNetwork = New System.Windows.Forms.Button
        Me.InputNetworkPath = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdBrowseInputFile = New System.Windows.Forms.Button
        Me.InputFilePath = New System.Windows.Forms.TextBox
        Me.cdlgNetworkPath = New System.Windows.Forms.OpenFileDialog
        Me.cdlgInputFilePath = New System.Windows.Forms.OpenFileDialog
        Me.Label5 = New System.Windows.Forms.Label
        Me.Beta = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Gamma = New System.Windows.Forms.TextBox
        Me.ErrLbl = New System.Windows.Forms.Label
        Me.ErrorThreshold = New System.Windows.Forms.TextBox
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Frame1.SuspendLayout()
        CType(Me.InputDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.OutputFile, Me.Label2, Me.InputFile, Me.Label1, Me.cmdCheckRecord})
        Me.Frame1.Location = New System.Drawing.Point(8, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(464, 64)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Record Data (Optional)"
        '
        'OutputFile
        '
        Me.OutputFile.Location = New System.Drawing.Point(288, 40)
        Me.OutputFile.Name = "OutputFile"
        Me.OutputFile.Size = New System.Drawing.Size(144, 20)
        Me.OutputFile.TabIndex = 4
        Me.OutputFile.Text = "output.txt"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(224, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Output File:"
        '
        'InputFile
        '
        Me.InputFile.Location = New System.Drawing.Point(64, 40)
        Me.InputFile.Name = "InputFile"
        Me.InputFile.Size = New System.Drawing.Size(136, 20)
        Me.InputFile.TabIndex = 2
        Me.InputFile.Text = "input.txt"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Input File:"
        '
        'cmdCheckRecord
        '
        Me.cmdCheckRecord.Location = New System.Drawing.Point(8, 16)
        Me.cmdCheckRecord.Name = "cmdCheckRecord"
        Me.cmdCheckRecord.Size = New System.Drawing.Size(224, 16)
        Me.cmdCheckRecord.TabIndex = 0
        Me.cmdCheckRecord.Text = "Record (save) data to the following files"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Enter Recall Data Vector"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 336)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Output Data Vector"
        '
        'InputDataGrid
        '
        Me.InputDataGrid.Enabled = True
        Me.InputDataGrid.Location = New System.Drawing.Point(8, 272)
        Me.InputDataGrid.Name = "InputDataGrid"
        Me.InputDataGrid.OcxState = CType(resources.GetObject("InputDataGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.InputDataGrid.Size = New System.Drawing.Size(464, 56)
        Me.InputDataGrid.TabIndex = 3
        '
        'OutputDataGrid
        '
        Me.OutputDataGrid.Enabled = True
        Me.OutputDataGrid.Location = New System.Drawing.Point(8, 360)
        Me.OutputDataGrid.Name = "OutputDataGrid"
        Me.OutputDataGrid.OcxState = CType(resources.GetObject("OutputDataGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.OutputDataGrid.Size = New System.Drawing.Size(464, 56)
        Me.OutputDataGrid.TabIndex = 4
        '
        'cmdEnterData
        '
        Me.cmdEnterData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnterData.Location = New System.Drawing.Point(16, 232)
        Me.cmdEnterData.Name = "cmdEnterData"
        Me.cmdEnterData.Size = New System.Drawing.Size(128, 24)
        Me.cmdEnterData.TabIndex = 5
        Me.cmdEnterData.Text = "Enter Data Vector"
        '
        'cmdStartOver
        '
        Me.cmdStartOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStartOver.Location = New System.Drawing.Point(24, 424)
        Me.cmdStartOver.Name = "cmdStartOver"
        Me.cmdStartOver.Size = New System.Drawing.Size(72, 24)
        Me.cmdStartOver.TabIndex = 6
        Me.cmdStartOver.Text = "Back"
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(408, 424)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(56, 24)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Exit"
        '
        'FAMBackward
        '
        Me.FAMBackward.Location = New System.Drawing.Point(184, 208)
        Me.FAMBackward.Name = "FAMBackward"
        Me.FAMBackward.Size = New System.Drawing.Size(112, 16)
        Me.FAMBackward.TabIndex = 10
        Me.FAMBackward.Text = "Backward Recall"
        Me.FAMBackward.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowseNetwork, Me.InputNetworkPath})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 48)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter Path of Network to Recall"
        '
        'cmdBrowseNetwork
        '
        Me.cmdBrowseNetwork.Location = New System.Drawing.Point(392, 16)
        Me.cmdBrowseNetwork.Name = "cmdBrowseNetwork"
        Me.cmdBrowseNetwork.Size = New System.Drawing.Size(64, 24)
        Me.cmdBrowseNetwork.TabIndex = 1
        Me.cmdBrowseNetwork.Text = "Browse"
        '
        'InputNetworkPath
        '
        Me.InputNetworkPath.Location = New System.Drawing.Point(8, 16)
        Me.InputNetworkPath.Name = "InputNetworkPath"
        Me.InputNetworkPath.Size = New System.Drawing.Size(376, 20)
        Me.InputNetworkPath.TabIndex = 0
        Me.InputNetworkPath.Text = "C:\"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdBrowseInputFile, Me.InputFilePath})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 48)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Enter Input Data File (if applicable)"
        '
        'cmdBrowseInputFile
        '
        Me.cmdBrowseInputFile.Location = New System.Drawing.Point(392, 16)
        Me.cmdBrowseInputFile.Name = "cmdBrowseInputFile"
        Me.cmdBrowseInputFile.Size = New System.Drawing.Size(64, 24)
        Me.cmdBrowseInputFile.TabIndex = 1
        Me.cmdBrowseInputFile.Text = "Browse"
        '
        'InputFilePath
        '
        Me.InputFilePath.Location = New System.Drawing.Point(8, 16)
        Me.InputFilePath.Name = "InputFilePath"
        Me.InputFilePath.Size = New System.Drawing.Size(376, 20)
        Me.InputFilePath.TabIndex = 0
        Me.InputFilePath.Text = "C:\"
        '
        'cdlgNetworkPath
        '
        '
        'cdlgInputFilePath
        '
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(208, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Beta:"
        '
        'Beta
        '
        Me.Beta.Location = New System.Drawing.Point(256, 248)
        Me.Beta.Name = "Beta"
        Me.Beta.Size = New System.Drawing.Size(48, 20)
        Me.Beta.TabIndex = 14
        Me.Beta.Text = "0.5"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(320, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Gamma:"
        '
        'Gamma
        '
        Me.Gamma.Location = New System.Drawing.Point(376, 248)
        Me.Gamma.Name = "Gamma"
        Me.Gamma.Size = New System.Drawing.Size(48, 20)
        Me.Gamma.TabIndex = 16
        Me.Gamma.Text = "0.5"
        '
        'ErrLbl
        '
        Me.ErrLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrLbl.Location = New System.Drawing.Point(320, 224)
        Me.ErrLbl.Name = "ErrLbl"
        Me.ErrLbl.Size = New System.Drawing.Size(96, 16)
        Me.ErrLbl.TabIndex = 17
        Me.ErrLbl.Text = "Error Threshold:"
        '
        'ErrorThreshold
        '
        Me.ErrorThreshold.Location = New System.Drawing.Point(416, 224)
        Me.ErrorThreshold.Name = "ErrorThreshold"
        Me.ErrorThreshold.Size = New System.Drawing.Size(48, 20)
        Me.ErrorThreshold.TabIndex = 18
        Me.ErrorThreshold.Text = "0.01"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorLabel.Location = New System.Drawing.Point(224, 200)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(216, 16)
        Me.ErrorLabel.TabIndex = 19
        Me.ErrorLabel.Text = "Enter the Following Parameters:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(208, 424)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "'F1' for Help"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
        '
        'RecallDataEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 453)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.ErrorLabel, Me.ErrorThreshold, Me.ErrLbl, Me.Gamma, Me.Label6, Me.Beta, Me.Label5, Me.GroupBox2, Me.GroupBox1, Me.FAMBackward, Me.cmdExit, Me.cmdStartOver, Me.cmdEnterData, Me.OutputDataGrid, Me.InputDataGrid, Me.Label4, Me.Label3, Me.Frame1})
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "RecallDataEntry"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Recall Neural Network Data"
        Me.Frame1.ResumeLayout(False)
        CType(Me.InputDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ErrorThreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdCheckRecord As System.Windows.Forms.CheckBox
    Friend WithEvents InputFile As System.Windows.Forms.TextBox
    Friend WithEvents OutputFile As System.Windows.Forms.TextBox
    Friend WithEvents InputDataGrid As AxubGridControl.AxubGrid
    Friend WithEvents OutputDataGrid As AxubGridControl.AxubGrid
    Friend WithEvents cmdEnterData As System.Windows.Forms.Button
    Friend WithEvents FAMBackward As System.Windows.Forms.CheckBox
    Friend WithEvents Gamma As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Beta As System.Windows.Forms.TextBox
    Friend WithEvents InputFilePath As System.Windows.Forms.TextBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdStartOver As System.Windows.Forms.Button
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ErrLbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cdlgInputFilePath As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cdlgNetworkPath As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdBrowseInputFile As System.Windows.Forms.Button
    Friend WithEvents InputNetworkPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseNetwork As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
