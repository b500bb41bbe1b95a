<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCamera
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCamera))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssbGrating = New System.Windows.Forms.ToolStripSplitButton
        Me.tsslCameraIris = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslPhaseAmplitude = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslROI = New System.Windows.Forms.ToolStripStatusLabel
        Me.annvwrImageDisplay = New Atalasoft.Imaging.Annotate.AnnotateViewer
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcquireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFullFieldImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tssbGrating, Me.tsslCameraIris, Me.tsslPhaseAmplitude, Me.tsslROI})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 480)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(643, 22)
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
        'tssbGrating
        '
        Me.tssbGrating.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssbGrating.Image = CType(resources.GetObject("tssbGrating.Image"), System.Drawing.Image)
        Me.tssbGrating.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbGrating.Name = "tssbGrating"
        Me.tssbGrating.Size = New System.Drawing.Size(58, 20)
        Me.tssbGrating.Text = "Grating"
        '
        'tsslCameraIris
        '
        Me.tsslCameraIris.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.tsslCameraIris.Name = "tsslCameraIris"
        Me.tsslCameraIris.Size = New System.Drawing.Size(89, 17)
        Me.tsslCameraIris.Text = "Camera Iris: n/a"
        '
        'tsslPhaseAmplitude
        '
        Me.tsslPhaseAmplitude.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.tsslPhaseAmplitude.Name = "tsslPhaseAmplitude"
        Me.tsslPhaseAmplitude.Size = New System.Drawing.Size(90, 17)
        Me.tsslPhaseAmplitude.Text = "Phase Amplitude"
        '
        'tsslROI
        '
        Me.tsslROI.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.tsslROI.Name = "tsslROI"
        Me.tsslROI.Size = New System.Drawing.Size(30, 17)
        Me.tsslROI.Text = "ROI"
        '
        'annvwrImageDisplay
        '
        Me.annvwrImageDisplay.BackColor = System.Drawing.Color.Black
        Me.annvwrImageDisplay.DisplayProfile = Nothing
        Me.annvwrImageDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.annvwrImageDisplay.Location = New System.Drawing.Point(0, 24)
        Me.annvwrImageDisplay.Magnifier.BackColor = System.Drawing.Color.White
        Me.annvwrImageDisplay.Magnifier.BorderColor = System.Drawing.Color.Black
        Me.annvwrImageDisplay.Magnifier.Size = New System.Drawing.Size(100, 100)
        Me.annvwrImageDisplay.Name = "annvwrImageDisplay"
        Me.annvwrImageDisplay.OutputProfile = Nothing
        Me.annvwrImageDisplay.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.annvwrImageDisplay.ScrollSize = New System.Drawing.Size(0, 0)
        Me.annvwrImageDisplay.Selection = Nothing
        Me.annvwrImageDisplay.Size = New System.Drawing.Size(643, 456)
        Me.annvwrImageDisplay.TabIndex = 94
        Me.annvwrImageDisplay.Text = "AnnotateViewer1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(643, 24)
        Me.MenuStrip1.TabIndex = 95
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcquireToolStripMenuItem, Me.SaveFullFieldImageToolStripMenuItem})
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
        Me.AcquireToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AcquireToolStripMenuItem.Text = "Ac&quire..."
        '
        'SaveFullFieldImageToolStripMenuItem
        '
        Me.SaveFullFieldImageToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveFullFieldImageToolStripMenuItem.MergeIndex = 1
        Me.SaveFullFieldImageToolStripMenuItem.Name = "SaveFullFieldImageToolStripMenuItem"
        Me.SaveFullFieldImageToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.SaveFullFieldImageToolStripMenuItem.Text = "Sav&e Full Field Image..."
        '
        'frmCamera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 502)
        Me.ControlBox = False
        Me.Controls.Add(Me.annvwrImageDisplay)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmCamera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Camera"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents annvwrImageDisplay As Atalasoft.Imaging.Annotate.AnnotateViewer
    Friend WithEvents tsslPhaseAmplitude As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslROI As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslCameraIris As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssbGrating As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFullFieldImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcquireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslPartTracking As System.Windows.Forms.ToolStripStatusLabel
End Class
