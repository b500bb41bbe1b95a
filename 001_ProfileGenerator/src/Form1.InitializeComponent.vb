Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nudRampToTemperatureWithSteps = New System.Windows.Forms.NumericUpDown
        Me.nudStepDuration = New System.Windows.Forms.NumericUpDown
        Me.lblSteps2 = New System.Windows.Forms.Label
        Me.lblInOrFor = New System.Windows.Forms.Label
        Me.nudNextSegmentEndTemperature = New System.Windows.Forms.NumericUpDown
        Me.nudNextSegmentEndStep = New System.Windows.Forms.NumericUpDown
        Me.nudRampRate = New System.Windows.Forms.NumericUpDown
        Me.nudRampToTemperatureWithRate = New System.Windows.Forms.NumericUpDown
        Me.nudRampForNSteps = New System.Windows.Forms.NumericUpDown
        Me.nudInitialTemperature = New System.Windows.Forms.NumericUpDown
        Me.lblInitialTemperature = New System.Windows.Forms.Label
        Me.btnAddSegment = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbtEndNextSegment = New System.Windows.Forms.RadioButton
        Me.rbtSoakAtTemperature = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDegreesC = New System.Windows.Forms.Label
        Me.lblSteps = New System.Windows.Forms.Label
        Me.rbtRampToTemperatureWithSteps = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grpSummary = New System.Windows.Forms.GroupBox
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.grpActionFilter = New System.Windows.Forms.GroupBox
        Me.chkViewBlowerAndExhaustActions = New System.Windows.Forms.CheckBox
        Me.chkViewExhaustActions = New System.Windows.Forms.CheckBox
        Me.chkViewBlowerActions = New System.Windows.Forms.CheckBox
        Me.chkViewAcquisitionActions = New System.Windows.Forms.CheckBox
        Me.grpActions = New System.Windows.Forms.GroupBox
        Me.panInstructions = New System.Windows.Forms.Panel
        Me.rbtAcquisition = New System.Windows.Forms.RadioButton
        Me.rbtExhaustOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerOn = New System.Windows.Forms.RadioButton
        Me.rbtBlowerAndExhaustOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerAndExhaustOn = New System.Windows.Forms.RadioButton
        Me.rbtExhaustOn = New System.Windows.Forms.RadioButton
        Me.rbtAtTemperature = New System.Windows.Forms.RadioButton
        Me.nudActionTemperature = New System.Windows.Forms.NumericUpDown
        Me.rbtAtStep = New System.Windows.Forms.RadioButton
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblStepTemperature = New System.Windows.Forms.Label
        Me.nudActionStep = New System.Windows.Forms.NumericUpDown
        Me.btnAddAction = New System.Windows.Forms.Button
        Me.grpSegments = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbtPoint = New System.Windows.Forms.RadioButton
        Me.nudWorkspaceSize = New System.Windows.Forms.NumericUpDown
        Me.lblWorkspaceSize = New System.Windows.Forms.Label
        Me.nudWorkspaceWindow = New System.Windows.Forms.NumericUpDown
        Me.lblWorkspaceWindow = New System.Windows.Forms.Label
        Me.rbtRampToTemperatureWithRate = New System.Windows.Forms.RadioButton
        Me.rbtRampForNSteps = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslXYposition = New System.Windows.Forms.ToolStripStatusLabel
        Me.ctxmnuPoint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPointDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPointEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HotTrackingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SegmentEndpointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.nudRampToTemperatureWithSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStepDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNextSegmentEndTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNextSegmentEndStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRampRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRampToTemperatureWithRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRampForNSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInitialTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.grpSummary.SuspendLayout()
        Me.grpActionFilter.SuspendLayout()
        Me.grpActions.SuspendLayout()
        Me.panInstructions.SuspendLayout()
        CType(Me.nudActionTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudActionStep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSegments.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudWorkspaceSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWorkspaceWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ctxmnuPoint.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(292, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "°C"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(225, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "°C"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(168, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 37)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "]"
        '
        'nudRampToTemperatureWithSteps
        '
        Me.nudRampToTemperatureWithSteps.Enabled = False
        Me.nudRampToTemperatureWithSteps.Location = New System.Drawing.Point(90, 111)
        Me.nudRampToTemperatureWithSteps.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudRampToTemperatureWithSteps.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRampToTemperatureWithSteps.Name = "nudRampToTemperatureWithSteps"
        Me.nudRampToTemperatureWithSteps.Size = New System.Drawing.Size(46, 20)
        Me.nudRampToTemperatureWithSteps.TabIndex = 7
        Me.nudRampToTemperatureWithSteps.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudStepDuration
        '
        Me.nudStepDuration.Enabled = False
        Me.nudStepDuration.Location = New System.Drawing.Point(209, 122)
        Me.nudStepDuration.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudStepDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStepDuration.Name = "nudStepDuration"
        Me.nudStepDuration.Size = New System.Drawing.Size(67, 20)
        Me.nudStepDuration.TabIndex = 9
        Me.nudStepDuration.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lblSteps2
        '
        Me.lblSteps2.AutoSize = True
        Me.lblSteps2.Location = New System.Drawing.Point(281, 126)
        Me.lblSteps2.Name = "lblSteps2"
        Me.lblSteps2.Size = New System.Drawing.Size(32, 13)
        Me.lblSteps2.TabIndex = 31
        Me.lblSteps2.Text = "steps"
        '
        'lblInOrFor
        '
        Me.lblInOrFor.AutoSize = True
        Me.lblInOrFor.Location = New System.Drawing.Point(189, 124)
        Me.lblInOrFor.Name = "lblInOrFor"
        Me.lblInOrFor.Size = New System.Drawing.Size(15, 13)
        Me.lblInOrFor.TabIndex = 30
        Me.lblInOrFor.Text = "in"
        '
        'nudNextSegmentEndTemperature
        '
        Me.nudNextSegmentEndTemperature.Enabled = False
        Me.nudNextSegmentEndTemperature.Location = New System.Drawing.Point(237, 157)
        Me.nudNextSegmentEndTemperature.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudNextSegmentEndTemperature.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudNextSegmentEndTemperature.Name = "nudNextSegmentEndTemperature"
        Me.nudNextSegmentEndTemperature.Size = New System.Drawing.Size(54, 20)
        Me.nudNextSegmentEndTemperature.TabIndex = 12
        Me.nudNextSegmentEndTemperature.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudNextSegmentEndStep
        '
        Me.nudNextSegmentEndStep.Enabled = False
        Me.nudNextSegmentEndStep.Location = New System.Drawing.Point(166, 157)
        Me.nudNextSegmentEndStep.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudNextSegmentEndStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNextSegmentEndStep.Name = "nudNextSegmentEndStep"
        Me.nudNextSegmentEndStep.Size = New System.Drawing.Size(67, 20)
        Me.nudNextSegmentEndStep.TabIndex = 11
        Me.nudNextSegmentEndStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRampRate
        '
        Me.nudRampRate.DecimalPlaces = 2
        Me.nudRampRate.Enabled = False
        Me.nudRampRate.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudRampRate.Location = New System.Drawing.Point(210, 77)
        Me.nudRampRate.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRampRate.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nudRampRate.Name = "nudRampRate"
        Me.nudRampRate.Size = New System.Drawing.Size(53, 20)
        Me.nudRampRate.TabIndex = 5
        Me.nudRampRate.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRampToTemperatureWithRate
        '
        Me.nudRampToTemperatureWithRate.Enabled = False
        Me.nudRampToTemperatureWithRate.Location = New System.Drawing.Point(90, 86)
        Me.nudRampToTemperatureWithRate.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudRampToTemperatureWithRate.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRampToTemperatureWithRate.Name = "nudRampToTemperatureWithRate"
        Me.nudRampToTemperatureWithRate.Size = New System.Drawing.Size(46, 20)
        Me.nudRampToTemperatureWithRate.TabIndex = 4
        Me.nudRampToTemperatureWithRate.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudRampForNSteps
        '
        Me.nudRampForNSteps.Enabled = False
        Me.nudRampForNSteps.Location = New System.Drawing.Point(90, 63)
        Me.nudRampForNSteps.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudRampForNSteps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRampForNSteps.Name = "nudRampForNSteps"
        Me.nudRampForNSteps.Size = New System.Drawing.Size(46, 20)
        Me.nudRampForNSteps.TabIndex = 2
        Me.nudRampForNSteps.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudInitialTemperature
        '
        Me.nudInitialTemperature.Location = New System.Drawing.Point(178, 37)
        Me.nudInitialTemperature.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudInitialTemperature.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudInitialTemperature.Name = "nudInitialTemperature"
        Me.nudInitialTemperature.Size = New System.Drawing.Size(45, 20)
        Me.nudInitialTemperature.TabIndex = 0
        Me.nudInitialTemperature.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lblInitialTemperature
        '
        Me.lblInitialTemperature.AutoSize = True
        Me.lblInitialTemperature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblInitialTemperature.Location = New System.Drawing.Point(79, 39)
        Me.lblInitialTemperature.Name = "lblInitialTemperature"
        Me.lblInitialTemperature.Size = New System.Drawing.Size(94, 13)
        Me.lblInitialTemperature.TabIndex = 23
        Me.lblInitialTemperature.Text = "Initial Temperature"
        '
        'btnAddSegment
        '
        Me.btnAddSegment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddSegment.Location = New System.Drawing.Point(160, 197)
        Me.btnAddSegment.Name = "btnAddSegment"
        Me.btnAddSegment.Size = New System.Drawing.Size(115, 21)
        Me.btnAddSegment.TabIndex = 13
        Me.btnAddSegment.Text = "Add Segment"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(264, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "°C / step"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(190, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "at"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(168, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 37)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "]"
        '
        'rbtEndNextSegment
        '
        Me.rbtEndNextSegment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtEndNextSegment.Location = New System.Drawing.Point(16, 157)
        Me.rbtEndNextSegment.Name = "rbtEndNextSegment"
        Me.rbtEndNextSegment.Size = New System.Drawing.Size(150, 20)
        Me.rbtEndNextSegment.TabIndex = 10
        Me.rbtEndNextSegment.Text = "End Next Segment at step"
        '
        'rbtSoakAtTemperature
        '
        Me.rbtSoakAtTemperature.Enabled = False
        Me.rbtSoakAtTemperature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtSoakAtTemperature.Location = New System.Drawing.Point(16, 133)
        Me.rbtSoakAtTemperature.Name = "rbtSoakAtTemperature"
        Me.rbtSoakAtTemperature.Size = New System.Drawing.Size(127, 20)
        Me.rbtSoakAtTemperature.TabIndex = 8
        Me.rbtSoakAtTemperature.Text = "Soak at"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(137, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "°C"
        '
        'lblDegreesC
        '
        Me.lblDegreesC.AutoSize = True
        Me.lblDegreesC.Location = New System.Drawing.Point(137, 88)
        Me.lblDegreesC.Name = "lblDegreesC"
        Me.lblDegreesC.Size = New System.Drawing.Size(18, 13)
        Me.lblDegreesC.TabIndex = 8
        Me.lblDegreesC.Text = "°C"
        '
        'lblSteps
        '
        Me.lblSteps.AutoSize = True
        Me.lblSteps.Location = New System.Drawing.Point(138, 66)
        Me.lblSteps.Name = "lblSteps"
        Me.lblSteps.Size = New System.Drawing.Size(32, 13)
        Me.lblSteps.TabIndex = 7
        Me.lblSteps.Text = "steps"
        '
        'rbtRampToTemperatureWithSteps
        '
        Me.rbtRampToTemperatureWithSteps.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtRampToTemperatureWithSteps.Location = New System.Drawing.Point(16, 110)
        Me.rbtRampToTemperatureWithSteps.Name = "rbtRampToTemperatureWithSteps"
        Me.rbtRampToTemperatureWithSteps.Size = New System.Drawing.Size(74, 21)
        Me.rbtRampToTemperatureWithSteps.TabIndex = 6
        Me.rbtRampToTemperatureWithSteps.Text = "Ramp to"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.grpSummary)
        Me.Panel2.Controls.Add(Me.grpActionFilter)
        Me.Panel2.Controls.Add(Me.grpActions)
        Me.Panel2.Controls.Add(Me.grpSegments)
        Me.Panel2.Location = New System.Drawing.Point(12, 516)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1165, 250)
        Me.Panel2.TabIndex = 43
        '
        'grpSummary
        '
        Me.grpSummary.Controls.Add(Me.PropertyGrid1)
        Me.grpSummary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSummary.Location = New System.Drawing.Point(900, 0)
        Me.grpSummary.Name = "grpSummary"
        Me.grpSummary.Size = New System.Drawing.Size(254, 234)
        Me.grpSummary.TabIndex = 34
        Me.grpSummary.TabStop = False
        Me.grpSummary.Text = "Summary"
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.Location = New System.Drawing.Point(9, 19)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Categorized
        Me.PropertyGrid1.Size = New System.Drawing.Size(237, 197)
        Me.PropertyGrid1.TabIndex = 0
        Me.PropertyGrid1.ToolbarVisible = False
        '
        'grpActionFilter
        '
        Me.grpActionFilter.Controls.Add(Me.chkViewBlowerAndExhaustActions)
        Me.grpActionFilter.Controls.Add(Me.chkViewExhaustActions)
        Me.grpActionFilter.Controls.Add(Me.chkViewBlowerActions)
        Me.grpActionFilter.Controls.Add(Me.chkViewAcquisitionActions)
        Me.grpActionFilter.Enabled = False
        Me.grpActionFilter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpActionFilter.Location = New System.Drawing.Point(743, 0)
        Me.grpActionFilter.Name = "grpActionFilter"
        Me.grpActionFilter.Size = New System.Drawing.Size(140, 234)
        Me.grpActionFilter.TabIndex = 33
        Me.grpActionFilter.TabStop = False
        Me.grpActionFilter.Text = "Action Filter"
        '
        'chkViewBlowerAndExhaustActions
        '
        Me.chkViewBlowerAndExhaustActions.Checked = True
        Me.chkViewBlowerAndExhaustActions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewBlowerAndExhaustActions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewBlowerAndExhaustActions.Location = New System.Drawing.Point(13, 146)
        Me.chkViewBlowerAndExhaustActions.Name = "chkViewBlowerAndExhaustActions"
        Me.chkViewBlowerAndExhaustActions.Size = New System.Drawing.Size(120, 20)
        Me.chkViewBlowerAndExhaustActions.TabIndex = 27
        Me.chkViewBlowerAndExhaustActions.Text = "Blower && Exhaust"
        '
        'chkViewExhaustActions
        '
        Me.chkViewExhaustActions.Checked = True
        Me.chkViewExhaustActions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewExhaustActions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewExhaustActions.Location = New System.Drawing.Point(13, 111)
        Me.chkViewExhaustActions.Name = "chkViewExhaustActions"
        Me.chkViewExhaustActions.Size = New System.Drawing.Size(100, 21)
        Me.chkViewExhaustActions.TabIndex = 26
        Me.chkViewExhaustActions.Text = "Exhaust"
        '
        'chkViewBlowerActions
        '
        Me.chkViewBlowerActions.Checked = True
        Me.chkViewBlowerActions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewBlowerActions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewBlowerActions.Location = New System.Drawing.Point(13, 76)
        Me.chkViewBlowerActions.Name = "chkViewBlowerActions"
        Me.chkViewBlowerActions.Size = New System.Drawing.Size(100, 20)
        Me.chkViewBlowerActions.TabIndex = 25
        Me.chkViewBlowerActions.Text = "Blower"
        '
        'chkViewAcquisitionActions
        '
        Me.chkViewAcquisitionActions.Checked = True
        Me.chkViewAcquisitionActions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewAcquisitionActions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewAcquisitionActions.Location = New System.Drawing.Point(13, 42)
        Me.chkViewAcquisitionActions.Name = "chkViewAcquisitionActions"
        Me.chkViewAcquisitionActions.Size = New System.Drawing.Size(100, 20)
        Me.chkViewAcquisitionActions.TabIndex = 24
        Me.chkViewAcquisitionActions.Text = "Acquisitions"
        '
        'grpActions
        '
        Me.grpActions.Controls.Add(Me.panInstructions)
        Me.grpActions.Controls.Add(Me.rbtAtTemperature)
        Me.grpActions.Controls.Add(Me.nudActionTemperature)
        Me.grpActions.Controls.Add(Me.rbtAtStep)
        Me.grpActions.Controls.Add(Me.lblAdd)
        Me.grpActions.Controls.Add(Me.lblStepTemperature)
        Me.grpActions.Controls.Add(Me.nudActionStep)
        Me.grpActions.Controls.Add(Me.btnAddAction)
        Me.grpActions.Enabled = False
        Me.grpActions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpActions.Location = New System.Drawing.Point(451, 0)
        Me.grpActions.Name = "grpActions"
        Me.grpActions.Size = New System.Drawing.Size(279, 234)
        Me.grpActions.TabIndex = 32
        Me.grpActions.TabStop = False
        Me.grpActions.Text = "Actions"
        '
        'panInstructions
        '
        Me.panInstructions.Controls.Add(Me.rbtAcquisition)
        Me.panInstructions.Controls.Add(Me.rbtExhaustOff)
        Me.panInstructions.Controls.Add(Me.rbtBlowerOn)
        Me.panInstructions.Controls.Add(Me.rbtBlowerAndExhaustOff)
        Me.panInstructions.Controls.Add(Me.rbtBlowerOff)
        Me.panInstructions.Controls.Add(Me.rbtBlowerAndExhaustOn)
        Me.panInstructions.Controls.Add(Me.rbtExhaustOn)
        Me.panInstructions.Location = New System.Drawing.Point(6, 12)
        Me.panInstructions.Name = "panInstructions"
        Me.panInstructions.Size = New System.Drawing.Size(267, 46)
        Me.panInstructions.TabIndex = 48
        '
        'rbtAcquisition
        '
        Me.rbtAcquisition.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtAcquisition.Image = CType(resources.GetObject("rbtAcquisition.Image"), System.Drawing.Image)
        Me.rbtAcquisition.Location = New System.Drawing.Point(10, 10)
        Me.rbtAcquisition.Name = "rbtAcquisition"
        Me.rbtAcquisition.Size = New System.Drawing.Size(30, 30)
        Me.rbtAcquisition.TabIndex = 29
        Me.rbtAcquisition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtExhaustOff
        '
        Me.rbtExhaustOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtExhaustOff.Image = CType(resources.GetObject("rbtExhaustOff.Image"), System.Drawing.Image)
        Me.rbtExhaustOff.Location = New System.Drawing.Point(154, 10)
        Me.rbtExhaustOff.Name = "rbtExhaustOff"
        Me.rbtExhaustOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtExhaustOff.TabIndex = 33
        Me.rbtExhaustOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerOn
        '
        Me.rbtBlowerOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerOn.Image = CType(resources.GetObject("rbtBlowerOn.Image"), System.Drawing.Image)
        Me.rbtBlowerOn.Location = New System.Drawing.Point(46, 10)
        Me.rbtBlowerOn.Name = "rbtBlowerOn"
        Me.rbtBlowerOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerOn.TabIndex = 30
        Me.rbtBlowerOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerAndExhaustOff
        '
        Me.rbtBlowerAndExhaustOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerAndExhaustOff.Image = CType(resources.GetObject("rbtBlowerAndExhaustOff.Image"), System.Drawing.Image)
        Me.rbtBlowerAndExhaustOff.Location = New System.Drawing.Point(226, 10)
        Me.rbtBlowerAndExhaustOff.Name = "rbtBlowerAndExhaustOff"
        Me.rbtBlowerAndExhaustOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerAndExhaustOff.TabIndex = 35
        Me.rbtBlowerAndExhaustOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerOff
        '
        Me.rbtBlowerOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerOff.Image = CType(resources.GetObject("rbtBlowerOff.Image"), System.Drawing.Image)
        Me.rbtBlowerOff.Location = New System.Drawing.Point(82, 10)
        Me.rbtBlowerOff.Name = "rbtBlowerOff"
        Me.rbtBlowerOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerOff.TabIndex = 31
        Me.rbtBlowerOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerAndExhaustOn
        '
        Me.rbtBlowerAndExhaustOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerAndExhaustOn.Image = CType(resources.GetObject("rbtBlowerAndExhaustOn.Image"), System.Drawing.Image)
        Me.rbtBlowerAndExhaustOn.Location = New System.Drawing.Point(190, 10)
        Me.rbtBlowerAndExhaustOn.Name = "rbtBlowerAndExhaustOn"
        Me.rbtBlowerAndExhaustOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerAndExhaustOn.TabIndex = 34
        Me.rbtBlowerAndExhaustOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtExhaustOn
        '
        Me.rbtExhaustOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtExhaustOn.Image = CType(resources.GetObject("rbtExhaustOn.Image"), System.Drawing.Image)
        Me.rbtExhaustOn.Location = New System.Drawing.Point(118, 10)
        Me.rbtExhaustOn.Name = "rbtExhaustOn"
        Me.rbtExhaustOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtExhaustOn.TabIndex = 32
        Me.rbtExhaustOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtAtTemperature
        '
        Me.rbtAtTemperature.AutoSize = True
        Me.rbtAtTemperature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtAtTemperature.Location = New System.Drawing.Point(66, 150)
        Me.rbtAtTemperature.Name = "rbtAtTemperature"
        Me.rbtAtTemperature.Size = New System.Drawing.Size(103, 18)
        Me.rbtAtTemperature.TabIndex = 46
        Me.rbtAtTemperature.Text = "at Temperature"
        '
        'nudActionTemperature
        '
        Me.nudActionTemperature.Enabled = False
        Me.nudActionTemperature.Location = New System.Drawing.Point(169, 149)
        Me.nudActionTemperature.Maximum = New Decimal(New Integer() {325, 0, 0, 0})
        Me.nudActionTemperature.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudActionTemperature.Name = "nudActionTemperature"
        Me.nudActionTemperature.Size = New System.Drawing.Size(53, 20)
        Me.nudActionTemperature.TabIndex = 44
        '
        'rbtAtStep
        '
        Me.rbtAtStep.AutoSize = True
        Me.rbtAtStep.Checked = True
        Me.rbtAtStep.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtAtStep.Location = New System.Drawing.Point(82, 93)
        Me.rbtAtStep.Name = "rbtAtStep"
        Me.rbtAtStep.Size = New System.Drawing.Size(65, 18)
        Me.rbtAtStep.TabIndex = 43
        Me.rbtAtStep.TabStop = True
        Me.rbtAtStep.Text = "at Step"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(131, 70)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(26, 13)
        Me.lblAdd.TabIndex = 42
        Me.lblAdd.Text = "Add"
        '
        'lblStepTemperature
        '
        Me.lblStepTemperature.Location = New System.Drawing.Point(91, 120)
        Me.lblStepTemperature.Name = "lblStepTemperature"
        Me.lblStepTemperature.Size = New System.Drawing.Size(107, 15)
        Me.lblStepTemperature.TabIndex = 38
        Me.lblStepTemperature.Text = "Temperature = n/a"
        Me.lblStepTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudActionStep
        '
        Me.nudActionStep.Location = New System.Drawing.Point(147, 92)
        Me.nudActionStep.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudActionStep.Name = "nudActionStep"
        Me.nudActionStep.Size = New System.Drawing.Size(60, 20)
        Me.nudActionStep.TabIndex = 35
        '
        'btnAddAction
        '
        Me.btnAddAction.Enabled = False
        Me.btnAddAction.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddAction.Location = New System.Drawing.Point(88, 185)
        Me.btnAddAction.Name = "btnAddAction"
        Me.btnAddAction.Size = New System.Drawing.Size(113, 21)
        Me.btnAddAction.TabIndex = 23
        Me.btnAddAction.Text = "Add Action"
        '
        'grpSegments
        '
        Me.grpSegments.Controls.Add(Me.Panel1)
        Me.grpSegments.Controls.Add(Me.nudWorkspaceSize)
        Me.grpSegments.Controls.Add(Me.lblWorkspaceSize)
        Me.grpSegments.Controls.Add(Me.nudWorkspaceWindow)
        Me.grpSegments.Controls.Add(Me.lblWorkspaceWindow)
        Me.grpSegments.Controls.Add(Me.lblInOrFor)
        Me.grpSegments.Controls.Add(Me.Label3)
        Me.grpSegments.Controls.Add(Me.Label1)
        Me.grpSegments.Controls.Add(Me.Label8)
        Me.grpSegments.Controls.Add(Me.nudRampToTemperatureWithSteps)
        Me.grpSegments.Controls.Add(Me.nudStepDuration)
        Me.grpSegments.Controls.Add(Me.lblSteps2)
        Me.grpSegments.Controls.Add(Me.nudNextSegmentEndTemperature)
        Me.grpSegments.Controls.Add(Me.nudNextSegmentEndStep)
        Me.grpSegments.Controls.Add(Me.nudRampRate)
        Me.grpSegments.Controls.Add(Me.nudRampToTemperatureWithRate)
        Me.grpSegments.Controls.Add(Me.nudRampForNSteps)
        Me.grpSegments.Controls.Add(Me.nudInitialTemperature)
        Me.grpSegments.Controls.Add(Me.lblInitialTemperature)
        Me.grpSegments.Controls.Add(Me.btnAddSegment)
        Me.grpSegments.Controls.Add(Me.Label7)
        Me.grpSegments.Controls.Add(Me.Label6)
        Me.grpSegments.Controls.Add(Me.Label5)
        Me.grpSegments.Controls.Add(Me.rbtEndNextSegment)
        Me.grpSegments.Controls.Add(Me.rbtSoakAtTemperature)
        Me.grpSegments.Controls.Add(Me.Label2)
        Me.grpSegments.Controls.Add(Me.lblDegreesC)
        Me.grpSegments.Controls.Add(Me.lblSteps)
        Me.grpSegments.Controls.Add(Me.rbtRampToTemperatureWithSteps)
        Me.grpSegments.Controls.Add(Me.rbtRampToTemperatureWithRate)
        Me.grpSegments.Controls.Add(Me.rbtRampForNSteps)
        Me.grpSegments.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSegments.Location = New System.Drawing.Point(7, 0)
        Me.grpSegments.Name = "grpSegments"
        Me.grpSegments.Size = New System.Drawing.Size(434, 234)
        Me.grpSegments.TabIndex = 7
        Me.grpSegments.TabStop = False
        Me.grpSegments.Text = "Segment Points"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtPoint)
        Me.Panel1.Location = New System.Drawing.Point(12, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(40, 43)
        Me.Panel1.TabIndex = 43
        '
        'rbtPoint
        '
        Me.rbtPoint.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPoint.Image = CType(resources.GetObject("rbtPoint.Image"), System.Drawing.Image)
        Me.rbtPoint.Location = New System.Drawing.Point(5, 6)
        Me.rbtPoint.Name = "rbtPoint"
        Me.rbtPoint.Size = New System.Drawing.Size(30, 30)
        Me.rbtPoint.TabIndex = 0
        Me.rbtPoint.TabStop = True
        Me.rbtPoint.UseVisualStyleBackColor = True
        '
        'nudWorkspaceSize
        '
        Me.nudWorkspaceSize.Increment = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudWorkspaceSize.InterceptArrowKeys = False
        Me.nudWorkspaceSize.Location = New System.Drawing.Point(339, 151)
        Me.nudWorkspaceSize.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudWorkspaceSize.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudWorkspaceSize.Name = "nudWorkspaceSize"
        Me.nudWorkspaceSize.Size = New System.Drawing.Size(67, 20)
        Me.nudWorkspaceSize.TabIndex = 41
        Me.nudWorkspaceSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudWorkspaceSize.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'lblWorkspaceSize
        '
        Me.lblWorkspaceSize.AutoSize = True
        Me.lblWorkspaceSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblWorkspaceSize.Location = New System.Drawing.Point(341, 122)
        Me.lblWorkspaceSize.Name = "lblWorkspaceSize"
        Me.lblWorkspaceSize.Size = New System.Drawing.Size(62, 26)
        Me.lblWorkspaceSize.TabIndex = 40
        Me.lblWorkspaceSize.Text = "Workspace" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Size"
        Me.lblWorkspaceSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudWorkspaceWindow
        '
        Me.nudWorkspaceWindow.Increment = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudWorkspaceWindow.InterceptArrowKeys = False
        Me.nudWorkspaceWindow.Location = New System.Drawing.Point(339, 77)
        Me.nudWorkspaceWindow.Maximum = New Decimal(New Integer() {6000, 0, 0, 0})
        Me.nudWorkspaceWindow.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudWorkspaceWindow.Name = "nudWorkspaceWindow"
        Me.nudWorkspaceWindow.Size = New System.Drawing.Size(67, 20)
        Me.nudWorkspaceWindow.TabIndex = 39
        Me.nudWorkspaceWindow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudWorkspaceWindow.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'lblWorkspaceWindow
        '
        Me.lblWorkspaceWindow.AutoSize = True
        Me.lblWorkspaceWindow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblWorkspaceWindow.Location = New System.Drawing.Point(341, 48)
        Me.lblWorkspaceWindow.Name = "lblWorkspaceWindow"
        Me.lblWorkspaceWindow.Size = New System.Drawing.Size(62, 26)
        Me.lblWorkspaceWindow.TabIndex = 38
        Me.lblWorkspaceWindow.Text = "Workspace" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Window"
        Me.lblWorkspaceWindow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtRampToTemperatureWithRate
        '
        Me.rbtRampToTemperatureWithRate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtRampToTemperatureWithRate.Location = New System.Drawing.Point(16, 85)
        Me.rbtRampToTemperatureWithRate.Name = "rbtRampToTemperatureWithRate"
        Me.rbtRampToTemperatureWithRate.Size = New System.Drawing.Size(74, 21)
        Me.rbtRampToTemperatureWithRate.TabIndex = 3
        Me.rbtRampToTemperatureWithRate.Text = "Ramp to"
        '
        'rbtRampForNSteps
        '
        Me.rbtRampForNSteps.Checked = True
        Me.rbtRampForNSteps.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtRampForNSteps.Location = New System.Drawing.Point(16, 63)
        Me.rbtRampForNSteps.Name = "rbtRampForNSteps"
        Me.rbtRampForNSteps.Size = New System.Drawing.Size(74, 21)
        Me.rbtRampForNSteps.TabIndex = 1
        Me.rbtRampForNSteps.TabStop = True
        Me.rbtRampForNSteps.Text = "Ramp for"
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZedGraphControl1.Location = New System.Drawing.Point(0, 24)
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.ScrollGrace = 0
        Me.ZedGraphControl1.ScrollMaxX = 0
        Me.ZedGraphControl1.ScrollMaxY = 0
        Me.ZedGraphControl1.ScrollMaxY2 = 0
        Me.ZedGraphControl1.ScrollMinX = 0
        Me.ZedGraphControl1.ScrollMinY = 0
        Me.ZedGraphControl1.ScrollMinY2 = 0
        Me.ZedGraphControl1.Size = New System.Drawing.Size(1189, 474)
        Me.ZedGraphControl1.TabIndex = 45
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslXYposition})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 783)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1189, 22)
        Me.StatusStrip1.TabIndex = 46
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslXYposition
        '
        Me.tsslXYposition.Name = "tsslXYposition"
        Me.tsslXYposition.Size = New System.Drawing.Size(98, 17)
        Me.tsslXYposition.Text = "Step, Temperature"
        '
        'ctxmnuPoint
        '
        Me.ctxmnuPoint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPointDelete, Me.tsmiPointEdit})
        Me.ctxmnuPoint.Name = "ContextMenuStrip1"
        Me.ctxmnuPoint.Size = New System.Drawing.Size(117, 48)
        '
        'tsmiPointDelete
        '
        Me.tsmiPointDelete.Name = "tsmiPointDelete"
        Me.tsmiPointDelete.Size = New System.Drawing.Size(116, 22)
        Me.tsmiPointDelete.Text = "Delete"
        '
        'tsmiPointEdit
        '
        Me.tsmiPointEdit.Name = "tsmiPointEdit"
        Me.tsmiPointEdit.Size = New System.Drawing.Size(116, 22)
        Me.tsmiPointEdit.Text = "Edit..."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1189, 24)
        Me.MenuStrip1.TabIndex = 47
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SaveToolStripMenuItem.Text = "&Save..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(156, 6)
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ImportToolStripMenuItem.Text = "I&mport..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(156, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.HotTrackingToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'HotTrackingToolStripMenuItem
        '
        Me.HotTrackingToolStripMenuItem.Name = "HotTrackingToolStripMenuItem"
        Me.HotTrackingToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.HotTrackingToolStripMenuItem.Text = "&Hot Tracking"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TableToolStripMenuItem, Me.SegmentEndpointsToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'TableToolStripMenuItem
        '
        Me.TableToolStripMenuItem.Name = "TableToolStripMenuItem"
        Me.TableToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TableToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.TableToolStripMenuItem.Text = "&Table"
        '
        'SegmentEndpointsToolStripMenuItem
        '
        Me.SegmentEndpointsToolStripMenuItem.Checked = True
        Me.SegmentEndpointsToolStripMenuItem.CheckOnClick = True
        Me.SegmentEndpointsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SegmentEndpointsToolStripMenuItem.Name = "SegmentEndpointsToolStripMenuItem"
        Me.SegmentEndpointsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.SegmentEndpointsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SegmentEndpointsToolStripMenuItem.Text = "Segment Endpoints"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualToolStripMenuItem, Me.ToolStripSeparator3, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'UserManualToolStripMenuItem
        '
        Me.UserManualToolStripMenuItem.Name = "UserManualToolStripMenuItem"
        Me.UserManualToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.UserManualToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.UserManualToolStripMenuItem.Text = "User Manual"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 805)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ZedGraphControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Profile Generator"
        CType(Me.nudRampToTemperatureWithSteps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStepDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNextSegmentEndTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNextSegmentEndStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRampRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRampToTemperatureWithRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRampForNSteps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInitialTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.grpSummary.ResumeLayout(False)
        Me.grpActionFilter.ResumeLayout(False)
        Me.grpActions.ResumeLayout(False)
        Me.grpActions.PerformLayout()
        Me.panInstructions.ResumeLayout(False)
        CType(Me.nudActionTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudActionStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSegments.ResumeLayout(False)
        Me.grpSegments.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nudWorkspaceSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWorkspaceWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ctxmnuPoint.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
