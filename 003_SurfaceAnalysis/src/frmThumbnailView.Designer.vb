<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThumbnailView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThumbnailView))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.sbpImageName = New System.Windows.Forms.StatusBarPanel
        Me.sbpProgressBar = New System.Windows.Forms.StatusBarPanel
        Me.sbpImageCount = New System.Windows.Forms.StatusBarPanel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectThumbnailFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SmallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MediumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.myContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxmnuLoadPhaseImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.sbpImageName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpImageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.myContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 449)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpImageName, Me.sbpProgressBar, Me.sbpImageCount})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(912, 25)
        Me.StatusBar1.TabIndex = 8
        Me.StatusBar1.Text = "StatusBar1"
        '
        'sbpImageName
        '
        Me.sbpImageName.MinWidth = 500
        Me.sbpImageName.Name = "sbpImageName"
        Me.sbpImageName.Text = "Image Name"
        Me.sbpImageName.Width = 550
        '
        'sbpProgressBar
        '
        Me.sbpProgressBar.Name = "sbpProgressBar"
        Me.sbpProgressBar.Width = 200
        '
        'sbpImageCount
        '
        Me.sbpImageCount.Name = "sbpImageCount"
        Me.sbpImageCount.Text = "StatusBarPanel2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(912, 26)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectThumbnailFolderToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(40, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SelectThumbnailFolderToolStripMenuItem
        '
        Me.SelectThumbnailFolderToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SelectThumbnailFolderToolStripMenuItem.MergeIndex = 1
        Me.SelectThumbnailFolderToolStripMenuItem.Name = "SelectThumbnailFolderToolStripMenuItem"
        Me.SelectThumbnailFolderToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.SelectThumbnailFolderToolStripMenuItem.Text = "Select Thumbnail Folder..."
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LayoutToolStripMenuItem, Me.FileFilterToolStripMenuItem})
        Me.EditToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(43, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'LayoutToolStripMenuItem
        '
        Me.LayoutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallToolStripMenuItem, Me.MediumToolStripMenuItem, Me.LargeToolStripMenuItem})
        Me.LayoutToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.LayoutToolStripMenuItem.MergeIndex = 0
        Me.LayoutToolStripMenuItem.Name = "LayoutToolStripMenuItem"
        Me.LayoutToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LayoutToolStripMenuItem.Text = "Layout"
        '
        'SmallToolStripMenuItem
        '
        Me.SmallToolStripMenuItem.Name = "SmallToolStripMenuItem"
        Me.SmallToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.SmallToolStripMenuItem.Text = "Small"
        '
        'MediumToolStripMenuItem
        '
        Me.MediumToolStripMenuItem.Checked = True
        Me.MediumToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MediumToolStripMenuItem.Name = "MediumToolStripMenuItem"
        Me.MediumToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MediumToolStripMenuItem.Text = "Medium"
        '
        'LargeToolStripMenuItem
        '
        Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
        Me.LargeToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.LargeToolStripMenuItem.Text = "Large"
        '
        'FileFilterToolStripMenuItem
        '
        Me.FileFilterToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.FileFilterToolStripMenuItem.MergeIndex = 1
        Me.FileFilterToolStripMenuItem.Name = "FileFilterToolStripMenuItem"
        Me.FileFilterToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FileFilterToolStripMenuItem.Text = "File Filter..."
        '
        'myContextMenuStrip
        '
        Me.myContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxmnuLoadPhaseImageToolStripMenuItem})
        Me.myContextMenuStrip.Name = "myContextMenuStrip"
        Me.myContextMenuStrip.Size = New System.Drawing.Size(215, 48)
        '
        'ctxmnuLoadPhaseImageToolStripMenuItem
        '
        Me.ctxmnuLoadPhaseImageToolStripMenuItem.Name = "ctxmnuLoadPhaseImageToolStripMenuItem"
        Me.ctxmnuLoadPhaseImageToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ctxmnuLoadPhaseImageToolStripMenuItem.Text = "Load Phase Image"
        '
        'frmThumbnailView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 474)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmThumbnailView"
        Me.Text = "frmThumbnailView"
        CType(Me.sbpImageName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpImageCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.myContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpImageName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpProgressBar As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpImageCount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectThumbnailFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LargeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents myContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxmnuLoadPhaseImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
