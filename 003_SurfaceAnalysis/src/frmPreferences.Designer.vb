<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreferences))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grpUnits = New System.Windows.Forms.GroupBox
        Me.cmbXYUnit = New System.Windows.Forms.ComboBox
        Me.cmbZUnit = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpOutput = New System.Windows.Forms.GroupBox
        Me.grpFixedZScale = New System.Windows.Forms.GroupBox
        Me.grpChord = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudChordMaximum = New System.Windows.Forms.NumericUpDown
        Me.nudChordMinimum = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkFixedChordZScale = New System.Windows.Forms.CheckBox
        Me.grpCommonZScale = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.nudSurfaceMaximum = New System.Windows.Forms.NumericUpDown
        Me.nudSurfaceMinimum = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkFixedSurfaceZScale = New System.Windows.Forms.CheckBox
        Me.btnShiftGraphDown = New System.Windows.Forms.Button
        Me.btnShiftGraphUp = New System.Windows.Forms.Button
        Me.chklstGraphs = New System.Windows.Forms.CheckedListBox
        Me.lblGraphs = New System.Windows.Forms.Label
        Me.grpGraphSize = New System.Windows.Forms.GroupBox
        Me.chkOverrideConfigurationFileSetting = New System.Windows.Forms.CheckBox
        Me.lblGraphHeight = New System.Windows.Forms.Label
        Me.nudGraphHeight = New System.Windows.Forms.NumericUpDown
        Me.lblGraphWidth = New System.Windows.Forms.Label
        Me.nudGraphWidth = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtVerticalGaugeDisplay = New System.Windows.Forms.RadioButton
        Me.rbtHorizontalGaugeDisplay = New System.Windows.Forms.RadioButton
        Me.chkUseLatest3DView = New System.Windows.Forms.CheckBox
        Me.btnBrowseForConfigurationFile = New System.Windows.Forms.Button
        Me.lblConfigurationFile = New System.Windows.Forms.Label
        Me.txtConfigurationFile = New System.Windows.Forms.TextBox
        Me.grpAnalysis = New System.Windows.Forms.GroupBox
        Me.chkSmoothOnlyMP10Displacement = New System.Windows.Forms.CheckBox
        Me.chkAnalyzeOnOpen = New System.Windows.Forms.CheckBox
        Me.chkSmoothPhaseOnOpen = New System.Windows.Forms.CheckBox
        Me.chkSmoothDisplacement = New System.Windows.Forms.CheckBox
        Me.chkGratingCompensation = New System.Windows.Forms.CheckBox
        Me.grpPhysicalSize = New System.Windows.Forms.GroupBox
        Me.lblHeight = New System.Windows.Forms.Label
        Me.lblWidth = New System.Windows.Forms.Label
        Me.nudInitialHeight = New System.Windows.Forms.NumericUpDown
        Me.nudInitialWidth = New System.Windows.Forms.NumericUpDown
        Me.chkInitialPhysicalSize = New System.Windows.Forms.CheckBox
        Me.btnShiftGaugeDown = New System.Windows.Forms.Button
        Me.btnShiftGaugeUp = New System.Windows.Forms.Button
        Me.chklstGauges = New System.Windows.Forms.CheckedListBox
        Me.lblGauges = New System.Windows.Forms.Label
        Me.lblRotation = New System.Windows.Forms.Label
        Me.cmbRotation = New System.Windows.Forms.ComboBox
        Me.chkNormalizeChords = New System.Windows.Forms.CheckBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chkConfirmProgramExit = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpUnits.SuspendLayout()
        Me.grpOutput.SuspendLayout()
        Me.grpFixedZScale.SuspendLayout()
        Me.grpChord.SuspendLayout()
        CType(Me.nudChordMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChordMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCommonZScale.SuspendLayout()
        CType(Me.nudSurfaceMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSurfaceMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGraphSize.SuspendLayout()
        CType(Me.nudGraphHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGraphWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpAnalysis.SuspendLayout()
        Me.grpPhysicalSize.SuspendLayout()
        CType(Me.nudInitialHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInitialWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(385, 609)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'grpUnits
        '
        Me.grpUnits.CausesValidation = False
        Me.grpUnits.Controls.Add(Me.cmbXYUnit)
        Me.grpUnits.Controls.Add(Me.cmbZUnit)
        Me.grpUnits.Controls.Add(Me.Label2)
        Me.grpUnits.Controls.Add(Me.Label1)
        Me.grpUnits.Location = New System.Drawing.Point(27, 21)
        Me.grpUnits.Name = "grpUnits"
        Me.grpUnits.Size = New System.Drawing.Size(192, 64)
        Me.grpUnits.TabIndex = 12
        Me.grpUnits.TabStop = False
        Me.grpUnits.Text = "Units"
        '
        'cmbXYUnit
        '
        Me.cmbXYUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbXYUnit.Location = New System.Drawing.Point(20, 29)
        Me.cmbXYUnit.Name = "cmbXYUnit"
        Me.cmbXYUnit.Size = New System.Drawing.Size(67, 21)
        Me.cmbXYUnit.TabIndex = 5
        '
        'cmbZUnit
        '
        Me.cmbZUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZUnit.Location = New System.Drawing.Point(109, 29)
        Me.cmbZUnit.Name = "cmbZUnit"
        Me.cmbZUnit.Size = New System.Drawing.Size(67, 21)
        Me.cmbZUnit.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "XY"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(131, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Z"
        '
        'grpOutput
        '
        Me.grpOutput.Controls.Add(Me.grpFixedZScale)
        Me.grpOutput.Controls.Add(Me.btnShiftGraphDown)
        Me.grpOutput.Controls.Add(Me.btnShiftGraphUp)
        Me.grpOutput.Controls.Add(Me.chklstGraphs)
        Me.grpOutput.Controls.Add(Me.lblGraphs)
        Me.grpOutput.Controls.Add(Me.grpGraphSize)
        Me.grpOutput.Controls.Add(Me.GroupBox1)
        Me.grpOutput.Controls.Add(Me.chkUseLatest3DView)
        Me.grpOutput.Controls.Add(Me.btnBrowseForConfigurationFile)
        Me.grpOutput.Controls.Add(Me.lblConfigurationFile)
        Me.grpOutput.Controls.Add(Me.txtConfigurationFile)
        Me.grpOutput.Location = New System.Drawing.Point(279, 9)
        Me.grpOutput.Name = "grpOutput"
        Me.grpOutput.Size = New System.Drawing.Size(250, 581)
        Me.grpOutput.TabIndex = 11
        Me.grpOutput.TabStop = False
        Me.grpOutput.Text = "Window Output"
        '
        'grpFixedZScale
        '
        Me.grpFixedZScale.Controls.Add(Me.grpChord)
        Me.grpFixedZScale.Controls.Add(Me.grpCommonZScale)
        Me.grpFixedZScale.Location = New System.Drawing.Point(10, 388)
        Me.grpFixedZScale.Name = "grpFixedZScale"
        Me.grpFixedZScale.Size = New System.Drawing.Size(231, 171)
        Me.grpFixedZScale.TabIndex = 72
        Me.grpFixedZScale.TabStop = False
        Me.grpFixedZScale.Text = "Fixed Z-Scale"
        '
        'grpChord
        '
        Me.grpChord.Controls.Add(Me.Label3)
        Me.grpChord.Controls.Add(Me.nudChordMaximum)
        Me.grpChord.Controls.Add(Me.nudChordMinimum)
        Me.grpChord.Controls.Add(Me.Label4)
        Me.grpChord.Controls.Add(Me.chkFixedChordZScale)
        Me.grpChord.Location = New System.Drawing.Point(124, 19)
        Me.grpChord.Name = "grpChord"
        Me.grpChord.Size = New System.Drawing.Size(91, 141)
        Me.grpChord.TabIndex = 71
        Me.grpChord.TabStop = False
        Me.grpChord.Text = "Chord"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(19, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(47, 14)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Minimum"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudChordMaximum
        '
        Me.nudChordMaximum.Enabled = False
        Me.nudChordMaximum.Location = New System.Drawing.Point(13, 57)
        Me.nudChordMaximum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudChordMaximum.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudChordMaximum.Name = "nudChordMaximum"
        Me.nudChordMaximum.Size = New System.Drawing.Size(64, 20)
        Me.nudChordMaximum.TabIndex = 52
        '
        'nudChordMinimum
        '
        Me.nudChordMinimum.Enabled = False
        Me.nudChordMinimum.Location = New System.Drawing.Point(13, 102)
        Me.nudChordMinimum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudChordMinimum.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudChordMinimum.Name = "nudChordMinimum"
        Me.nudChordMinimum.Size = New System.Drawing.Size(64, 20)
        Me.nudChordMinimum.TabIndex = 54
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Maximum"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFixedChordZScale
        '
        Me.chkFixedChordZScale.AutoSize = True
        Me.chkFixedChordZScale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFixedChordZScale.Location = New System.Drawing.Point(13, 19)
        Me.chkFixedChordZScale.Name = "chkFixedChordZScale"
        Me.chkFixedChordZScale.Size = New System.Drawing.Size(64, 18)
        Me.chkFixedChordZScale.TabIndex = 50
        Me.chkFixedChordZScale.Text = "Enabled"
        '
        'grpCommonZScale
        '
        Me.grpCommonZScale.Controls.Add(Me.Label9)
        Me.grpCommonZScale.Controls.Add(Me.nudSurfaceMaximum)
        Me.grpCommonZScale.Controls.Add(Me.nudSurfaceMinimum)
        Me.grpCommonZScale.Controls.Add(Me.Label11)
        Me.grpCommonZScale.Controls.Add(Me.chkFixedSurfaceZScale)
        Me.grpCommonZScale.Location = New System.Drawing.Point(16, 18)
        Me.grpCommonZScale.Name = "grpCommonZScale"
        Me.grpCommonZScale.Size = New System.Drawing.Size(91, 142)
        Me.grpCommonZScale.TabIndex = 70
        Me.grpCommonZScale.TabStop = False
        Me.grpCommonZScale.Text = "Surface"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(19, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(47, 14)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Minimum"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSurfaceMaximum
        '
        Me.nudSurfaceMaximum.Enabled = False
        Me.nudSurfaceMaximum.Location = New System.Drawing.Point(13, 58)
        Me.nudSurfaceMaximum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudSurfaceMaximum.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudSurfaceMaximum.Name = "nudSurfaceMaximum"
        Me.nudSurfaceMaximum.Size = New System.Drawing.Size(64, 20)
        Me.nudSurfaceMaximum.TabIndex = 52
        '
        'nudSurfaceMinimum
        '
        Me.nudSurfaceMinimum.Enabled = False
        Me.nudSurfaceMinimum.Location = New System.Drawing.Point(13, 103)
        Me.nudSurfaceMinimum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudSurfaceMinimum.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudSurfaceMinimum.Name = "nudSurfaceMinimum"
        Me.nudSurfaceMinimum.Size = New System.Drawing.Size(64, 20)
        Me.nudSurfaceMinimum.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(17, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(51, 14)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Maximum"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFixedSurfaceZScale
        '
        Me.chkFixedSurfaceZScale.AutoSize = True
        Me.chkFixedSurfaceZScale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFixedSurfaceZScale.Location = New System.Drawing.Point(13, 20)
        Me.chkFixedSurfaceZScale.Name = "chkFixedSurfaceZScale"
        Me.chkFixedSurfaceZScale.Size = New System.Drawing.Size(64, 18)
        Me.chkFixedSurfaceZScale.TabIndex = 50
        Me.chkFixedSurfaceZScale.Text = "Enabled"
        '
        'btnShiftGraphDown
        '
        Me.btnShiftGraphDown.Image = My.Resources.Resources.Down_Arrow_2
        Me.btnShiftGraphDown.Location = New System.Drawing.Point(198, 70)
        Me.btnShiftGraphDown.Name = "btnShiftGraphDown"
        Me.btnShiftGraphDown.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGraphDown.TabIndex = 30
        Me.btnShiftGraphDown.UseVisualStyleBackColor = True
        '
        'btnShiftGraphUp
        '
        Me.btnShiftGraphUp.BackgroundImage = My.Resources.Resources.Up_Arrow2
        Me.btnShiftGraphUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShiftGraphUp.Location = New System.Drawing.Point(198, 37)
        Me.btnShiftGraphUp.Name = "btnShiftGraphUp"
        Me.btnShiftGraphUp.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGraphUp.TabIndex = 29
        Me.btnShiftGraphUp.UseVisualStyleBackColor = True
        '
        'chklstGraphs
        '
        Me.chklstGraphs.FormattingEnabled = True
        Me.chklstGraphs.Location = New System.Drawing.Point(22, 37)
        Me.chklstGraphs.Name = "chklstGraphs"
        Me.chklstGraphs.Size = New System.Drawing.Size(174, 124)
        Me.chklstGraphs.TabIndex = 28
        '
        'lblGraphs
        '
        Me.lblGraphs.AutoSize = True
        Me.lblGraphs.Location = New System.Drawing.Point(22, 21)
        Me.lblGraphs.Name = "lblGraphs"
        Me.lblGraphs.Size = New System.Drawing.Size(41, 13)
        Me.lblGraphs.TabIndex = 27
        Me.lblGraphs.Text = "Graphs"
        '
        'grpGraphSize
        '
        Me.grpGraphSize.Controls.Add(Me.chkOverrideConfigurationFileSetting)
        Me.grpGraphSize.Controls.Add(Me.lblGraphHeight)
        Me.grpGraphSize.Controls.Add(Me.nudGraphHeight)
        Me.grpGraphSize.Controls.Add(Me.lblGraphWidth)
        Me.grpGraphSize.Controls.Add(Me.nudGraphWidth)
        Me.grpGraphSize.Location = New System.Drawing.Point(27, 209)
        Me.grpGraphSize.Name = "grpGraphSize"
        Me.grpGraphSize.Size = New System.Drawing.Size(197, 92)
        Me.grpGraphSize.TabIndex = 25
        Me.grpGraphSize.TabStop = False
        Me.grpGraphSize.Text = "Graph Size"
        '
        'chkOverrideConfigurationFileSetting
        '
        Me.chkOverrideConfigurationFileSetting.AutoSize = True
        Me.chkOverrideConfigurationFileSetting.Checked = True
        Me.chkOverrideConfigurationFileSetting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverrideConfigurationFileSetting.Enabled = False
        Me.chkOverrideConfigurationFileSetting.Location = New System.Drawing.Point(9, 64)
        Me.chkOverrideConfigurationFileSetting.Name = "chkOverrideConfigurationFileSetting"
        Me.chkOverrideConfigurationFileSetting.Size = New System.Drawing.Size(186, 17)
        Me.chkOverrideConfigurationFileSetting.TabIndex = 29
        Me.chkOverrideConfigurationFileSetting.Text = "Override Configuration File Setting"
        '
        'lblGraphHeight
        '
        Me.lblGraphHeight.AutoSize = True
        Me.lblGraphHeight.Location = New System.Drawing.Point(119, 19)
        Me.lblGraphHeight.Name = "lblGraphHeight"
        Me.lblGraphHeight.Size = New System.Drawing.Size(38, 13)
        Me.lblGraphHeight.TabIndex = 28
        Me.lblGraphHeight.Text = "Height"
        '
        'nudGraphHeight
        '
        Me.nudGraphHeight.Location = New System.Drawing.Point(111, 35)
        Me.nudGraphHeight.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.nudGraphHeight.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudGraphHeight.Name = "nudGraphHeight"
        Me.nudGraphHeight.Size = New System.Drawing.Size(52, 20)
        Me.nudGraphHeight.TabIndex = 27
        Me.nudGraphHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGraphHeight.Value = New Decimal(New Integer() {551, 0, 0, 0})
        '
        'lblGraphWidth
        '
        Me.lblGraphWidth.AutoSize = True
        Me.lblGraphWidth.Location = New System.Drawing.Point(39, 19)
        Me.lblGraphWidth.Name = "lblGraphWidth"
        Me.lblGraphWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblGraphWidth.TabIndex = 26
        Me.lblGraphWidth.Text = "Width"
        '
        'nudGraphWidth
        '
        Me.nudGraphWidth.Location = New System.Drawing.Point(31, 35)
        Me.nudGraphWidth.Maximum = New Decimal(New Integer() {1600, 0, 0, 0})
        Me.nudGraphWidth.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudGraphWidth.Name = "nudGraphWidth"
        Me.nudGraphWidth.Size = New System.Drawing.Size(52, 20)
        Me.nudGraphWidth.TabIndex = 25
        Me.nudGraphWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGraphWidth.Value = New Decimal(New Integer() {861, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtVerticalGaugeDisplay)
        Me.GroupBox1.Controls.Add(Me.rbtHorizontalGaugeDisplay)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 307)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 47)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gauge Display"
        '
        'rbtVerticalGaugeDisplay
        '
        Me.rbtVerticalGaugeDisplay.AutoSize = True
        Me.rbtVerticalGaugeDisplay.Checked = True
        Me.rbtVerticalGaugeDisplay.Location = New System.Drawing.Point(114, 19)
        Me.rbtVerticalGaugeDisplay.Name = "rbtVerticalGaugeDisplay"
        Me.rbtVerticalGaugeDisplay.Size = New System.Drawing.Size(60, 17)
        Me.rbtVerticalGaugeDisplay.TabIndex = 22
        Me.rbtVerticalGaugeDisplay.TabStop = True
        Me.rbtVerticalGaugeDisplay.Text = "Vertical"
        Me.rbtVerticalGaugeDisplay.UseVisualStyleBackColor = True
        '
        'rbtHorizontalGaugeDisplay
        '
        Me.rbtHorizontalGaugeDisplay.AutoSize = True
        Me.rbtHorizontalGaugeDisplay.Location = New System.Drawing.Point(16, 19)
        Me.rbtHorizontalGaugeDisplay.Name = "rbtHorizontalGaugeDisplay"
        Me.rbtHorizontalGaugeDisplay.Size = New System.Drawing.Size(72, 17)
        Me.rbtHorizontalGaugeDisplay.TabIndex = 21
        Me.rbtHorizontalGaugeDisplay.Text = "Horizontal"
        Me.rbtHorizontalGaugeDisplay.UseVisualStyleBackColor = True
        '
        'chkUseLatest3DView
        '
        Me.chkUseLatest3DView.AutoSize = True
        Me.chkUseLatest3DView.Location = New System.Drawing.Point(64, 365)
        Me.chkUseLatest3DView.Name = "chkUseLatest3DView"
        Me.chkUseLatest3DView.Size = New System.Drawing.Size(120, 17)
        Me.chkUseLatest3DView.TabIndex = 12
        Me.chkUseLatest3DView.Text = "Use Latest 3D View"
        Me.chkUseLatest3DView.UseVisualStyleBackColor = True
        '
        'btnBrowseForConfigurationFile
        '
        Me.btnBrowseForConfigurationFile.Location = New System.Drawing.Point(202, 179)
        Me.btnBrowseForConfigurationFile.Name = "btnBrowseForConfigurationFile"
        Me.btnBrowseForConfigurationFile.Size = New System.Drawing.Size(27, 19)
        Me.btnBrowseForConfigurationFile.TabIndex = 8
        Me.btnBrowseForConfigurationFile.Text = "..."
        Me.btnBrowseForConfigurationFile.UseVisualStyleBackColor = True
        '
        'lblConfigurationFile
        '
        Me.lblConfigurationFile.AutoSize = True
        Me.lblConfigurationFile.Location = New System.Drawing.Point(22, 163)
        Me.lblConfigurationFile.Name = "lblConfigurationFile"
        Me.lblConfigurationFile.Size = New System.Drawing.Size(88, 13)
        Me.lblConfigurationFile.TabIndex = 7
        Me.lblConfigurationFile.Text = "Configuration File"
        '
        'txtConfigurationFile
        '
        Me.txtConfigurationFile.Location = New System.Drawing.Point(22, 179)
        Me.txtConfigurationFile.Name = "txtConfigurationFile"
        Me.txtConfigurationFile.ReadOnly = True
        Me.txtConfigurationFile.Size = New System.Drawing.Size(173, 20)
        Me.txtConfigurationFile.TabIndex = 0
        '
        'grpAnalysis
        '
        Me.grpAnalysis.Controls.Add(Me.chkSmoothOnlyMP10Displacement)
        Me.grpAnalysis.Controls.Add(Me.chkAnalyzeOnOpen)
        Me.grpAnalysis.Controls.Add(Me.chkSmoothPhaseOnOpen)
        Me.grpAnalysis.Controls.Add(Me.chkSmoothDisplacement)
        Me.grpAnalysis.Controls.Add(Me.chkGratingCompensation)
        Me.grpAnalysis.Controls.Add(Me.grpPhysicalSize)
        Me.grpAnalysis.Controls.Add(Me.btnShiftGaugeDown)
        Me.grpAnalysis.Controls.Add(Me.btnShiftGaugeUp)
        Me.grpAnalysis.Controls.Add(Me.grpUnits)
        Me.grpAnalysis.Controls.Add(Me.chklstGauges)
        Me.grpAnalysis.Controls.Add(Me.lblGauges)
        Me.grpAnalysis.Controls.Add(Me.lblRotation)
        Me.grpAnalysis.Controls.Add(Me.cmbRotation)
        Me.grpAnalysis.Controls.Add(Me.chkNormalizeChords)
        Me.grpAnalysis.Location = New System.Drawing.Point(13, 9)
        Me.grpAnalysis.Name = "grpAnalysis"
        Me.grpAnalysis.Size = New System.Drawing.Size(250, 581)
        Me.grpAnalysis.TabIndex = 10
        Me.grpAnalysis.TabStop = False
        Me.grpAnalysis.Text = "Analysis"
        '
        'chkSmoothOnlyMP10Displacement
        '
        Me.chkSmoothOnlyMP10Displacement.AutoSize = True
        Me.chkSmoothOnlyMP10Displacement.Checked = True
        Me.chkSmoothOnlyMP10Displacement.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmoothOnlyMP10Displacement.Enabled = False
        Me.chkSmoothOnlyMP10Displacement.Location = New System.Drawing.Point(78, 286)
        Me.chkSmoothOnlyMP10Displacement.Name = "chkSmoothOnlyMP10Displacement"
        Me.chkSmoothOnlyMP10Displacement.Size = New System.Drawing.Size(148, 17)
        Me.chkSmoothOnlyMP10Displacement.TabIndex = 31
        Me.chkSmoothOnlyMP10Displacement.Text = "Only MP10 Displacement "
        Me.chkSmoothOnlyMP10Displacement.UseVisualStyleBackColor = True
        '
        'chkAnalyzeOnOpen
        '
        Me.chkAnalyzeOnOpen.AutoSize = True
        Me.chkAnalyzeOnOpen.Location = New System.Drawing.Point(59, 220)
        Me.chkAnalyzeOnOpen.Name = "chkAnalyzeOnOpen"
        Me.chkAnalyzeOnOpen.Size = New System.Drawing.Size(109, 17)
        Me.chkAnalyzeOnOpen.TabIndex = 4
        Me.chkAnalyzeOnOpen.Text = "Analyze On Open"
        '
        'chkSmoothPhaseOnOpen
        '
        Me.chkSmoothPhaseOnOpen.AutoSize = True
        Me.chkSmoothPhaseOnOpen.Location = New System.Drawing.Point(59, 196)
        Me.chkSmoothPhaseOnOpen.Name = "chkSmoothPhaseOnOpen"
        Me.chkSmoothPhaseOnOpen.Size = New System.Drawing.Size(141, 17)
        Me.chkSmoothPhaseOnOpen.TabIndex = 27
        Me.chkSmoothPhaseOnOpen.Text = "Smooth Phase On Open"
        '
        'chkSmoothDisplacement
        '
        Me.chkSmoothDisplacement.AutoSize = True
        Me.chkSmoothDisplacement.Location = New System.Drawing.Point(59, 268)
        Me.chkSmoothDisplacement.Name = "chkSmoothDisplacement"
        Me.chkSmoothDisplacement.Size = New System.Drawing.Size(129, 17)
        Me.chkSmoothDisplacement.TabIndex = 30
        Me.chkSmoothDisplacement.Text = "Smooth Displacement"
        Me.chkSmoothDisplacement.UseVisualStyleBackColor = True
        '
        'chkGratingCompensation
        '
        Me.chkGratingCompensation.AutoSize = True
        Me.chkGratingCompensation.Location = New System.Drawing.Point(59, 244)
        Me.chkGratingCompensation.Name = "chkGratingCompensation"
        Me.chkGratingCompensation.Size = New System.Drawing.Size(130, 17)
        Me.chkGratingCompensation.TabIndex = 26
        Me.chkGratingCompensation.Text = "Grating Compensation"
        Me.chkGratingCompensation.UseVisualStyleBackColor = True
        '
        'grpPhysicalSize
        '
        Me.grpPhysicalSize.Controls.Add(Me.lblHeight)
        Me.grpPhysicalSize.Controls.Add(Me.lblWidth)
        Me.grpPhysicalSize.Controls.Add(Me.nudInitialHeight)
        Me.grpPhysicalSize.Controls.Add(Me.nudInitialWidth)
        Me.grpPhysicalSize.Controls.Add(Me.chkInitialPhysicalSize)
        Me.grpPhysicalSize.Enabled = False
        Me.grpPhysicalSize.Location = New System.Drawing.Point(26, 94)
        Me.grpPhysicalSize.Name = "grpPhysicalSize"
        Me.grpPhysicalSize.Size = New System.Drawing.Size(195, 88)
        Me.grpPhysicalSize.TabIndex = 14
        Me.grpPhysicalSize.TabStop = False
        Me.grpPhysicalSize.Text = "Physical Size"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(130, 42)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(38, 13)
        Me.lblHeight.TabIndex = 13
        Me.lblHeight.Text = "Height"
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(31, 42)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(35, 13)
        Me.lblWidth.TabIndex = 12
        Me.lblWidth.Text = "Width"
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudInitialHeight
        '
        Me.nudInitialHeight.Location = New System.Drawing.Point(112, 60)
        Me.nudInitialHeight.Maximum = New Decimal(New Integer() {2500, 0, 0, 0})
        Me.nudInitialHeight.Name = "nudInitialHeight"
        Me.nudInitialHeight.Size = New System.Drawing.Size(72, 20)
        Me.nudInitialHeight.TabIndex = 11
        '
        'nudInitialWidth
        '
        Me.nudInitialWidth.Location = New System.Drawing.Point(13, 60)
        Me.nudInitialWidth.Maximum = New Decimal(New Integer() {2500, 0, 0, 0})
        Me.nudInitialWidth.Name = "nudInitialWidth"
        Me.nudInitialWidth.Size = New System.Drawing.Size(72, 20)
        Me.nudInitialWidth.TabIndex = 10
        '
        'chkInitialPhysicalSize
        '
        Me.chkInitialPhysicalSize.AutoSize = True
        Me.chkInitialPhysicalSize.Location = New System.Drawing.Point(11, 17)
        Me.chkInitialPhysicalSize.Name = "chkInitialPhysicalSize"
        Me.chkInitialPhysicalSize.Size = New System.Drawing.Size(149, 17)
        Me.chkInitialPhysicalSize.TabIndex = 28
        Me.chkInitialPhysicalSize.Text = "Assign Initial Physical Size"
        '
        'btnShiftGaugeDown
        '
        Me.btnShiftGaugeDown.Image = My.Resources.Resources.Down_Arrow_2
        Me.btnShiftGaugeDown.Location = New System.Drawing.Point(202, 421)
        Me.btnShiftGaugeDown.Name = "btnShiftGaugeDown"
        Me.btnShiftGaugeDown.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGaugeDown.TabIndex = 20
        Me.btnShiftGaugeDown.UseVisualStyleBackColor = True
        '
        'btnShiftGaugeUp
        '
        Me.btnShiftGaugeUp.BackgroundImage = My.Resources.Resources.Up_Arrow2
        Me.btnShiftGaugeUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShiftGaugeUp.Location = New System.Drawing.Point(202, 388)
        Me.btnShiftGaugeUp.Name = "btnShiftGaugeUp"
        Me.btnShiftGaugeUp.Size = New System.Drawing.Size(22, 27)
        Me.btnShiftGaugeUp.TabIndex = 19
        Me.btnShiftGaugeUp.UseVisualStyleBackColor = True
        '
        'chklstGauges
        '
        Me.chklstGauges.ColumnWidth = 2
        Me.chklstGauges.FormattingEnabled = True
        Me.chklstGauges.Location = New System.Drawing.Point(26, 388)
        Me.chklstGauges.Name = "chklstGauges"
        Me.chklstGauges.Size = New System.Drawing.Size(174, 169)
        Me.chklstGauges.TabIndex = 18
        '
        'lblGauges
        '
        Me.lblGauges.AutoSize = True
        Me.lblGauges.Location = New System.Drawing.Point(26, 372)
        Me.lblGauges.Name = "lblGauges"
        Me.lblGauges.Size = New System.Drawing.Size(44, 13)
        Me.lblGauges.TabIndex = 16
        Me.lblGauges.Text = "Gauges"
        '
        'lblRotation
        '
        Me.lblRotation.AutoSize = True
        Me.lblRotation.Location = New System.Drawing.Point(21, 342)
        Me.lblRotation.Name = "lblRotation"
        Me.lblRotation.Size = New System.Drawing.Size(84, 13)
        Me.lblRotation.TabIndex = 15
        Me.lblRotation.Text = "Default Rotation"
        '
        'cmbRotation
        '
        Me.cmbRotation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRotation.Location = New System.Drawing.Point(106, 339)
        Me.cmbRotation.Name = "cmbRotation"
        Me.cmbRotation.Size = New System.Drawing.Size(104, 21)
        Me.cmbRotation.TabIndex = 14
        '
        'chkNormalizeChords
        '
        Me.chkNormalizeChords.AutoSize = True
        Me.chkNormalizeChords.Location = New System.Drawing.Point(59, 309)
        Me.chkNormalizeChords.Name = "chkNormalizeChords"
        Me.chkNormalizeChords.Size = New System.Drawing.Size(108, 17)
        Me.chkNormalizeChords.TabIndex = 13
        Me.chkNormalizeChords.Text = "Normalize Chords"
        Me.chkNormalizeChords.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(117, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'chkConfirmProgramExit
        '
        Me.chkConfirmProgramExit.AutoSize = True
        Me.chkConfirmProgramExit.Location = New System.Drawing.Point(206, 596)
        Me.chkConfirmProgramExit.Name = "chkConfirmProgramExit"
        Me.chkConfirmProgramExit.Size = New System.Drawing.Size(123, 17)
        Me.chkConfirmProgramExit.TabIndex = 28
        Me.chkConfirmProgramExit.Text = "Confirm Program Exit"
        Me.chkConfirmProgramExit.Visible = False
        '
        'frmPreferences
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(543, 650)
        Me.Controls.Add(Me.grpAnalysis)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpOutput)
        Me.Controls.Add(Me.chkConfirmProgramExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPreferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpUnits.ResumeLayout(False)
        Me.grpUnits.PerformLayout()
        Me.grpOutput.ResumeLayout(False)
        Me.grpOutput.PerformLayout()
        Me.grpFixedZScale.ResumeLayout(False)
        Me.grpChord.ResumeLayout(False)
        Me.grpChord.PerformLayout()
        CType(Me.nudChordMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChordMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCommonZScale.ResumeLayout(False)
        Me.grpCommonZScale.PerformLayout()
        CType(Me.nudSurfaceMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSurfaceMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGraphSize.ResumeLayout(False)
        Me.grpGraphSize.PerformLayout()
        CType(Me.nudGraphHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGraphWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpAnalysis.ResumeLayout(False)
        Me.grpAnalysis.PerformLayout()
        Me.grpPhysicalSize.ResumeLayout(False)
        Me.grpPhysicalSize.PerformLayout()
        CType(Me.nudInitialHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInitialWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpUnits As System.Windows.Forms.GroupBox
    Friend WithEvents cmbXYUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpOutput As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseForConfigurationFile As System.Windows.Forms.Button
    Friend WithEvents lblConfigurationFile As System.Windows.Forms.Label
    Friend WithEvents txtConfigurationFile As System.Windows.Forms.TextBox
    Friend WithEvents grpAnalysis As System.Windows.Forms.GroupBox
    Friend WithEvents chkAnalyzeOnOpen As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkUseLatest3DView As System.Windows.Forms.CheckBox
    Friend WithEvents chkNormalizeChords As System.Windows.Forms.CheckBox
    Friend WithEvents lblRotation As System.Windows.Forms.Label
    Friend WithEvents cmbRotation As System.Windows.Forms.ComboBox
    Friend WithEvents lblGauges As System.Windows.Forms.Label
    Friend WithEvents chklstGauges As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnShiftGaugeDown As System.Windows.Forms.Button
    Friend WithEvents btnShiftGaugeUp As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtVerticalGaugeDisplay As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHorizontalGaugeDisplay As System.Windows.Forms.RadioButton
    Friend WithEvents grpGraphSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblGraphWidth As System.Windows.Forms.Label
    Friend WithEvents nudGraphWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGraphHeight As System.Windows.Forms.Label
    Friend WithEvents nudGraphHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnShiftGraphDown As System.Windows.Forms.Button
    Friend WithEvents btnShiftGraphUp As System.Windows.Forms.Button
    Friend WithEvents chklstGraphs As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblGraphs As System.Windows.Forms.Label
    Friend WithEvents chkGratingCompensation As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmoothPhaseOnOpen As System.Windows.Forms.CheckBox
    Friend WithEvents grpPhysicalSize As System.Windows.Forms.GroupBox
    Friend WithEvents chkInitialPhysicalSize As System.Windows.Forms.CheckBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents nudInitialHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudInitialWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkConfirmProgramExit As System.Windows.Forms.CheckBox
    Friend WithEvents grpCommonZScale As System.Windows.Forms.GroupBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nudSurfaceMaximum As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSurfaceMinimum As System.Windows.Forms.NumericUpDown
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkFixedSurfaceZScale As System.Windows.Forms.CheckBox
    Friend WithEvents grpChord As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudChordMaximum As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChordMinimum As System.Windows.Forms.NumericUpDown
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkFixedChordZScale As System.Windows.Forms.CheckBox
    Friend WithEvents grpFixedZScale As System.Windows.Forms.GroupBox
    Friend WithEvents chkOverrideConfigurationFileSetting As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmoothDisplacement As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmoothOnlyMP10Displacement As System.Windows.Forms.CheckBox

End Class
