<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDICimages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDICimages))
        Me.annvwrRight = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.AnnotateViewer2 = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.annvwrLeft = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslTimeStamp = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImagePairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'annvwrRight
        '
        Me.annvwrRight.BackColor = System.Drawing.Color.Black
        Me.annvwrRight.DisplayProfile = Nothing
        Me.annvwrRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrRight.Location = New System.Drawing.Point(657, 3)
        Me.annvwrRight.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrRight.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrRight.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrRight.Name = "annvwrRight"
        Me.annvwrRight.OutputProfile = Nothing
        Me.annvwrRight.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrRight.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrRight.Selection = Nothing
        Me.annvwrRight.Size = New System.Drawing.Size(649, 484)
        Me.annvwrRight.TabIndex = 2
        Me.annvwrRight.Text = "AnnotateViewer3"
        '
        'AnnotateViewer2
        '
        Me.AnnotateViewer2.BackColor = System.Drawing.SystemColors.Control
        Me.AnnotateViewer2.DisplayProfile = Nothing
        Me.AnnotateViewer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnnotateViewer2.ForeColor = System.Drawing.Color.Black
        Me.AnnotateViewer2.Location = New System.Drawing.Point(657, 3)
        Me.AnnotateViewer2.Magnifier.BackColor = System.Drawing.Color.White
        Me.AnnotateViewer2.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.AnnotateViewer2.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.AnnotateViewer2.Name = "AnnotateViewer2"
        Me.AnnotateViewer2.OutputProfile = Nothing
        Me.AnnotateViewer2.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.AnnotateViewer2.ScrollSize = New System.Drawing.Size(0, 0)
        Me.AnnotateViewer2.Selection = Nothing
        Me.AnnotateViewer2.Size = New System.Drawing.Size(1, 484)
        Me.AnnotateViewer2.TabIndex = 1
        Me.AnnotateViewer2.Text = "AnnotateViewer2"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.annvwrRight, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AnnotateViewer2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.annvwrLeft, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1309, 490)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'annvwrLeft
        '
        Me.annvwrLeft.BackColor = System.Drawing.Color.Black
        Me.annvwrLeft.DisplayProfile = Nothing
        Me.annvwrLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrLeft.Location = New System.Drawing.Point(3, 3)
        Me.annvwrLeft.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrLeft.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrLeft.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrLeft.Name = "annvwrLeft"
        Me.annvwrLeft.OutputProfile = Nothing
        Me.annvwrLeft.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrLeft.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrLeft.Selection = Nothing
        Me.annvwrLeft.Size = New System.Drawing.Size(648, 484)
        Me.annvwrLeft.TabIndex = 0
        Me.annvwrLeft.Text = "AnnotateViewer1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslTimeStamp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 490)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1309, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslTimeStamp
        '
        Me.tsslTimeStamp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsslTimeStamp.Image = CType(resources.GetObject("tsslTimeStamp.Image"), System.Drawing.Image)
        Me.tsslTimeStamp.Name = "tsslTimeStamp"
        Me.tsslTimeStamp.Size = New System.Drawing.Size(16, 17)
        Me.tsslTimeStamp.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1309, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveImagePairToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveImagePairToolStripMenuItem
        '
        Me.SaveImagePairToolStripMenuItem.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.SaveImagePairToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveImagePairToolStripMenuItem.MergeIndex = 0
        Me.SaveImagePairToolStripMenuItem.Name = "SaveImagePairToolStripMenuItem"
        Me.SaveImagePairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveImagePairToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SaveImagePairToolStripMenuItem.Text = "&Save Image Pair..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'frmDICimages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1309, 512)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmDICimages"
        Me.Text = "frmDICimages"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents annvwrRight As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents AnnotateViewer2 As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents annvwrLeft As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslTimeStamp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImagePairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
