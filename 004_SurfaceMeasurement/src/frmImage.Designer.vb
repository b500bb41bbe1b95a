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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImage))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ZoomToFitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsslTimeStamp = New System.Windows.Forms.ToolStripStatusLabel
        Me.AnnotateViewer1 = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenInSurfaceAnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.tsslTimeStamp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 326)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(457, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomToFitToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(13, 20)
        '
        'ZoomToFitToolStripMenuItem
        '
        Me.ZoomToFitToolStripMenuItem.CheckOnClick = True
        Me.ZoomToFitToolStripMenuItem.Name = "ZoomToFitToolStripMenuItem"
        Me.ZoomToFitToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ZoomToFitToolStripMenuItem.Text = "Zoom To Fit"
        '
        'tsslTimeStamp
        '
        Me.tsslTimeStamp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsslTimeStamp.Image = CType(resources.GetObject("tsslTimeStamp.Image"), System.Drawing.Image)
        Me.tsslTimeStamp.Name = "tsslTimeStamp"
        Me.tsslTimeStamp.Size = New System.Drawing.Size(16, 17)
        Me.tsslTimeStamp.Text = "ToolStripStatusLabel1"
        '
        'AnnotateViewer1
        '
        Me.AnnotateViewer1.BackColor = System.Drawing.SystemColors.Control
        Me.AnnotateViewer1.DisplayProfile = Nothing
        Me.AnnotateViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnnotateViewer1.Location = New System.Drawing.Point(0, 24)
        Me.AnnotateViewer1.Magnifier.BackColor = System.Drawing.Color.White
        Me.AnnotateViewer1.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.AnnotateViewer1.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.AnnotateViewer1.Name = "AnnotateViewer1"
        Me.AnnotateViewer1.OutputProfile = Nothing
        Me.AnnotateViewer1.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.AnnotateViewer1.ScrollSize = New System.Drawing.Size(0, 0)
        Me.AnnotateViewer1.Selection = Nothing
        Me.AnnotateViewer1.Size = New System.Drawing.Size(457, 302)
        Me.AnnotateViewer1.TabIndex = 2
        Me.AnnotateViewer1.Text = "AnnotateViewer1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(457, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveImageToolStripMenuItem, Me.OpenInSurfaceAnalysisToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveToolStripMenuItem.MergeIndex = 0
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SaveToolStripMenuItem.Text = "S&ave..."
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveImageToolStripMenuItem.MergeIndex = 1
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save &Image..."
        '
        'OpenInSurfaceAnalysisToolStripMenuItem
        '
        Me.OpenInSurfaceAnalysisToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.OpenInSurfaceAnalysisToolStripMenuItem.MergeIndex = 2
        Me.OpenInSurfaceAnalysisToolStripMenuItem.Name = "OpenInSurfaceAnalysisToolStripMenuItem"
        Me.OpenInSurfaceAnalysisToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenInSurfaceAnalysisToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.OpenInSurfaceAnalysisToolStripMenuItem.Text = "&Open In Surface Analysis..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.CloseToolStripMenuItem.MergeIndex = 3
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'frmImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 348)
        Me.Controls.Add(Me.AnnotateViewer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmImage"
        Me.Text = "frmPhaseImage"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslTimeStamp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AnnotateViewer1 As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ZoomToFitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInSurfaceAnalysisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
