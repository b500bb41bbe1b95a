<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImage))
        Me.ssInfo = New System.Windows.Forms.StatusStrip
        Me.tsslImageSize = New System.Windows.Forms.ToolStripDropDownButton
        Me.AssignSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.MillimetersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PixelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsslZoom = New System.Windows.Forms.ToolStripStatusLabel
        Me.wvrDisplay = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.myContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AnalyzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnalyzeRelativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SmoothToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowPhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Rotate180ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Rotate90CWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Rotate90CCWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RotateArbitraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompensationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.myMenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DuplicateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ssInfo.SuspendLayout()
        Me.myContextMenuStrip.SuspendLayout()
        Me.myMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssInfo
        '
        Me.ssInfo.BackColor = System.Drawing.SystemColors.Control
        Me.ssInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslImageSize, Me.tsslZoom})
        Me.ssInfo.Location = New System.Drawing.Point(0, 235)
        Me.ssInfo.Name = "ssInfo"
        Me.ssInfo.ShowItemToolTips = True
        Me.ssInfo.Size = New System.Drawing.Size(304, 22)
        Me.ssInfo.TabIndex = 0
        Me.ssInfo.Text = "StatusStrip1"
        '
        'tsslImageSize
        '
        Me.tsslImageSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsslImageSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignSizeToolStripMenuItem, Me.ToolStripMenuItem1, Me.MillimetersToolStripMenuItem, Me.InchesToolStripMenuItem, Me.PixelsToolStripMenuItem})
        Me.tsslImageSize.Name = "tsslImageSize"
        Me.tsslImageSize.Size = New System.Drawing.Size(110, 20)
        Me.tsslImageSize.Text = "1392 x 1040 pixels"
        '
        'AssignSizeToolStripMenuItem
        '
        Me.AssignSizeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssignSizeToolStripMenuItem.Name = "AssignSizeToolStripMenuItem"
        Me.AssignSizeToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AssignSizeToolStripMenuItem.Text = "Assign Size..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 6)
        '
        'MillimetersToolStripMenuItem
        '
        Me.MillimetersToolStripMenuItem.Enabled = False
        Me.MillimetersToolStripMenuItem.Name = "MillimetersToolStripMenuItem"
        Me.MillimetersToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.MillimetersToolStripMenuItem.Text = "millimeters"
        '
        'InchesToolStripMenuItem
        '
        Me.InchesToolStripMenuItem.Enabled = False
        Me.InchesToolStripMenuItem.Name = "InchesToolStripMenuItem"
        Me.InchesToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.InchesToolStripMenuItem.Text = "inches"
        '
        'PixelsToolStripMenuItem
        '
        Me.PixelsToolStripMenuItem.Name = "PixelsToolStripMenuItem"
        Me.PixelsToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.PixelsToolStripMenuItem.Text = "pixels"
        '
        'tsslZoom
        '
        Me.tsslZoom.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslZoom.Name = "tsslZoom"
        Me.tsslZoom.Size = New System.Drawing.Size(46, 17)
        Me.tsslZoom.Text = "100 % "
        Me.tsslZoom.ToolTipText = "Zoom"
        '
        'wvrDisplay
        '
        Me.wvrDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.wvrDisplay.BackgroundImage = CType(resources.GetObject("wvrDisplay.BackgroundImage"), System.Drawing.Image)
        Me.wvrDisplay.Centered = True
        Me.wvrDisplay.ContextMenuStrip = Me.myContextMenuStrip
        Me.wvrDisplay.DisplayProfile = Nothing
        Me.wvrDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvrDisplay.Location = New System.Drawing.Point(0, 0)
        Me.wvrDisplay.Magnifier.BackColor = System.Drawing.Color.White
        Me.wvrDisplay.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.wvrDisplay.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.wvrDisplay.Name = "wvrDisplay"
        Me.wvrDisplay.OutputProfile = Nothing
        Me.wvrDisplay.ScrollPosition = New System.Drawing.Point(152, 117)
        Me.wvrDisplay.ScrollSize = New System.Drawing.Size(0, 0)
        Me.wvrDisplay.Selection = Nothing
        Me.wvrDisplay.Size = New System.Drawing.Size(304, 235)
        Me.wvrDisplay.TabIndex = 1
        Me.wvrDisplay.Text = "AnnotateViewer1"
        Me.wvrDisplay.UndoLevels = 99
        '
        'myContextMenuStrip
        '
        Me.myContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalyzeToolStripMenuItem, Me.AnalyzeRelativeToolStripMenuItem, Me.SmoothToolStripMenuItem, Me.RotationToolStripMenuItem, Me.AdvancedToolStripMenuItem, Me.PropertiesToolStripMenuItem})
        Me.myContextMenuStrip.Name = "myContextMenuStrip"
        Me.myContextMenuStrip.ShowCheckMargin = True
        Me.myContextMenuStrip.ShowImageMargin = False
        Me.myContextMenuStrip.Size = New System.Drawing.Size(181, 158)
        '
        'AnalyzeToolStripMenuItem
        '
        Me.AnalyzeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AnalyzeToolStripMenuItem.Name = "AnalyzeToolStripMenuItem"
        Me.AnalyzeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AnalyzeToolStripMenuItem.Text = "Analyze"
        '
        'AnalyzeRelativeToolStripMenuItem
        '
        Me.AnalyzeRelativeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalyzeRelativeToolStripMenuItem.Name = "AnalyzeRelativeToolStripMenuItem"
        Me.AnalyzeRelativeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AnalyzeRelativeToolStripMenuItem.Text = "Analyze Relative"
        Me.AnalyzeRelativeToolStripMenuItem.Visible = False
        '
        'SmoothToolStripMenuItem
        '
        Me.SmoothToolStripMenuItem.Name = "SmoothToolStripMenuItem"
        Me.SmoothToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SmoothToolStripMenuItem.Text = "Smooth"
        '
        'RotationToolStripMenuItem
        '
        Me.RotationToolStripMenuItem.Name = "RotationToolStripMenuItem"
        Me.RotationToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RotationToolStripMenuItem.Text = "Rotation"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.RotateToolStripMenuItem, Me.DuplicateToolStripMenuItem, Me.CompensationToolStripMenuItem, Me.ShiftToolStripMenuItem, Me.UndoToolStripMenuItem})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AdvancedToolStripMenuItem.Text = "Advanced"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowPhaseToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ShowPhaseToolStripMenuItem
        '
        Me.ShowPhaseToolStripMenuItem.Checked = True
        Me.ShowPhaseToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowPhaseToolStripMenuItem.Name = "ShowPhaseToolStripMenuItem"
        Me.ShowPhaseToolStripMenuItem.ShortcutKeyDisplayString = "P"
        Me.ShowPhaseToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ShowPhaseToolStripMenuItem.Text = "Phase"
        '
        'RotateToolStripMenuItem
        '
        Me.RotateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Rotate180ToolStripMenuItem, Me.Rotate90CWToolStripMenuItem, Me.Rotate90CCWToolStripMenuItem, Me.RotateArbitraryToolStripMenuItem})
        Me.RotateToolStripMenuItem.Name = "RotateToolStripMenuItem"
        Me.RotateToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RotateToolStripMenuItem.Text = "Rotate"
        '
        'Rotate180ToolStripMenuItem
        '
        Me.Rotate180ToolStripMenuItem.Name = "Rotate180ToolStripMenuItem"
        Me.Rotate180ToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.Rotate180ToolStripMenuItem.Text = "180 deg"
        '
        'Rotate90CWToolStripMenuItem
        '
        Me.Rotate90CWToolStripMenuItem.Name = "Rotate90CWToolStripMenuItem"
        Me.Rotate90CWToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.Rotate90CWToolStripMenuItem.Text = "90 deg CW"
        '
        'Rotate90CCWToolStripMenuItem
        '
        Me.Rotate90CCWToolStripMenuItem.Name = "Rotate90CCWToolStripMenuItem"
        Me.Rotate90CCWToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.Rotate90CCWToolStripMenuItem.Text = "90 deg CCW"
        '
        'RotateArbitraryToolStripMenuItem
        '
        Me.RotateArbitraryToolStripMenuItem.Name = "RotateArbitraryToolStripMenuItem"
        Me.RotateArbitraryToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RotateArbitraryToolStripMenuItem.Text = "Arbitrary..."
        '
        'CompensationToolStripMenuItem
        '
        Me.CompensationToolStripMenuItem.CheckOnClick = True
        Me.CompensationToolStripMenuItem.Name = "CompensationToolStripMenuItem"
        Me.CompensationToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CompensationToolStripMenuItem.Text = "Compensation"
        '
        'ShiftToolStripMenuItem
        '
        Me.ShiftToolStripMenuItem.Name = "ShiftToolStripMenuItem"
        Me.ShiftToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ShiftToolStripMenuItem.Text = "Shift..."
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Enabled = False
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties..."
        '
        'myMenuStrip
        '
        Me.myMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.myMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.myMenuStrip.Name = "myMenuStrip"
        Me.myMenuStrip.Size = New System.Drawing.Size(304, 24)
        Me.myMenuStrip.TabIndex = 3
        Me.myMenuStrip.Text = "MenuStrip1"
        Me.myMenuStrip.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveImageToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveToolStripMenuItem.MergeIndex = 1
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SaveToolStripMenuItem.Text = "&Save..."
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveImageToolStripMenuItem.MergeIndex = 2
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.CloseToolStripMenuItem.MergeIndex = 3
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'DuplicateToolStripMenuItem
        '
        Me.DuplicateToolStripMenuItem.Name = "DuplicateToolStripMenuItem"
        Me.DuplicateToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DuplicateToolStripMenuItem.Text = "Duplicate"
        '
        'frmImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(304, 257)
        Me.Controls.Add(Me.myMenuStrip)
        Me.Controls.Add(Me.wvrDisplay)
        Me.Controls.Add(Me.ssInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImage"
        Me.Text = "frmImage"
        Me.ssInfo.ResumeLayout(False)
        Me.ssInfo.PerformLayout()
        Me.myContextMenuStrip.ResumeLayout(False)
        Me.myMenuStrip.ResumeLayout(False)
        Me.myMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssInfo As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslZoom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents wvrDisplay As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents tsslImageSize As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AssignSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MillimetersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InchesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PixelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents myContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SmoothToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rotate180ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rotate90CWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rotate90CCWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateArbitraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompensationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeRelativeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents myMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowPhaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
