Partial Class frmBatchProcessing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.chkMask = New System.Windows.Forms.CheckBox
        Me.chkSmoothPhase = New System.Windows.Forms.CheckBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.colFilename = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMin = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMax = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMinAB = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMaxAB = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMinCD = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colMaxCD = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ctxmnuAnalysisListview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenPhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveTableAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxmnuAnalysisCompensate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectCompensationFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectMaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxmnuAnalysisMask = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxmnuPhysicalDimensions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AssignPhysicalDimensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnalyzeDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chkNormalizeChords = New System.Windows.Forms.CheckBox
        Me.tabpageAnalyze = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grpAnalysisOptions = New System.Windows.Forms.GroupBox
        Me.chkSmoothDisplacement = New System.Windows.Forms.CheckBox
        Me.lblGaugeList = New System.Windows.Forms.Label
        Me.chkCompensate = New System.Windows.Forms.CheckBox
        Me.btnShiftGaugeDown = New System.Windows.Forms.Button
        Me.btnShiftGaugeUp = New System.Windows.Forms.Button
        Me.chklstGauges = New System.Windows.Forms.CheckedListBox
        Me.lblGauges = New System.Windows.Forms.Label
        Me.cmbRotation = New System.Windows.Forms.ComboBox
        Me.btnAddChordSet = New System.Windows.Forms.Button
        Me.cmbZUnits = New System.Windows.Forms.ComboBox
        Me.chkChord = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.treeChord = New System.Windows.Forms.TreeView
        Me.chkPhysicalDimensions = New System.Windows.Forms.CheckBox
        Me.lblRotation = New System.Windows.Forms.Label
        Me.chkAnalysisIncludeSubfolders = New System.Windows.Forms.CheckBox
        Me.grpOutputOptions = New System.Windows.Forms.GroupBox
        Me.lblGraphs = New System.Windows.Forms.Label
        Me.chklstGraphs = New System.Windows.Forms.CheckedListBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabpageMask2 = New System.Windows.Forms.TabPage
        Me.picMaskDisplay = New System.Windows.Forms.PictureBox
        Me.btnBrowseForMaskFile = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMaskToApply = New System.Windows.Forms.TextBox
        Me.chkMaskIncludeSubfolders = New System.Windows.Forms.CheckBox
        Me.grpMaskDestinationOptions = New System.Windows.Forms.GroupBox
        Me.grpMaskNamingOptions = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnBrowseForMaskDestinationFolder = New System.Windows.Forms.Button
        Me.chkSaveInMaskedSubfolder = New System.Windows.Forms.CheckBox
        Me.txtMaskDestinationFolder = New System.Windows.Forms.TextBox
        Me.chkMaskTagTheFiles = New System.Windows.Forms.CheckBox
        Me.rbtMaskCreateNewFiles = New System.Windows.Forms.RadioButton
        Me.rbtMaskOverwriteFiles = New System.Windows.Forms.RadioButton
        Me.tabpageRotate = New System.Windows.Forms.TabPage
        Me.rbtCounterClockwise = New System.Windows.Forms.RadioButton
        Me.rbtClockwise = New System.Windows.Forms.RadioButton
        Me.lblAngle = New System.Windows.Forms.Label
        Me.nudAngle = New System.Windows.Forms.NumericUpDown
        Me.ctxmnuPredefinedAngle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Deg90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Deg180ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.chkRotateIncludeSubfolders = New System.Windows.Forms.CheckBox
        Me.grpRotateDestinationOptions = New System.Windows.Forms.GroupBox
        Me.grpRotateNamingOptions = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnBrowseForRotateDestinationFolder = New System.Windows.Forms.Button
        Me.chkSaveInRotatedSubfolder = New System.Windows.Forms.CheckBox
        Me.txtRotateDestinationFolder = New System.Windows.Forms.TextBox
        Me.chkRotateTagTheFiles = New System.Windows.Forms.CheckBox
        Me.rbtRotateCreateNewFiles = New System.Windows.Forms.RadioButton
        Me.rbtRotateOverwriteFiles = New System.Windows.Forms.RadioButton
        Me.tabpageCrop = New System.Windows.Forms.TabPage
        Me.lblPartitionDescription = New System.Windows.Forms.Label
        Me.btnBrowseForPartitionFile = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPartitionToApply = New System.Windows.Forms.TextBox
        Me.chkCropIncludeSubfolders = New System.Windows.Forms.CheckBox
        Me.grpCropDestinationOptions = New System.Windows.Forms.GroupBox
        Me.grpCropNamingOptions = New System.Windows.Forms.GroupBox
        Me.rbtCropUseROIName = New System.Windows.Forms.RadioButton
        Me.rbtCropUseSourceFilename = New System.Windows.Forms.RadioButton
        Me.chkCropSaveInROISubfolders = New System.Windows.Forms.CheckBox
        Me.chkCropSaveInPhaseImageSubfolders = New System.Windows.Forms.CheckBox
        Me.rbtCropAppendROINameToSource = New System.Windows.Forms.RadioButton
        Me.rbtCropPrependROINameToSource = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnBrowseForCropDestinationFolder = New System.Windows.Forms.Button
        Me.chkSaveInCroppedSubfolder = New System.Windows.Forms.CheckBox
        Me.txtCropDestinationFolder = New System.Windows.Forms.TextBox
        Me.rbtCropCreateNewFiles = New System.Windows.Forms.RadioButton
        Me.rbtCropOverwriteFiles = New System.Windows.Forms.RadioButton
        Me.SelectFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshSourceFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetFromPreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.tsslSource = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspbProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.tsslFileCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.ctxmnuBatchMaskThumbnail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxmnuAnalysisListview.SuspendLayout()
        Me.ctxmnuAnalysisCompensate.SuspendLayout()
        Me.ctxmnuAnalysisMask.SuspendLayout()
        Me.ctxmnuPhysicalDimensions.SuspendLayout()
        Me.tabpageAnalyze.SuspendLayout()
        Me.grpAnalysisOptions.SuspendLayout()
        Me.grpOutputOptions.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabpageMask2.SuspendLayout()
        CType(Me.picMaskDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMaskDestinationOptions.SuspendLayout()
        Me.grpMaskNamingOptions.SuspendLayout()
        Me.tabpageRotate.SuspendLayout()
        CType(Me.nudAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxmnuPredefinedAngle.SuspendLayout()
        Me.grpRotateDestinationOptions.SuspendLayout()
        Me.grpRotateNamingOptions.SuspendLayout()
        Me.tabpageCrop.SuspendLayout()
        Me.grpCropDestinationOptions.SuspendLayout()
        Me.grpCropNamingOptions.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ctxmnuBatchMaskThumbnail.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkMask
        '
        Me.chkMask.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMask.Location = New System.Drawing.Point(15, 51)
        Me.chkMask.Name = "chkMask"
        Me.chkMask.Size = New System.Drawing.Size(64, 16)
        Me.chkMask.TabIndex = 1
        Me.chkMask.Text = "Mask"
        '
        'chkSmoothPhase
        '
        Me.chkSmoothPhase.AutoSize = True
        Me.chkSmoothPhase.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSmoothPhase.Location = New System.Drawing.Point(15, 23)
        Me.chkSmoothPhase.Name = "chkSmoothPhase"
        Me.chkSmoothPhase.Size = New System.Drawing.Size(95, 18)
        Me.chkSmoothPhase.TabIndex = 0
        Me.chkSmoothPhase.Text = "Smooth Phase"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFilename, Me.colMin, Me.colMax, Me.colMinAB, Me.colMaxAB, Me.colMinCD, Me.colMaxCD})
        Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(204, 9)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(796, 311)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colFilename
        '
        Me.colFilename.Text = "Filename"
        Me.colFilename.Width = 150
        '
        'colMin
        '
        Me.colMin.Text = "Min"
        Me.colMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colMax
        '
        Me.colMax.Text = "Max"
        Me.colMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colMinAB
        '
        Me.colMinAB.Text = "Min AB"
        Me.colMinAB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colMaxAB
        '
        Me.colMaxAB.Text = "Max AB"
        Me.colMaxAB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colMinCD
        '
        Me.colMinCD.Text = "Min CD"
        Me.colMinCD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colMaxCD
        '
        Me.colMaxCD.Text = "Max CD"
        Me.colMaxCD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctxmnuAnalysisListview
        '
        Me.ctxmnuAnalysisListview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenPhaseToolStripMenuItem, Me.SaveTableAsToolStripMenuItem})
        Me.ctxmnuAnalysisListview.Name = "ctxmnuAnalysisListview"
        Me.ctxmnuAnalysisListview.Size = New System.Drawing.Size(166, 48)
        '
        'OpenPhaseToolStripMenuItem
        '
        Me.OpenPhaseToolStripMenuItem.Name = "OpenPhaseToolStripMenuItem"
        Me.OpenPhaseToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.OpenPhaseToolStripMenuItem.Text = "Open"
        '
        'SaveTableAsToolStripMenuItem
        '
        Me.SaveTableAsToolStripMenuItem.Name = "SaveTableAsToolStripMenuItem"
        Me.SaveTableAsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SaveTableAsToolStripMenuItem.Text = "Save Table As..."
        '
        'ctxmnuAnalysisCompensate
        '
        Me.ctxmnuAnalysisCompensate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectCompensationFileToolStripMenuItem})
        Me.ctxmnuAnalysisCompensate.Name = "ctxmnuAnalysisCompensate"
        Me.ctxmnuAnalysisCompensate.Size = New System.Drawing.Size(146, 26)
        '
        'SelectCompensationFileToolStripMenuItem
        '
        Me.SelectCompensationFileToolStripMenuItem.Name = "SelectCompensationFileToolStripMenuItem"
        Me.SelectCompensationFileToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SelectCompensationFileToolStripMenuItem.Text = "Select File..."
        '
        'SelectMaskToolStripMenuItem
        '
        Me.SelectMaskToolStripMenuItem.Name = "SelectMaskToolStripMenuItem"
        Me.SelectMaskToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SelectMaskToolStripMenuItem.Text = "Select..."
        '
        'OpenMaskToolStripMenuItem
        '
        Me.OpenMaskToolStripMenuItem.Name = "OpenMaskToolStripMenuItem"
        Me.OpenMaskToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.OpenMaskToolStripMenuItem.Text = "Open"
        '
        'ctxmnuAnalysisMask
        '
        Me.ctxmnuAnalysisMask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectMaskToolStripMenuItem, Me.OpenMaskToolStripMenuItem})
        Me.ctxmnuAnalysisMask.Name = "ctxmnuAnalysisMask"
        Me.ctxmnuAnalysisMask.Size = New System.Drawing.Size(127, 48)
        '
        'ctxmnuPhysicalDimensions
        '
        Me.ctxmnuPhysicalDimensions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignPhysicalDimensionsToolStripMenuItem})
        Me.ctxmnuPhysicalDimensions.Name = "ctxmnuPhysicalDimensions"
        Me.ctxmnuPhysicalDimensions.Size = New System.Drawing.Size(129, 26)
        '
        'AssignPhysicalDimensionsToolStripMenuItem
        '
        Me.AssignPhysicalDimensionsToolStripMenuItem.Name = "AssignPhysicalDimensionsToolStripMenuItem"
        Me.AssignPhysicalDimensionsToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.AssignPhysicalDimensionsToolStripMenuItem.Text = "Assign..."
        '
        'ActionToolStripMenuItem
        '
        Me.ActionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalyzeDataToolStripMenuItem, Me.GenerateOutputToolStripMenuItem, Me.MaskToolStripMenuItem, Me.RotateToolStripMenuItem, Me.CropToolStripMenuItem})
        Me.ActionToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ActionToolStripMenuItem.MergeIndex = 4
        Me.ActionToolStripMenuItem.Name = "ActionToolStripMenuItem"
        Me.ActionToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ActionToolStripMenuItem.Text = "Action"
        '
        'AnalyzeDataToolStripMenuItem
        '
        Me.AnalyzeDataToolStripMenuItem.Name = "AnalyzeDataToolStripMenuItem"
        Me.AnalyzeDataToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AnalyzeDataToolStripMenuItem.Text = "Analyze"
        '
        'GenerateOutputToolStripMenuItem
        '
        Me.GenerateOutputToolStripMenuItem.Name = "GenerateOutputToolStripMenuItem"
        Me.GenerateOutputToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GenerateOutputToolStripMenuItem.Text = "Generate Output"
        '
        'MaskToolStripMenuItem
        '
        Me.MaskToolStripMenuItem.Name = "MaskToolStripMenuItem"
        Me.MaskToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.MaskToolStripMenuItem.Text = "Mask"
        Me.MaskToolStripMenuItem.Visible = False
        '
        'RotateToolStripMenuItem
        '
        Me.RotateToolStripMenuItem.Name = "RotateToolStripMenuItem"
        Me.RotateToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.RotateToolStripMenuItem.Text = "Rotate"
        Me.RotateToolStripMenuItem.Visible = False
        '
        'CropToolStripMenuItem
        '
        Me.CropToolStripMenuItem.Name = "CropToolStripMenuItem"
        Me.CropToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CropToolStripMenuItem.Text = "Crop"
        Me.CropToolStripMenuItem.Visible = False
        '
        'chkNormalizeChords
        '
        Me.chkNormalizeChords.AutoSize = True
        Me.chkNormalizeChords.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNormalizeChords.Location = New System.Drawing.Point(15, 135)
        Me.chkNormalizeChords.Name = "chkNormalizeChords"
        Me.chkNormalizeChords.Size = New System.Drawing.Size(111, 18)
        Me.chkNormalizeChords.TabIndex = 2
        Me.chkNormalizeChords.Text = "Normalize Chords"
        '
        'tabpageAnalyze
        '
        Me.tabpageAnalyze.BackColor = System.Drawing.SystemColors.Control
        Me.tabpageAnalyze.Controls.Add(Me.Panel1)
        Me.tabpageAnalyze.Controls.Add(Me.ListView1)
        Me.tabpageAnalyze.Controls.Add(Me.grpAnalysisOptions)
        Me.tabpageAnalyze.Controls.Add(Me.chkAnalysisIncludeSubfolders)
        Me.tabpageAnalyze.Controls.Add(Me.grpOutputOptions)
        Me.tabpageAnalyze.Location = New System.Drawing.Point(4, 22)
        Me.tabpageAnalyze.Name = "tabpageAnalyze"
        Me.tabpageAnalyze.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageAnalyze.Size = New System.Drawing.Size(1008, 719)
        Me.tabpageAnalyze.TabIndex = 0
        Me.tabpageAnalyze.Text = "Analyze"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Location = New System.Drawing.Point(204, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(796, 37)
        Me.Panel1.TabIndex = 5
        '
        'grpAnalysisOptions
        '
        Me.grpAnalysisOptions.Controls.Add(Me.chkSmoothDisplacement)
        Me.grpAnalysisOptions.Controls.Add(Me.lblGaugeList)
        Me.grpAnalysisOptions.Controls.Add(Me.chkCompensate)
        Me.grpAnalysisOptions.Controls.Add(Me.btnShiftGaugeDown)
        Me.grpAnalysisOptions.Controls.Add(Me.btnShiftGaugeUp)
        Me.grpAnalysisOptions.Controls.Add(Me.chklstGauges)
        Me.grpAnalysisOptions.Controls.Add(Me.lblGauges)
        Me.grpAnalysisOptions.Controls.Add(Me.chkSmoothPhase)
        Me.grpAnalysisOptions.Controls.Add(Me.chkMask)
        Me.grpAnalysisOptions.Controls.Add(Me.cmbRotation)
        Me.grpAnalysisOptions.Controls.Add(Me.btnAddChordSet)
        Me.grpAnalysisOptions.Controls.Add(Me.cmbZUnits)
        Me.grpAnalysisOptions.Controls.Add(Me.chkChord)
        Me.grpAnalysisOptions.Controls.Add(Me.Label1)
        Me.grpAnalysisOptions.Controls.Add(Me.treeChord)
        Me.grpAnalysisOptions.Controls.Add(Me.chkPhysicalDimensions)
        Me.grpAnalysisOptions.Controls.Add(Me.chkNormalizeChords)
        Me.grpAnalysisOptions.Controls.Add(Me.lblRotation)
        Me.grpAnalysisOptions.Location = New System.Drawing.Point(13, 29)
        Me.grpAnalysisOptions.Name = "grpAnalysisOptions"
        Me.grpAnalysisOptions.Size = New System.Drawing.Size(176, 660)
        Me.grpAnalysisOptions.TabIndex = 1
        Me.grpAnalysisOptions.TabStop = False
        Me.grpAnalysisOptions.Text = "Analysis Options"
        '
        'chkSmoothDisplacement
        '
        Me.chkSmoothDisplacement.AutoSize = True
        Me.chkSmoothDisplacement.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSmoothDisplacement.Location = New System.Drawing.Point(15, 163)
        Me.chkSmoothDisplacement.Name = "chkSmoothDisplacement"
        Me.chkSmoothDisplacement.Size = New System.Drawing.Size(129, 18)
        Me.chkSmoothDisplacement.TabIndex = 27
        Me.chkSmoothDisplacement.Text = "Smooth Displacement"
        '
        'lblGaugeList
        '
        Me.lblGaugeList.AutoSize = True
        Me.lblGaugeList.Location = New System.Drawing.Point(3, 256)
        Me.lblGaugeList.Name = "lblGaugeList"
        Me.lblGaugeList.Size = New System.Drawing.Size(44, 13)
        Me.lblGaugeList.TabIndex = 26
        Me.lblGaugeList.Text = "Gauges"
        '
        'chkCompensate
        '
        Me.chkCompensate.AutoSize = True
        Me.chkCompensate.ContextMenuStrip = Me.ctxmnuAnalysisCompensate
        Me.chkCompensate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompensate.Location = New System.Drawing.Point(15, 107)
        Me.chkCompensate.Name = "chkCompensate"
        Me.chkCompensate.Size = New System.Drawing.Size(146, 18)
        Me.chkCompensate.TabIndex = 25
        Me.chkCompensate.Text = "Compensate (per phase)"
        '
        'btnShiftGaugeDown
        '
        Me.btnShiftGaugeDown.Image = My.Resources.Resources.Down_Arrow_2
        Me.btnShiftGaugeDown.Location = New System.Drawing.Point(151, 305)
        Me.btnShiftGaugeDown.Name = "btnShiftGaugeDown"
        Me.btnShiftGaugeDown.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGaugeDown.TabIndex = 24
        Me.btnShiftGaugeDown.UseVisualStyleBackColor = True
        '
        'btnShiftGaugeUp
        '
        Me.btnShiftGaugeUp.BackgroundImage = My.Resources.Resources.Up_Arrow2
        Me.btnShiftGaugeUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShiftGaugeUp.Location = New System.Drawing.Point(151, 272)
        Me.btnShiftGaugeUp.Name = "btnShiftGaugeUp"
        Me.btnShiftGaugeUp.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGaugeUp.TabIndex = 23
        Me.btnShiftGaugeUp.UseVisualStyleBackColor = True
        '
        'chklstGauges
        '
        Me.chklstGauges.ColumnWidth = 2
        Me.chklstGauges.FormattingEnabled = True
        Me.chklstGauges.Location = New System.Drawing.Point(3, 272)
        Me.chklstGauges.Name = "chklstGauges"
        Me.chklstGauges.Size = New System.Drawing.Size(147, 379)
        Me.chklstGauges.TabIndex = 22
        '
        'lblGauges
        '
        Me.lblGauges.AutoSize = True
        Me.lblGauges.Location = New System.Drawing.Point(-40, 288)
        Me.lblGauges.Name = "lblGauges"
        Me.lblGauges.Size = New System.Drawing.Size(44, 13)
        Me.lblGauges.TabIndex = 21
        Me.lblGauges.Text = "Gauges"
        '
        'cmbRotation
        '
        Me.cmbRotation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRotation.Location = New System.Drawing.Point(65, 192)
        Me.cmbRotation.Name = "cmbRotation"
        Me.cmbRotation.Size = New System.Drawing.Size(92, 21)
        Me.cmbRotation.TabIndex = 5
        '
        'btnAddChordSet
        '
        Me.btnAddChordSet.Enabled = False
        Me.btnAddChordSet.Location = New System.Drawing.Point(53, 578)
        Me.btnAddChordSet.Name = "btnAddChordSet"
        Me.btnAddChordSet.Size = New System.Drawing.Size(116, 18)
        Me.btnAddChordSet.TabIndex = 10
        Me.btnAddChordSet.Text = "Add Chord Set..."
        Me.btnAddChordSet.UseVisualStyleBackColor = True
        Me.btnAddChordSet.Visible = False
        '
        'cmbZUnits
        '
        Me.cmbZUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZUnits.Location = New System.Drawing.Point(73, 225)
        Me.cmbZUnits.Name = "cmbZUnits"
        Me.cmbZUnits.Size = New System.Drawing.Size(72, 21)
        Me.cmbZUnits.TabIndex = 7
        '
        'chkChord
        '
        Me.chkChord.AutoSize = True
        Me.chkChord.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChord.Location = New System.Drawing.Point(6, 578)
        Me.chkChord.Name = "chkChord"
        Me.chkChord.Size = New System.Drawing.Size(58, 18)
        Me.chkChord.TabIndex = 8
        Me.chkChord.Text = "Chord "
        Me.chkChord.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(31, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(41, 14)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Z Units"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'treeChord
        '
        Me.treeChord.Enabled = False
        Me.treeChord.Location = New System.Drawing.Point(13, 552)
        Me.treeChord.Name = "treeChord"
        Me.treeChord.ShowNodeToolTips = True
        Me.treeChord.Size = New System.Drawing.Size(126, 38)
        Me.treeChord.TabIndex = 9
        Me.treeChord.Visible = False
        '
        'chkPhysicalDimensions
        '
        Me.chkPhysicalDimensions.AutoSize = True
        Me.chkPhysicalDimensions.ContextMenuStrip = Me.ctxmnuPhysicalDimensions
        Me.chkPhysicalDimensions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPhysicalDimensions.Location = New System.Drawing.Point(15, 79)
        Me.chkPhysicalDimensions.Name = "chkPhysicalDimensions"
        Me.chkPhysicalDimensions.Size = New System.Drawing.Size(124, 18)
        Me.chkPhysicalDimensions.TabIndex = 3
        Me.chkPhysicalDimensions.Text = "Physical Dimensions"
        '
        'lblRotation
        '
        Me.lblRotation.AutoSize = True
        Me.lblRotation.Location = New System.Drawing.Point(18, 195)
        Me.lblRotation.Name = "lblRotation"
        Me.lblRotation.Size = New System.Drawing.Size(47, 13)
        Me.lblRotation.TabIndex = 4
        Me.lblRotation.Text = "Rotation"
        '
        'chkAnalysisIncludeSubfolders
        '
        Me.chkAnalysisIncludeSubfolders.AutoSize = True
        Me.chkAnalysisIncludeSubfolders.Location = New System.Drawing.Point(13, 6)
        Me.chkAnalysisIncludeSubfolders.Name = "chkAnalysisIncludeSubfolders"
        Me.chkAnalysisIncludeSubfolders.Size = New System.Drawing.Size(114, 17)
        Me.chkAnalysisIncludeSubfolders.TabIndex = 0
        Me.chkAnalysisIncludeSubfolders.Text = "Include Subfolders"
        Me.chkAnalysisIncludeSubfolders.UseVisualStyleBackColor = True
        '
        'grpOutputOptions
        '
        Me.grpOutputOptions.Controls.Add(Me.lblGraphs)
        Me.grpOutputOptions.Controls.Add(Me.chklstGraphs)
        Me.grpOutputOptions.Controls.Add(Me.TabControl2)
        Me.grpOutputOptions.Location = New System.Drawing.Point(204, 380)
        Me.grpOutputOptions.Name = "grpOutputOptions"
        Me.grpOutputOptions.Size = New System.Drawing.Size(796, 309)
        Me.grpOutputOptions.TabIndex = 4
        Me.grpOutputOptions.TabStop = False
        Me.grpOutputOptions.Text = "Output Options"
        '
        'lblGraphs
        '
        Me.lblGraphs.AutoSize = True
        Me.lblGraphs.Location = New System.Drawing.Point(9, 76)
        Me.lblGraphs.Name = "lblGraphs"
        Me.lblGraphs.Size = New System.Drawing.Size(76, 13)
        Me.lblGraphs.TabIndex = 45
        Me.lblGraphs.Text = "Graphs && Data"
        '
        'chklstGraphs
        '
        Me.chklstGraphs.CheckOnClick = True
        Me.chklstGraphs.FormattingEnabled = True
        Me.chklstGraphs.Location = New System.Drawing.Point(10, 93)
        Me.chklstGraphs.Name = "chklstGraphs"
        Me.chklstGraphs.Size = New System.Drawing.Size(146, 124)
        Me.chklstGraphs.TabIndex = 41
        '
        'TabControl2
        '
        Me.TabControl2.Location = New System.Drawing.Point(164, 14)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(526, 286)
        Me.TabControl2.TabIndex = 40
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabpageAnalyze)
        Me.TabControl1.Controls.Add(Me.tabpageMask2)
        Me.TabControl1.Controls.Add(Me.tabpageRotate)
        Me.TabControl1.Controls.Add(Me.tabpageCrop)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1016, 745)
        Me.TabControl1.TabIndex = 2
        '
        'tabpageMask2
        '
        Me.tabpageMask2.BackColor = System.Drawing.SystemColors.Control
        Me.tabpageMask2.Controls.Add(Me.picMaskDisplay)
        Me.tabpageMask2.Controls.Add(Me.btnBrowseForMaskFile)
        Me.tabpageMask2.Controls.Add(Me.Label4)
        Me.tabpageMask2.Controls.Add(Me.txtMaskToApply)
        Me.tabpageMask2.Controls.Add(Me.chkMaskIncludeSubfolders)
        Me.tabpageMask2.Controls.Add(Me.grpMaskDestinationOptions)
        Me.tabpageMask2.Location = New System.Drawing.Point(4, 22)
        Me.tabpageMask2.Name = "tabpageMask2"
        Me.tabpageMask2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageMask2.Size = New System.Drawing.Size(1008, 719)
        Me.tabpageMask2.TabIndex = 4
        Me.tabpageMask2.Text = "Mask"
        '
        'picMaskDisplay
        '
        Me.picMaskDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picMaskDisplay.Location = New System.Drawing.Point(779, 11)
        Me.picMaskDisplay.Name = "picMaskDisplay"
        Me.picMaskDisplay.Size = New System.Drawing.Size(145, 110)
        Me.picMaskDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMaskDisplay.TabIndex = 5
        Me.picMaskDisplay.TabStop = False
        '
        'btnBrowseForMaskFile
        '
        Me.btnBrowseForMaskFile.Location = New System.Drawing.Point(719, 79)
        Me.btnBrowseForMaskFile.Name = "btnBrowseForMaskFile"
        Me.btnBrowseForMaskFile.Size = New System.Drawing.Size(26, 19)
        Me.btnBrowseForMaskFile.TabIndex = 3
        Me.btnBrowseForMaskFile.Text = "..."
        Me.btnBrowseForMaskFile.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Mask To Apply"
        '
        'txtMaskToApply
        '
        Me.txtMaskToApply.Location = New System.Drawing.Point(19, 78)
        Me.txtMaskToApply.Name = "txtMaskToApply"
        Me.txtMaskToApply.ReadOnly = True
        Me.txtMaskToApply.Size = New System.Drawing.Size(694, 20)
        Me.txtMaskToApply.TabIndex = 2
        '
        'chkMaskIncludeSubfolders
        '
        Me.chkMaskIncludeSubfolders.AutoSize = True
        Me.chkMaskIncludeSubfolders.Location = New System.Drawing.Point(13, 29)
        Me.chkMaskIncludeSubfolders.Name = "chkMaskIncludeSubfolders"
        Me.chkMaskIncludeSubfolders.Size = New System.Drawing.Size(114, 17)
        Me.chkMaskIncludeSubfolders.TabIndex = 0
        Me.chkMaskIncludeSubfolders.Text = "Include Subfolders"
        Me.chkMaskIncludeSubfolders.UseVisualStyleBackColor = True
        '
        'grpMaskDestinationOptions
        '
        Me.grpMaskDestinationOptions.Controls.Add(Me.grpMaskNamingOptions)
        Me.grpMaskDestinationOptions.Controls.Add(Me.rbtMaskCreateNewFiles)
        Me.grpMaskDestinationOptions.Controls.Add(Me.rbtMaskOverwriteFiles)
        Me.grpMaskDestinationOptions.Location = New System.Drawing.Point(19, 127)
        Me.grpMaskDestinationOptions.Name = "grpMaskDestinationOptions"
        Me.grpMaskDestinationOptions.Size = New System.Drawing.Size(924, 255)
        Me.grpMaskDestinationOptions.TabIndex = 4
        Me.grpMaskDestinationOptions.TabStop = False
        Me.grpMaskDestinationOptions.Text = "Destination Options"
        '
        'grpMaskNamingOptions
        '
        Me.grpMaskNamingOptions.Controls.Add(Me.Label5)
        Me.grpMaskNamingOptions.Controls.Add(Me.btnBrowseForMaskDestinationFolder)
        Me.grpMaskNamingOptions.Controls.Add(Me.chkSaveInMaskedSubfolder)
        Me.grpMaskNamingOptions.Controls.Add(Me.txtMaskDestinationFolder)
        Me.grpMaskNamingOptions.Controls.Add(Me.chkMaskTagTheFiles)
        Me.grpMaskNamingOptions.Location = New System.Drawing.Point(37, 86)
        Me.grpMaskNamingOptions.Name = "grpMaskNamingOptions"
        Me.grpMaskNamingOptions.Size = New System.Drawing.Size(859, 146)
        Me.grpMaskNamingOptions.TabIndex = 2
        Me.grpMaskNamingOptions.TabStop = False
        Me.grpMaskNamingOptions.Text = "Naming Options"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Destination"
        '
        'btnBrowseForMaskDestinationFolder
        '
        Me.btnBrowseForMaskDestinationFolder.Location = New System.Drawing.Point(714, 42)
        Me.btnBrowseForMaskDestinationFolder.Name = "btnBrowseForMaskDestinationFolder"
        Me.btnBrowseForMaskDestinationFolder.Size = New System.Drawing.Size(26, 19)
        Me.btnBrowseForMaskDestinationFolder.TabIndex = 2
        Me.btnBrowseForMaskDestinationFolder.Text = "..."
        Me.btnBrowseForMaskDestinationFolder.UseVisualStyleBackColor = True
        '
        'chkSaveInMaskedSubfolder
        '
        Me.chkSaveInMaskedSubfolder.AutoSize = True
        Me.chkSaveInMaskedSubfolder.Location = New System.Drawing.Point(14, 109)
        Me.chkSaveInMaskedSubfolder.Name = "chkSaveInMaskedSubfolder"
        Me.chkSaveInMaskedSubfolder.Size = New System.Drawing.Size(166, 17)
        Me.chkSaveInMaskedSubfolder.TabIndex = 4
        Me.chkSaveInMaskedSubfolder.Text = "Save In ""Masked"" sub-Folder"
        Me.chkSaveInMaskedSubfolder.UseVisualStyleBackColor = True
        '
        'txtMaskDestinationFolder
        '
        Me.txtMaskDestinationFolder.Location = New System.Drawing.Point(14, 42)
        Me.txtMaskDestinationFolder.Name = "txtMaskDestinationFolder"
        Me.txtMaskDestinationFolder.ReadOnly = True
        Me.txtMaskDestinationFolder.Size = New System.Drawing.Size(694, 20)
        Me.txtMaskDestinationFolder.TabIndex = 1
        Me.txtMaskDestinationFolder.Text = "Same As Source"
        '
        'chkMaskTagTheFiles
        '
        Me.chkMaskTagTheFiles.AutoSize = True
        Me.chkMaskTagTheFiles.Location = New System.Drawing.Point(14, 77)
        Me.chkMaskTagTheFiles.Name = "chkMaskTagTheFiles"
        Me.chkMaskTagTheFiles.Size = New System.Drawing.Size(189, 17)
        Me.chkMaskTagTheFiles.TabIndex = 3
        Me.chkMaskTagTheFiles.Text = "Tag files as * (Masked).zenvetra_phase"
        Me.chkMaskTagTheFiles.UseVisualStyleBackColor = True
        '
        'rbtMaskCreateNewFiles
        '
        Me.rbtMaskCreateNewFiles.AutoSize = True
        Me.rbtMaskCreateNewFiles.Checked = True
        Me.rbtMaskCreateNewFiles.Location = New System.Drawing.Point(19, 53)
        Me.rbtMaskCreateNewFiles.Name = "rbtMaskCreateNewFiles"
        Me.rbtMaskCreateNewFiles.Size = New System.Drawing.Size(105, 17)
        Me.rbtMaskCreateNewFiles.TabIndex = 1
        Me.rbtMaskCreateNewFiles.TabStop = True
        Me.rbtMaskCreateNewFiles.Text = "Create New Files"
        Me.rbtMaskCreateNewFiles.UseVisualStyleBackColor = True
        '
        'rbtMaskOverwriteFiles
        '
        Me.rbtMaskOverwriteFiles.AutoSize = True
        Me.rbtMaskOverwriteFiles.Location = New System.Drawing.Point(19, 30)
        Me.rbtMaskOverwriteFiles.Name = "rbtMaskOverwriteFiles"
        Me.rbtMaskOverwriteFiles.Size = New System.Drawing.Size(94, 17)
        Me.rbtMaskOverwriteFiles.TabIndex = 0
        Me.rbtMaskOverwriteFiles.Text = "Overwrite Files"
        Me.rbtMaskOverwriteFiles.UseVisualStyleBackColor = True
        '
        'tabpageRotate
        '
        Me.tabpageRotate.BackColor = System.Drawing.SystemColors.Control
        Me.tabpageRotate.Controls.Add(Me.rbtCounterClockwise)
        Me.tabpageRotate.Controls.Add(Me.rbtClockwise)
        Me.tabpageRotate.Controls.Add(Me.lblAngle)
        Me.tabpageRotate.Controls.Add(Me.nudAngle)
        Me.tabpageRotate.Controls.Add(Me.chkRotateIncludeSubfolders)
        Me.tabpageRotate.Controls.Add(Me.grpRotateDestinationOptions)
        Me.tabpageRotate.Location = New System.Drawing.Point(4, 22)
        Me.tabpageRotate.Name = "tabpageRotate"
        Me.tabpageRotate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageRotate.Size = New System.Drawing.Size(1008, 719)
        Me.tabpageRotate.TabIndex = 5
        Me.tabpageRotate.Text = "Rotate"
        '
        'rbtCounterClockwise
        '
        Me.rbtCounterClockwise.AutoSize = True
        Me.rbtCounterClockwise.Location = New System.Drawing.Point(96, 87)
        Me.rbtCounterClockwise.Name = "rbtCounterClockwise"
        Me.rbtCounterClockwise.Size = New System.Drawing.Size(113, 17)
        Me.rbtCounterClockwise.TabIndex = 4
        Me.rbtCounterClockwise.Text = "Counter-Clockwise"
        Me.rbtCounterClockwise.UseVisualStyleBackColor = True
        '
        'rbtClockwise
        '
        Me.rbtClockwise.AutoSize = True
        Me.rbtClockwise.Checked = True
        Me.rbtClockwise.Location = New System.Drawing.Point(96, 64)
        Me.rbtClockwise.Name = "rbtClockwise"
        Me.rbtClockwise.Size = New System.Drawing.Size(73, 17)
        Me.rbtClockwise.TabIndex = 3
        Me.rbtClockwise.TabStop = True
        Me.rbtClockwise.Text = "Clockwise"
        Me.rbtClockwise.UseVisualStyleBackColor = True
        '
        'lblAngle
        '
        Me.lblAngle.AutoSize = True
        Me.lblAngle.Location = New System.Drawing.Point(29, 65)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.Size = New System.Drawing.Size(34, 13)
        Me.lblAngle.TabIndex = 1
        Me.lblAngle.Text = "Angle"
        '
        'nudAngle
        '
        Me.nudAngle.ContextMenuStrip = Me.ctxmnuPredefinedAngle
        Me.nudAngle.Location = New System.Drawing.Point(19, 82)
        Me.nudAngle.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.nudAngle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAngle.Name = "nudAngle"
        Me.nudAngle.Size = New System.Drawing.Size(56, 20)
        Me.nudAngle.TabIndex = 2
        Me.nudAngle.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctxmnuPredefinedAngle
        '
        Me.ctxmnuPredefinedAngle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Deg90ToolStripMenuItem, Me.Deg180ToolStripMenuItem1})
        Me.ctxmnuPredefinedAngle.Name = "ctxmnuPredefinedAngle"
        Me.ctxmnuPredefinedAngle.Size = New System.Drawing.Size(125, 48)
        '
        'Deg90ToolStripMenuItem
        '
        Me.Deg90ToolStripMenuItem.Name = "Deg90ToolStripMenuItem"
        Me.Deg90ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Deg90ToolStripMenuItem.Text = "90 deg "
        '
        'Deg180ToolStripMenuItem1
        '
        Me.Deg180ToolStripMenuItem1.Name = "Deg180ToolStripMenuItem1"
        Me.Deg180ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.Deg180ToolStripMenuItem1.Text = "180 deg"
        '
        'chkRotateIncludeSubfolders
        '
        Me.chkRotateIncludeSubfolders.AutoSize = True
        Me.chkRotateIncludeSubfolders.Location = New System.Drawing.Point(13, 29)
        Me.chkRotateIncludeSubfolders.Name = "chkRotateIncludeSubfolders"
        Me.chkRotateIncludeSubfolders.Size = New System.Drawing.Size(114, 17)
        Me.chkRotateIncludeSubfolders.TabIndex = 0
        Me.chkRotateIncludeSubfolders.Text = "Include Subfolders"
        Me.chkRotateIncludeSubfolders.UseVisualStyleBackColor = True
        '
        'grpRotateDestinationOptions
        '
        Me.grpRotateDestinationOptions.Controls.Add(Me.grpRotateNamingOptions)
        Me.grpRotateDestinationOptions.Controls.Add(Me.rbtRotateCreateNewFiles)
        Me.grpRotateDestinationOptions.Controls.Add(Me.rbtRotateOverwriteFiles)
        Me.grpRotateDestinationOptions.Location = New System.Drawing.Point(19, 127)
        Me.grpRotateDestinationOptions.Name = "grpRotateDestinationOptions"
        Me.grpRotateDestinationOptions.Size = New System.Drawing.Size(924, 255)
        Me.grpRotateDestinationOptions.TabIndex = 5
        Me.grpRotateDestinationOptions.TabStop = False
        Me.grpRotateDestinationOptions.Text = "Destination Options"
        '
        'grpRotateNamingOptions
        '
        Me.grpRotateNamingOptions.Controls.Add(Me.Label7)
        Me.grpRotateNamingOptions.Controls.Add(Me.btnBrowseForRotateDestinationFolder)
        Me.grpRotateNamingOptions.Controls.Add(Me.chkSaveInRotatedSubfolder)
        Me.grpRotateNamingOptions.Controls.Add(Me.txtRotateDestinationFolder)
        Me.grpRotateNamingOptions.Controls.Add(Me.chkRotateTagTheFiles)
        Me.grpRotateNamingOptions.Location = New System.Drawing.Point(37, 86)
        Me.grpRotateNamingOptions.Name = "grpRotateNamingOptions"
        Me.grpRotateNamingOptions.Size = New System.Drawing.Size(859, 146)
        Me.grpRotateNamingOptions.TabIndex = 2
        Me.grpRotateNamingOptions.TabStop = False
        Me.grpRotateNamingOptions.Text = "Naming Options"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Destination"
        '
        'btnBrowseForRotateDestinationFolder
        '
        Me.btnBrowseForRotateDestinationFolder.Location = New System.Drawing.Point(714, 42)
        Me.btnBrowseForRotateDestinationFolder.Name = "btnBrowseForRotateDestinationFolder"
        Me.btnBrowseForRotateDestinationFolder.Size = New System.Drawing.Size(26, 19)
        Me.btnBrowseForRotateDestinationFolder.TabIndex = 2
        Me.btnBrowseForRotateDestinationFolder.Text = "..."
        Me.btnBrowseForRotateDestinationFolder.UseVisualStyleBackColor = True
        '
        'chkSaveInRotatedSubfolder
        '
        Me.chkSaveInRotatedSubfolder.AutoSize = True
        Me.chkSaveInRotatedSubfolder.Location = New System.Drawing.Point(14, 109)
        Me.chkSaveInRotatedSubfolder.Name = "chkSaveInRotatedSubfolder"
        Me.chkSaveInRotatedSubfolder.Size = New System.Drawing.Size(166, 17)
        Me.chkSaveInRotatedSubfolder.TabIndex = 4
        Me.chkSaveInRotatedSubfolder.Text = "Save In ""Rotated"" sub-Folder"
        Me.chkSaveInRotatedSubfolder.UseVisualStyleBackColor = True
        '
        'txtRotateDestinationFolder
        '
        Me.txtRotateDestinationFolder.Location = New System.Drawing.Point(14, 42)
        Me.txtRotateDestinationFolder.Name = "txtRotateDestinationFolder"
        Me.txtRotateDestinationFolder.ReadOnly = True
        Me.txtRotateDestinationFolder.Size = New System.Drawing.Size(694, 20)
        Me.txtRotateDestinationFolder.TabIndex = 1
        Me.txtRotateDestinationFolder.Text = "Same As Source"
        '
        'chkRotateTagTheFiles
        '
        Me.chkRotateTagTheFiles.AutoSize = True
        Me.chkRotateTagTheFiles.Location = New System.Drawing.Point(14, 77)
        Me.chkRotateTagTheFiles.Name = "chkRotateTagTheFiles"
        Me.chkRotateTagTheFiles.Size = New System.Drawing.Size(189, 17)
        Me.chkRotateTagTheFiles.TabIndex = 3
        Me.chkRotateTagTheFiles.Text = "Tag files as * (Rotated).zenvetra_phase"
        Me.chkRotateTagTheFiles.UseVisualStyleBackColor = True
        '
        'rbtRotateCreateNewFiles
        '
        Me.rbtRotateCreateNewFiles.AutoSize = True
        Me.rbtRotateCreateNewFiles.Checked = True
        Me.rbtRotateCreateNewFiles.Location = New System.Drawing.Point(19, 53)
        Me.rbtRotateCreateNewFiles.Name = "rbtRotateCreateNewFiles"
        Me.rbtRotateCreateNewFiles.Size = New System.Drawing.Size(105, 17)
        Me.rbtRotateCreateNewFiles.TabIndex = 1
        Me.rbtRotateCreateNewFiles.TabStop = True
        Me.rbtRotateCreateNewFiles.Text = "Create New Files"
        Me.rbtRotateCreateNewFiles.UseVisualStyleBackColor = True
        '
        'rbtRotateOverwriteFiles
        '
        Me.rbtRotateOverwriteFiles.AutoSize = True
        Me.rbtRotateOverwriteFiles.Location = New System.Drawing.Point(19, 30)
        Me.rbtRotateOverwriteFiles.Name = "rbtRotateOverwriteFiles"
        Me.rbtRotateOverwriteFiles.Size = New System.Drawing.Size(94, 17)
        Me.rbtRotateOverwriteFiles.TabIndex = 0
        Me.rbtRotateOverwriteFiles.Text = "Overwrite Files"
        Me.rbtRotateOverwriteFiles.UseVisualStyleBackColor = True
        '
        'tabpageCrop
        '
        Me.tabpageCrop.BackColor = System.Drawing.SystemColors.Control
        Me.tabpageCrop.Controls.Add(Me.lblPartitionDescription)
        Me.tabpageCrop.Controls.Add(Me.btnBrowseForPartitionFile)
        Me.tabpageCrop.Controls.Add(Me.Label6)
        Me.tabpageCrop.Controls.Add(Me.txtPartitionToApply)
        Me.tabpageCrop.Controls.Add(Me.chkCropIncludeSubfolders)
        Me.tabpageCrop.Controls.Add(Me.grpCropDestinationOptions)
        Me.tabpageCrop.Location = New System.Drawing.Point(4, 22)
        Me.tabpageCrop.Name = "tabpageCrop"
        Me.tabpageCrop.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageCrop.Size = New System.Drawing.Size(1008, 719)
        Me.tabpageCrop.TabIndex = 6
        Me.tabpageCrop.Text = "Crop"
        '
        'lblPartitionDescription
        '
        Me.lblPartitionDescription.AutoSize = True
        Me.lblPartitionDescription.Location = New System.Drawing.Point(18, 102)
        Me.lblPartitionDescription.Name = "lblPartitionDescription"
        Me.lblPartitionDescription.Size = New System.Drawing.Size(107, 13)
        Me.lblPartitionDescription.TabIndex = 4
        Me.lblPartitionDescription.Text = "(Partition Description)"
        '
        'btnBrowseForPartitionFile
        '
        Me.btnBrowseForPartitionFile.Location = New System.Drawing.Point(721, 79)
        Me.btnBrowseForPartitionFile.Name = "btnBrowseForPartitionFile"
        Me.btnBrowseForPartitionFile.Size = New System.Drawing.Size(26, 19)
        Me.btnBrowseForPartitionFile.TabIndex = 3
        Me.btnBrowseForPartitionFile.Text = "..."
        Me.btnBrowseForPartitionFile.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Partition To Apply"
        '
        'txtPartitionToApply
        '
        Me.txtPartitionToApply.Location = New System.Drawing.Point(19, 77)
        Me.txtPartitionToApply.Name = "txtPartitionToApply"
        Me.txtPartitionToApply.ReadOnly = True
        Me.txtPartitionToApply.Size = New System.Drawing.Size(694, 20)
        Me.txtPartitionToApply.TabIndex = 2
        '
        'chkCropIncludeSubfolders
        '
        Me.chkCropIncludeSubfolders.AutoSize = True
        Me.chkCropIncludeSubfolders.Location = New System.Drawing.Point(13, 29)
        Me.chkCropIncludeSubfolders.Name = "chkCropIncludeSubfolders"
        Me.chkCropIncludeSubfolders.Size = New System.Drawing.Size(114, 17)
        Me.chkCropIncludeSubfolders.TabIndex = 0
        Me.chkCropIncludeSubfolders.Text = "Include Subfolders"
        Me.chkCropIncludeSubfolders.UseVisualStyleBackColor = True
        '
        'grpCropDestinationOptions
        '
        Me.grpCropDestinationOptions.Controls.Add(Me.grpCropNamingOptions)
        Me.grpCropDestinationOptions.Controls.Add(Me.rbtCropCreateNewFiles)
        Me.grpCropDestinationOptions.Controls.Add(Me.rbtCropOverwriteFiles)
        Me.grpCropDestinationOptions.Location = New System.Drawing.Point(19, 127)
        Me.grpCropDestinationOptions.Name = "grpCropDestinationOptions"
        Me.grpCropDestinationOptions.Size = New System.Drawing.Size(924, 293)
        Me.grpCropDestinationOptions.TabIndex = 5
        Me.grpCropDestinationOptions.TabStop = False
        Me.grpCropDestinationOptions.Text = "Destination Options"
        '
        'grpCropNamingOptions
        '
        Me.grpCropNamingOptions.Controls.Add(Me.rbtCropUseROIName)
        Me.grpCropNamingOptions.Controls.Add(Me.rbtCropUseSourceFilename)
        Me.grpCropNamingOptions.Controls.Add(Me.chkCropSaveInROISubfolders)
        Me.grpCropNamingOptions.Controls.Add(Me.chkCropSaveInPhaseImageSubfolders)
        Me.grpCropNamingOptions.Controls.Add(Me.rbtCropAppendROINameToSource)
        Me.grpCropNamingOptions.Controls.Add(Me.rbtCropPrependROINameToSource)
        Me.grpCropNamingOptions.Controls.Add(Me.Label8)
        Me.grpCropNamingOptions.Controls.Add(Me.btnBrowseForCropDestinationFolder)
        Me.grpCropNamingOptions.Controls.Add(Me.chkSaveInCroppedSubfolder)
        Me.grpCropNamingOptions.Controls.Add(Me.txtCropDestinationFolder)
        Me.grpCropNamingOptions.Location = New System.Drawing.Point(37, 86)
        Me.grpCropNamingOptions.Name = "grpCropNamingOptions"
        Me.grpCropNamingOptions.Size = New System.Drawing.Size(859, 188)
        Me.grpCropNamingOptions.TabIndex = 2
        Me.grpCropNamingOptions.TabStop = False
        Me.grpCropNamingOptions.Text = "New File Options"
        '
        'rbtCropUseROIName
        '
        Me.rbtCropUseROIName.AutoSize = True
        Me.rbtCropUseROIName.Location = New System.Drawing.Point(214, 141)
        Me.rbtCropUseROIName.Name = "rbtCropUseROIName"
        Me.rbtCropUseROIName.Size = New System.Drawing.Size(97, 17)
        Me.rbtCropUseROIName.TabIndex = 8
        Me.rbtCropUseROIName.Text = "Use ROI Name"
        Me.rbtCropUseROIName.UseVisualStyleBackColor = True
        '
        'rbtCropUseSourceFilename
        '
        Me.rbtCropUseSourceFilename.AutoSize = True
        Me.rbtCropUseSourceFilename.Enabled = False
        Me.rbtCropUseSourceFilename.Location = New System.Drawing.Point(214, 118)
        Me.rbtCropUseSourceFilename.Name = "rbtCropUseSourceFilename"
        Me.rbtCropUseSourceFilename.Size = New System.Drawing.Size(126, 17)
        Me.rbtCropUseSourceFilename.TabIndex = 7
        Me.rbtCropUseSourceFilename.Text = "Use Source Filename"
        Me.rbtCropUseSourceFilename.UseVisualStyleBackColor = True
        '
        'chkCropSaveInROISubfolders
        '
        Me.chkCropSaveInROISubfolders.AutoSize = True
        Me.chkCropSaveInROISubfolders.Location = New System.Drawing.Point(14, 100)
        Me.chkCropSaveInROISubfolders.Name = "chkCropSaveInROISubfolders"
        Me.chkCropSaveInROISubfolders.Size = New System.Drawing.Size(148, 17)
        Me.chkCropSaveInROISubfolders.TabIndex = 3
        Me.chkCropSaveInROISubfolders.Text = "Save In ROI sub-Folder(s)"
        Me.chkCropSaveInROISubfolders.UseVisualStyleBackColor = True
        '
        'chkCropSaveInPhaseImageSubfolders
        '
        Me.chkCropSaveInPhaseImageSubfolders.AutoSize = True
        Me.chkCropSaveInPhaseImageSubfolders.Location = New System.Drawing.Point(14, 77)
        Me.chkCropSaveInPhaseImageSubfolders.Name = "chkCropSaveInPhaseImageSubfolders"
        Me.chkCropSaveInPhaseImageSubfolders.Size = New System.Drawing.Size(191, 17)
        Me.chkCropSaveInPhaseImageSubfolders.TabIndex = 2
        Me.chkCropSaveInPhaseImageSubfolders.Text = "Save In Phase Image sub-Folder(s)"
        Me.chkCropSaveInPhaseImageSubfolders.UseVisualStyleBackColor = True
        '
        'rbtCropAppendROINameToSource
        '
        Me.rbtCropAppendROINameToSource.AutoSize = True
        Me.rbtCropAppendROINameToSource.Checked = True
        Me.rbtCropAppendROINameToSource.Location = New System.Drawing.Point(214, 95)
        Me.rbtCropAppendROINameToSource.Name = "rbtCropAppendROINameToSource"
        Me.rbtCropAppendROINameToSource.Size = New System.Drawing.Size(213, 17)
        Me.rbtCropAppendROINameToSource.TabIndex = 6
        Me.rbtCropAppendROINameToSource.TabStop = True
        Me.rbtCropAppendROINameToSource.Text = "Append ROI Name To Source Filename"
        Me.rbtCropAppendROINameToSource.UseVisualStyleBackColor = True
        '
        'rbtCropPrependROINameToSource
        '
        Me.rbtCropPrependROINameToSource.AutoSize = True
        Me.rbtCropPrependROINameToSource.Location = New System.Drawing.Point(214, 72)
        Me.rbtCropPrependROINameToSource.Name = "rbtCropPrependROINameToSource"
        Me.rbtCropPrependROINameToSource.Size = New System.Drawing.Size(185, 17)
        Me.rbtCropPrependROINameToSource.TabIndex = 5
        Me.rbtCropPrependROINameToSource.Text = "Prepend ROI To Source Filename"
        Me.rbtCropPrependROINameToSource.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Destination"
        '
        'btnBrowseForCropDestinationFolder
        '
        Me.btnBrowseForCropDestinationFolder.Location = New System.Drawing.Point(714, 42)
        Me.btnBrowseForCropDestinationFolder.Name = "btnBrowseForCropDestinationFolder"
        Me.btnBrowseForCropDestinationFolder.Size = New System.Drawing.Size(26, 19)
        Me.btnBrowseForCropDestinationFolder.TabIndex = 1
        Me.btnBrowseForCropDestinationFolder.Text = "..."
        Me.btnBrowseForCropDestinationFolder.UseVisualStyleBackColor = True
        '
        'chkSaveInCroppedSubfolder
        '
        Me.chkSaveInCroppedSubfolder.AutoSize = True
        Me.chkSaveInCroppedSubfolder.Location = New System.Drawing.Point(14, 123)
        Me.chkSaveInCroppedSubfolder.Name = "chkSaveInCroppedSubfolder"
        Me.chkSaveInCroppedSubfolder.Size = New System.Drawing.Size(168, 17)
        Me.chkSaveInCroppedSubfolder.TabIndex = 4
        Me.chkSaveInCroppedSubfolder.Text = "Save In ""Cropped"" sub-Folder"
        Me.chkSaveInCroppedSubfolder.UseVisualStyleBackColor = True
        '
        'txtCropDestinationFolder
        '
        Me.txtCropDestinationFolder.Location = New System.Drawing.Point(14, 42)
        Me.txtCropDestinationFolder.Name = "txtCropDestinationFolder"
        Me.txtCropDestinationFolder.ReadOnly = True
        Me.txtCropDestinationFolder.Size = New System.Drawing.Size(694, 20)
        Me.txtCropDestinationFolder.TabIndex = 0
        Me.txtCropDestinationFolder.Text = "Same As Source"
        '
        'rbtCropCreateNewFiles
        '
        Me.rbtCropCreateNewFiles.AutoSize = True
        Me.rbtCropCreateNewFiles.Checked = True
        Me.rbtCropCreateNewFiles.Location = New System.Drawing.Point(19, 53)
        Me.rbtCropCreateNewFiles.Name = "rbtCropCreateNewFiles"
        Me.rbtCropCreateNewFiles.Size = New System.Drawing.Size(105, 17)
        Me.rbtCropCreateNewFiles.TabIndex = 1
        Me.rbtCropCreateNewFiles.TabStop = True
        Me.rbtCropCreateNewFiles.Text = "Create New Files"
        Me.rbtCropCreateNewFiles.UseVisualStyleBackColor = True
        '
        'rbtCropOverwriteFiles
        '
        Me.rbtCropOverwriteFiles.AutoSize = True
        Me.rbtCropOverwriteFiles.Location = New System.Drawing.Point(19, 30)
        Me.rbtCropOverwriteFiles.Name = "rbtCropOverwriteFiles"
        Me.rbtCropOverwriteFiles.Size = New System.Drawing.Size(94, 17)
        Me.rbtCropOverwriteFiles.TabIndex = 0
        Me.rbtCropOverwriteFiles.Text = "Overwrite Files"
        Me.rbtCropOverwriteFiles.UseVisualStyleBackColor = True
        '
        'SelectFolderToolStripMenuItem
        '
        Me.SelectFolderToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SelectFolderToolStripMenuItem.MergeIndex = 1
        Me.SelectFolderToolStripMenuItem.Name = "SelectFolderToolStripMenuItem"
        Me.SelectFolderToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SelectFolderToolStripMenuItem.Text = "Select..."
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshSourceFolderToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveSettingsToolStripMenuItem, Me.LoadSettingsToolStripMenuItem, Me.SetFromPreferencesToolStripMenuItem})
        Me.EditToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'RefreshSourceFolderToolStripMenuItem
        '
        Me.RefreshSourceFolderToolStripMenuItem.Name = "RefreshSourceFolderToolStripMenuItem"
        Me.RefreshSourceFolderToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.RefreshSourceFolderToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RefreshSourceFolderToolStripMenuItem.Text = "Refresh Source Folder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
        '
        'SaveSettingsToolStripMenuItem
        '
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        Me.SaveSettingsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SaveSettingsToolStripMenuItem.Text = "Save Settings"
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        Me.LoadSettingsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.LoadSettingsToolStripMenuItem.Text = "Load Settings"
        '
        'SetFromPreferencesToolStripMenuItem
        '
        Me.SetFromPreferencesToolStripMenuItem.Name = "SetFromPreferencesToolStripMenuItem"
        Me.SetFromPreferencesToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SetFromPreferencesToolStripMenuItem.Text = "Set From Preferences"
        '
        'FolderToolStripMenuItem
        '
        Me.FolderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectFolderToolStripMenuItem})
        Me.FolderToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.FolderToolStripMenuItem.Name = "FolderToolStripMenuItem"
        Me.FolderToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.FolderToolStripMenuItem.Text = "Folder"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FolderToolStripMenuItem, Me.EditToolStripMenuItem, Me.ActionToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslSource, Me.tspbProgress, Me.tsslFileCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 747)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip2.TabIndex = 134
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'tsslSource
        '
        Me.tsslSource.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslSource.Name = "tsslSource"
        Me.tsslSource.Size = New System.Drawing.Size(76, 17)
        Me.tsslSource.Text = "Source: None"
        '
        'tspbProgress
        '
        Me.tspbProgress.BackColor = System.Drawing.SystemColors.Control
        Me.tspbProgress.Name = "tspbProgress"
        Me.tspbProgress.Size = New System.Drawing.Size(100, 16)
        Me.tspbProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tsslFileCount
        '
        Me.tsslFileCount.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.tsslFileCount.Name = "tsslFileCount"
        Me.tsslFileCount.Size = New System.Drawing.Size(45, 17)
        Me.tsslFileCount.Text = "Files: 0"
        '
        'ctxmnuBatchMaskThumbnail
        '
        Me.ctxmnuBatchMaskThumbnail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem})
        Me.ctxmnuBatchMaskThumbnail.Name = "ctxmnuBatchMaskThumbnail"
        Me.ctxmnuBatchMaskThumbnail.Size = New System.Drawing.Size(112, 26)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'frmBatchProcessing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1016, 769)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "frmBatchProcessing"
        Me.Text = "Batch Processing"
        Me.ctxmnuAnalysisListview.ResumeLayout(False)
        Me.ctxmnuAnalysisCompensate.ResumeLayout(False)
        Me.ctxmnuAnalysisMask.ResumeLayout(False)
        Me.ctxmnuPhysicalDimensions.ResumeLayout(False)
        Me.tabpageAnalyze.ResumeLayout(False)
        Me.tabpageAnalyze.PerformLayout()
        Me.grpAnalysisOptions.ResumeLayout(False)
        Me.grpAnalysisOptions.PerformLayout()
        Me.grpOutputOptions.ResumeLayout(False)
        Me.grpOutputOptions.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabpageMask2.ResumeLayout(False)
        Me.tabpageMask2.PerformLayout()
        CType(Me.picMaskDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMaskDestinationOptions.ResumeLayout(False)
        Me.grpMaskDestinationOptions.PerformLayout()
        Me.grpMaskNamingOptions.ResumeLayout(False)
        Me.grpMaskNamingOptions.PerformLayout()
        Me.tabpageRotate.ResumeLayout(False)
        Me.tabpageRotate.PerformLayout()
        CType(Me.nudAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxmnuPredefinedAngle.ResumeLayout(False)
        Me.grpRotateDestinationOptions.ResumeLayout(False)
        Me.grpRotateDestinationOptions.PerformLayout()
        Me.grpRotateNamingOptions.ResumeLayout(False)
        Me.grpRotateNamingOptions.PerformLayout()
        Me.tabpageCrop.ResumeLayout(False)
        Me.tabpageCrop.PerformLayout()
        Me.grpCropDestinationOptions.ResumeLayout(False)
        Me.grpCropDestinationOptions.PerformLayout()
        Me.grpCropNamingOptions.ResumeLayout(False)
        Me.grpCropNamingOptions.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ctxmnuBatchMaskThumbnail.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
