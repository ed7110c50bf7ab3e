<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncodeWindow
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
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EncodeWindow))
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.OutputNodesGrid = New AxubGridControl.AxubGrid
		Me.HiddenNodesGrid = New AxubGridControl.AxubGrid
		Me.InputNodesGrid = New AxubGridControl.AxubGrid
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.InputValuesGrid = New AxubGridControl.AxubGrid
		Me.OutputValuesGrid = New AxubGridControl.AxubGrid
		Me.ErrorValuesGrid = New AxubGridControl.AxubGrid
		Me.cmdChangeData = New System.Windows.Forms.Button
		Me.cmdChangeParameters = New System.Windows.Forms.Button
		Me.cmdStart = New System.Windows.Forms.Button
		Me.cmdSaveNetwork = New System.Windows.Forms.Button
		Me.cdlgSaveNetwork = New System.Windows.Forms.SaveFileDialog
		Me.cmdStartOver = New System.Windows.Forms.Button
		Me.cmdExit = New System.Windows.Forms.Button
		Me.lblIter = New System.Windows.Forms.Label
		Me.IterationsGrid = New AxubGridControl.AxubGrid
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.Frame1.SuspendLayout()
		CType(Me.OutputNodesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.HiddenNodesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InputNodesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InputValuesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OutputValuesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ErrorValuesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.IterationsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 16)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Input Values"
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(0, 80)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(96, 16)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Output Values"
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(8, 136)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(88, 16)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Error Values"
		'
		'Frame1
		'
		Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.OutputNodesGrid, Me.HiddenNodesGrid, Me.InputNodesGrid, Me.Label6, Me.Label5, Me.Label4})
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.Location = New System.Drawing.Point(8, 176)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(544, 184)
		Me.Frame1.TabIndex = 6
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Threshold Values"
		'
		'OutputNodesGrid
		'
		Me.OutputNodesGrid.ContainingControl = Me
		Me.OutputNodesGrid.Enabled = True
		Me.OutputNodesGrid.Location = New System.Drawing.Point(96, 128)
		Me.OutputNodesGrid.Name = "OutputNodesGrid"
		Me.OutputNodesGrid.OcxState = CType(resources.GetObject("OutputNodesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.OutputNodesGrid.Size = New System.Drawing.Size(440, 48)
		Me.OutputNodesGrid.TabIndex = 5
		'
		'HiddenNodesGrid
		'
		Me.HiddenNodesGrid.ContainingControl = Me
		Me.HiddenNodesGrid.Enabled = True
		Me.HiddenNodesGrid.Location = New System.Drawing.Point(96, 72)
		Me.HiddenNodesGrid.Name = "HiddenNodesGrid"
		Me.HiddenNodesGrid.OcxState = CType(resources.GetObject("HiddenNodesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.HiddenNodesGrid.Size = New System.Drawing.Size(440, 48)
		Me.HiddenNodesGrid.TabIndex = 4
		'
		'InputNodesGrid
		'
		Me.InputNodesGrid.ContainingControl = Me
		Me.InputNodesGrid.Enabled = True
		Me.InputNodesGrid.Location = New System.Drawing.Point(96, 16)
		Me.InputNodesGrid.Name = "InputNodesGrid"
		Me.InputNodesGrid.OcxState = CType(resources.GetObject("InputNodesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.InputNodesGrid.Size = New System.Drawing.Size(440, 48)
		Me.InputNodesGrid.TabIndex = 3
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(8, 144)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(80, 16)
		Me.Label6.TabIndex = 2
		Me.Label6.Text = "Output Nodes"
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(8, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(80, 16)
		Me.Label5.TabIndex = 1
		Me.Label5.Text = "Hidden Nodes"
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(16, 32)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(72, 16)
		Me.Label4.TabIndex = 0
		Me.Label4.Text = "Input Nodes"
		'
		'InputValuesGrid
		'
		Me.InputValuesGrid.Enabled = True
		Me.InputValuesGrid.Location = New System.Drawing.Point(104, 8)
		Me.InputValuesGrid.Name = "InputValuesGrid"
		Me.InputValuesGrid.OcxState = CType(resources.GetObject("InputValuesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.InputValuesGrid.Size = New System.Drawing.Size(448, 48)
		Me.InputValuesGrid.TabIndex = 7
		'
		'OutputValuesGrid
		'
		Me.OutputValuesGrid.Enabled = True
		Me.OutputValuesGrid.Location = New System.Drawing.Point(104, 64)
		Me.OutputValuesGrid.Name = "OutputValuesGrid"
		Me.OutputValuesGrid.OcxState = CType(resources.GetObject("OutputValuesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.OutputValuesGrid.Size = New System.Drawing.Size(448, 48)
		Me.OutputValuesGrid.TabIndex = 8
		'
		'ErrorValuesGrid
		'
		Me.ErrorValuesGrid.Enabled = True
		Me.ErrorValuesGrid.Location = New System.Drawing.Point(104, 120)
		Me.ErrorValuesGrid.Name = "ErrorValuesGrid"
		Me.ErrorValuesGrid.OcxState = CType(resources.GetObject("ErrorValuesGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.ErrorValuesGrid.Size = New System.Drawing.Size(448, 48)
		Me.ErrorValuesGrid.TabIndex = 9
		'
		'cmdChangeData
		'
		Me.cmdChangeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdChangeData.Location = New System.Drawing.Point(24, 376)
		Me.cmdChangeData.Name = "cmdChangeData"
		Me.cmdChangeData.Size = New System.Drawing.Size(80, 24)
		Me.cmdChangeData.TabIndex = 10
		Me.cmdChangeData.Text = "Change Data"
		'
		'cmdChangeParameters
		'
		Me.cmdChangeParameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdChangeParameters.Location = New System.Drawing.Point(120, 376)
		Me.cmdChangeParameters.Name = "cmdChangeParameters"
		Me.cmdChangeParameters.Size = New System.Drawing.Size(96, 32)
		Me.cmdChangeParameters.TabIndex = 11
		Me.cmdChangeParameters.Text = "Change Network Parameters"
		'
		'cmdStart
		'
		Me.cmdStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdStart.Location = New System.Drawing.Point(8, 424)
		Me.cmdStart.Name = "cmdStart"
		Me.cmdStart.Size = New System.Drawing.Size(64, 24)
		Me.cmdStart.TabIndex = 12
		Me.cmdStart.Text = "START"
		'
		'cmdSaveNetwork
		'
		Me.cmdSaveNetwork.Location = New System.Drawing.Point(80, 424)
		Me.cmdSaveNetwork.Name = "cmdSaveNetwork"
		Me.cmdSaveNetwork.Size = New System.Drawing.Size(88, 24)
		Me.cmdSaveNetwork.TabIndex = 13
		Me.cmdSaveNetwork.Text = "Save Network"
		'
		'cmdStartOver
		'
		Me.cmdStartOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdStartOver.Location = New System.Drawing.Point(168, 424)
		Me.cmdStartOver.Name = "cmdStartOver"
		Me.cmdStartOver.Size = New System.Drawing.Size(72, 24)
		Me.cmdStartOver.TabIndex = 14
		Me.cmdStartOver.Text = "Start Over"
		'
		'cmdExit
		'
		Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExit.Location = New System.Drawing.Point(472, 424)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.Size = New System.Drawing.Size(64, 24)
		Me.cmdExit.TabIndex = 16
		Me.cmdExit.Text = "EXIT"
		'
		'lblIter
		'
		Me.lblIter.Location = New System.Drawing.Point(256, 424)
		Me.lblIter.Name = "lblIter"
		Me.lblIter.Size = New System.Drawing.Size(32, 24)
		Me.lblIter.TabIndex = 17
		Me.lblIter.Text = "0"
		'
		'IterationsGrid
		'
		Me.IterationsGrid.Enabled = True
		Me.IterationsGrid.Location = New System.Drawing.Point(464, 384)
		Me.IterationsGrid.Name = "IterationsGrid"
		Me.IterationsGrid.OcxState = CType(resources.GetObject("IterationsGrid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.IterationsGrid.Size = New System.Drawing.Size(72, 24)
		Me.IterationsGrid.TabIndex = 18
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(400, 384)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(56, 16)
		Me.Label8.TabIndex = 19
		Me.Label8.Text = "Iteration"
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label7.Location = New System.Drawing.Point(320, 424)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(96, 16)
		Me.Label7.TabIndex = 20
		Me.Label7.Text = "'F1' for Help"
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "NEURALCAD.CHM")
		'
		'EncodeWindow
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(560, 453)
		Me.ControlBox = False
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.Label8, Me.IterationsGrid, Me.lblIter, Me.cmdExit, Me.cmdStartOver, Me.cmdSaveNetwork, Me.cmdStart, Me.cmdChangeParameters, Me.cmdChangeData, Me.ErrorValuesGrid, Me.OutputValuesGrid, Me.InputValuesGrid, Me.Frame1, Me.Label3, Me.Label2, Me.Label1})
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
		Me.Name = "EncodeWindow"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.Text = "Encode Neural Network Window"
		Me.Frame1.ResumeLayout(False)
		CType(Me.OutputNodesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HiddenNodesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InputNodesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InputValuesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OutputValuesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ErrorValuesGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.IterationsGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents InputValuesGrid As AxubGridControl.AxubGrid
    Friend WithEvents OutputValuesGrid As AxubGridControl.AxubGrid
    Friend WithEvents ErrorValuesGrid As AxubGridControl.AxubGrid
    Friend WithEvents InputNodesGrid As AxubGridControl.AxubGrid
    Friend WithEvents HiddenNodesGrid As AxubGridControl.AxubGrid
    Friend WithEvents OutputNodesGrid As AxubGridControl.AxubGrid
    Friend WithEvents cmdChangeData As System.Windows.Forms.Button
    Friend WithEvents cmdChangeParameters As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdSaveNetwork As System.Windows.Forms.Button
    Friend WithEvents cdlgSaveNetwork As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdStartOver As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblIter As System.Windows.Forms.Label
	Friend WithEvents IterationsGrid As AxubGridControl.AxubGrid
End Class
