Partial Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThermalProfiler))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslOutputPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslControlCriteria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslThermalSource = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslTimePerStep = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslErrorBand = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslGreenLED = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslYellowLED = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartStopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseResumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoScrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimePerStepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorBandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CameraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssView = New System.Windows.Forms.ToolStripSeparator()
        Me.SplitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThermocoupleMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.lstTable = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colProfileStep = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colElapsedTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colInstructionFlag = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colProfileSetpoint = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslOutputPath, Me.tsslControlCriteria, Me.tsslStatus, Me.tsslThermalSource, Me.tsslTimePerStep, Me.tsslErrorBand, Me.tsslGreenLED, Me.tsslYellowLED})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 819)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1401, 25)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslOutputPath
        '
        Me.tsslOutputPath.AutoSize = False
        Me.tsslOutputPath.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslOutputPath.Name = "tsslOutputPath"
        Me.tsslOutputPath.Size = New System.Drawing.Size(900, 20)
        Me.tsslOutputPath.Text = "OutputPath"
        Me.tsslOutputPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslOutputPath.ToolTipText = "Output Path"
        '
        'tsslControlCriteria
        '
        Me.tsslControlCriteria.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslControlCriteria.Name = "tsslControlCriteria"
        Me.tsslControlCriteria.Size = New System.Drawing.Size(27, 20)
        Me.tsslControlCriteria.Text = "T/T"
        '
        'tsslStatus
        '
        Me.tsslStatus.Name = "tsslStatus"
        Me.tsslStatus.Size = New System.Drawing.Size(0, 20)
        '
        'tsslThermalSource
        '
        Me.tsslThermalSource.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslThermalSource.Name = "tsslThermalSource"
        Me.tsslThermalSource.Size = New System.Drawing.Size(29, 20)
        Me.tsslThermalSource.Text = "R/C"
        '
        'tsslTimePerStep
        '
        Me.tsslTimePerStep.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslTimePerStep.Name = "tsslTimePerStep"
        Me.tsslTimePerStep.Size = New System.Drawing.Size(117, 20)
        Me.tsslTimePerStep.Text = "Time Per Step: 1 (sec)"
        '
        'tsslErrorBand
        '
        Me.tsslErrorBand.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslErrorBand.Name = "tsslErrorBand"
        Me.tsslErrorBand.Size = New System.Drawing.Size(90, 20)
        Me.tsslErrorBand.Text = "Error Band: 0 °C"
        '
        'tsslGreenLED
        '
        Me.tsslGreenLED.Name = "tsslGreenLED"
        Me.tsslGreenLED.Size = New System.Drawing.Size(25, 20)
        Me.tsslGreenLED.Text = "LED"
        '
        'tsslYellowLED
        '
        Me.tsslYellowLED.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsslYellowLED.Name = "tsslYellowLED"
        Me.tsslYellowLED.Size = New System.Drawing.Size(29, 20)
        Me.tsslYellowLED.Text = "LED"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenProfileToolStripMenuItem, Me.StartStopToolStripMenuItem, Me.PauseResumeToolStripMenuItem, Me.AutoScrollToolStripMenuItem, Me.ShowLegendToolStripMenuItem, Me.TimePerStepToolStripMenuItem, Me.ErrorBandToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SummaryToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(164, 224)
        '
        'OpenProfileToolStripMenuItem
        '
        Me.OpenProfileToolStripMenuItem.Name = "OpenProfileToolStripMenuItem"
        Me.OpenProfileToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenProfileToolStripMenuItem.Text = "Open Profile..."
        '
        'StartStopToolStripMenuItem
        '
        Me.StartStopToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartStopToolStripMenuItem.Name = "StartStopToolStripMenuItem"
        Me.StartStopToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.StartStopToolStripMenuItem.Text = "StartStop"
        '
        'PauseResumeToolStripMenuItem
        '
        Me.PauseResumeToolStripMenuItem.Name = "PauseResumeToolStripMenuItem"
        Me.PauseResumeToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PauseResumeToolStripMenuItem.Text = "PauseResume"
        '
        'AutoScrollToolStripMenuItem
        '
        Me.AutoScrollToolStripMenuItem.Checked = True
        Me.AutoScrollToolStripMenuItem.CheckOnClick = True
        Me.AutoScrollToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoScrollToolStripMenuItem.Name = "AutoScrollToolStripMenuItem"
        Me.AutoScrollToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AutoScrollToolStripMenuItem.Text = "Auto Scroll"
        '
        'ShowLegendToolStripMenuItem
        '
        Me.ShowLegendToolStripMenuItem.Checked = True
        Me.ShowLegendToolStripMenuItem.CheckOnClick = True
        Me.ShowLegendToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowLegendToolStripMenuItem.Name = "ShowLegendToolStripMenuItem"
        Me.ShowLegendToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ShowLegendToolStripMenuItem.Text = "Show Legend"
        '
        'TimePerStepToolStripMenuItem
        '
        Me.TimePerStepToolStripMenuItem.Name = "TimePerStepToolStripMenuItem"
        Me.TimePerStepToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.TimePerStepToolStripMenuItem.Text = "Time Per Step..."
        '
        'ErrorBandToolStripMenuItem
        '
        Me.ErrorBandToolStripMenuItem.Name = "ErrorBandToolStripMenuItem"
        Me.ErrorBandToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ErrorBandToolStripMenuItem.Text = "Error Band..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SummaryToolStripMenuItem
        '
        Me.SummaryToolStripMenuItem.Name = "SummaryToolStripMenuItem"
        Me.SummaryToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SummaryToolStripMenuItem.Text = "Summary..."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1401, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GraphToolStripMenuItem, Me.TableToolStripMenuItem, Me.ResultsToolStripMenuItem, Me.CameraToolStripMenuItem, Me.tssView, Me.SplitToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        Me.ViewToolStripMenuItem.Visible = False
        '
        'GraphToolStripMenuItem
        '
        Me.GraphToolStripMenuItem.Name = "GraphToolStripMenuItem"
        Me.GraphToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.GraphToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.GraphToolStripMenuItem.Text = "Graph"
        '
        'TableToolStripMenuItem
        '
        Me.TableToolStripMenuItem.Name = "TableToolStripMenuItem"
        Me.TableToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.TableToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TableToolStripMenuItem.Text = "Table"
        '
        'ResultsToolStripMenuItem
        '
        Me.ResultsToolStripMenuItem.Name = "ResultsToolStripMenuItem"
        Me.ResultsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.ResultsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ResultsToolStripMenuItem.Text = "Results"
        '
        'CameraToolStripMenuItem
        '
        Me.CameraToolStripMenuItem.Name = "CameraToolStripMenuItem"
        Me.CameraToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.CameraToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CameraToolStripMenuItem.Text = "Camera"
        '
        'tssView
        '
        Me.tssView.Name = "tssView"
        Me.tssView.Size = New System.Drawing.Size(172, 6)
        '
        'SplitToolStripMenuItem
        '
        Me.SplitToolStripMenuItem.Name = "SplitToolStripMenuItem"
        Me.SplitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.SplitToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SplitToolStripMenuItem.Text = "Split Screen"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThermocoupleMonitorToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ThermocoupleMonitorToolStripMenuItem
        '
        Me.ThermocoupleMonitorToolStripMenuItem.Name = "ThermocoupleMonitorToolStripMenuItem"
        Me.ThermocoupleMonitorToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ThermocoupleMonitorToolStripMenuItem.Text = "Thermocouple Monitor"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManualToolStripMenuItem
        '
        Me.UserManualToolStripMenuItem.Name = "UserManualToolStripMenuItem"
        Me.UserManualToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.UserManualToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.UserManualToolStripMenuItem.Text = "User Manual"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lstTable, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ZedGraphControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1401, 795)
        Me.TableLayoutPanel1.TabIndex = 43
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 400)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 392)
        Me.TabControl1.TabIndex = 5
        '
        'lstTable
        '
        Me.lstTable.AutoArrange = False
        Me.lstTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.colProfileStep, Me.colElapsedTime, Me.colInstructionFlag, Me.colProfileSetpoint})
        Me.lstTable.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTable.FullRowSelect = True
        Me.lstTable.GridLines = True
        Me.lstTable.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstTable.HideSelection = False
        Me.lstTable.Location = New System.Drawing.Point(703, 3)
        Me.lstTable.MultiSelect = False
        Me.lstTable.Name = "lstTable"
        Me.lstTable.Size = New System.Drawing.Size(695, 391)
        Me.lstTable.TabIndex = 1
        Me.lstTable.UseCompatibleStateImageBehavior = False
        Me.lstTable.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'colProfileStep
        '
        Me.colProfileStep.Text = "Step"
        Me.colProfileStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colProfileStep.Width = 50
        '
        'colElapsedTime
        '
        Me.colElapsedTime.Text = "Time"
        Me.colElapsedTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colElapsedTime.Width = 55
        '
        'colInstructionFlag
        '
        Me.colInstructionFlag.Text = "Instruction"
        Me.colInstructionFlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInstructionFlag.Width = 115
        '
        'colProfileSetpoint
        '
        Me.colProfileSetpoint.Text = "Setpoint"
        Me.colProfileSetpoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colProfileSetpoint.Width = 55
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ZedGraphControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZedGraphControl1.Location = New System.Drawing.Point(3, 3)
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.ScrollGrace = 0.0R
        Me.ZedGraphControl1.ScrollMaxX = 0.0R
        Me.ZedGraphControl1.ScrollMaxY = 0.0R
        Me.ZedGraphControl1.ScrollMaxY2 = 0.0R
        Me.ZedGraphControl1.ScrollMinX = 0.0R
        Me.ZedGraphControl1.ScrollMinY = 0.0R
        Me.ZedGraphControl1.ScrollMinY2 = 0.0R
        Me.ZedGraphControl1.Size = New System.Drawing.Size(694, 391)
        Me.ZedGraphControl1.TabIndex = 2
        '
        'frmThermalProfiler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1401, 844)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmThermalProfiler"
        Me.Text = "Thermal Profiler"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartStopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseResumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
