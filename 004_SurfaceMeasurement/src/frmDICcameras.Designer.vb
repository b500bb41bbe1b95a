<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDICcameras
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDICcameras))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslCameraIris = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.annvwrRightCamera = New Atalasoft.Imaging.Annotate.AnnotateViewer()
        Me.annvwrDummy = New Atalasoft.Imaging.Annotate.AnnotateViewer()
        Me.annvwrLeftCamera = New Atalasoft.Imaging.Annotate.AnnotateViewer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tsslCameraIris})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 500)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1311, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel1.Image = CType(resources.GetObject("ToolStripStatusLabel1.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel1.Visible = False
        '
        'tsslCameraIris
        '
        Me.tsslCameraIris.Name = "tsslCameraIris"
        Me.tsslCameraIris.Size = New System.Drawing.Size(62, 17)
        Me.tsslCameraIris.Text = "Camera Iris"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.annvwrRightCamera, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.annvwrDummy, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.annvwrLeftCamera, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1311, 500)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'annvwrRightCamera
        '
        Me.annvwrRightCamera.BackColor = System.Drawing.Color.Black
        Me.annvwrRightCamera.DisplayProfile = Nothing
        Me.annvwrRightCamera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrRightCamera.Location = New System.Drawing.Point(658, 3)
        Me.annvwrRightCamera.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrRightCamera.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrRightCamera.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrRightCamera.Name = "annvwrRightCamera"
        Me.annvwrRightCamera.OutputProfile = Nothing
        Me.annvwrRightCamera.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrRightCamera.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrRightCamera.Selection = Nothing
        Me.annvwrRightCamera.Size = New System.Drawing.Size(650, 494)
        Me.annvwrRightCamera.TabIndex = 2
        Me.annvwrRightCamera.Text = "AnnotateViewer3"
        '
        'annvwrDummy
        '
        Me.annvwrDummy.BackColor = System.Drawing.SystemColors.Control
        Me.annvwrDummy.DisplayProfile = Nothing
        Me.annvwrDummy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrDummy.ForeColor = System.Drawing.Color.Black
        Me.annvwrDummy.Location = New System.Drawing.Point(658, 3)
        Me.annvwrDummy.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrDummy.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrDummy.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrDummy.Name = "annvwrDummy"
        Me.annvwrDummy.OutputProfile = Nothing
        Me.annvwrDummy.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrDummy.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrDummy.Selection = Nothing
        Me.annvwrDummy.Size = New System.Drawing.Size(1, 494)
        Me.annvwrDummy.TabIndex = 1
        Me.annvwrDummy.Text = "AnnotateViewer2"
        '
        'annvwrLeftCamera
        '
        Me.annvwrLeftCamera.BackColor = System.Drawing.Color.Black
        Me.annvwrLeftCamera.DisplayProfile = Nothing
        Me.annvwrLeftCamera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrLeftCamera.Location = New System.Drawing.Point(3, 3)
        Me.annvwrLeftCamera.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrLeftCamera.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrLeftCamera.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrLeftCamera.Name = "annvwrLeftCamera"
        Me.annvwrLeftCamera.OutputProfile = Nothing
        Me.annvwrLeftCamera.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrLeftCamera.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrLeftCamera.Selection = Nothing
        Me.annvwrLeftCamera.Size = New System.Drawing.Size(649, 494)
        Me.annvwrLeftCamera.TabIndex = 0
        Me.annvwrLeftCamera.Text = "AnnotateViewer1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1311, 24)
        Me.MenuStrip1.TabIndex = 96
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcquireToolStripMenuItem})
        Me.FileToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'AcquireToolStripMenuItem
        '
        Me.AcquireToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.AcquireToolStripMenuItem.MergeIndex = 0
        Me.AcquireToolStripMenuItem.Name = "AcquireToolStripMenuItem"
        Me.AcquireToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.AcquireToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AcquireToolStripMenuItem.Text = "Ac&quire"
        '
        'frmDICcameras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1311, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDICcameras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cameras"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents annvwrLeftCamera As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents annvwrRightCamera As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents annvwrDummy As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents tsslCameraIris As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcquireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
