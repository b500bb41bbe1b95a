<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnReportGenerator = New System.Windows.Forms.Button
        Me.btnSurfaceAnalysis = New System.Windows.Forms.Button
        Me.btnSurfaceMeasurement = New System.Windows.Forms.Button
        Me.btnProfileGenerator = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btmShowDesktop = New System.Windows.Forms.Button
        Me.btnDigitalImageCorrelation = New System.Windows.Forms.Button
        Me.btnMicroFringeProjection = New System.Windows.Forms.Button
        Me.lblCoreModules = New System.Windows.Forms.Label
        Me.lblOptionalModules = New System.Windows.Forms.Label
        Me.lblUtilities = New System.Windows.Forms.Label
        Me.btnThermalProfiler = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(49, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 27)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Studio"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReportGenerator
        '
        Me.btnReportGenerator.Image = CType(resources.GetObject("btnReportGenerator.Image"), System.Drawing.Image)
        Me.btnReportGenerator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportGenerator.Location = New System.Drawing.Point(11, 438)
        Me.btnReportGenerator.Name = "btnReportGenerator"
        Me.btnReportGenerator.Size = New System.Drawing.Size(154, 55)
        Me.btnReportGenerator.TabIndex = 6
        Me.btnReportGenerator.Text = "       Report Generator"
        Me.btnReportGenerator.UseVisualStyleBackColor = True
        '
        'btnSurfaceAnalysis
        '
        Me.btnSurfaceAnalysis.Image = CType(resources.GetObject("btnSurfaceAnalysis.Image"), System.Drawing.Image)
        Me.btnSurfaceAnalysis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSurfaceAnalysis.Location = New System.Drawing.Point(11, 361)
        Me.btnSurfaceAnalysis.Name = "btnSurfaceAnalysis"
        Me.btnSurfaceAnalysis.Size = New System.Drawing.Size(154, 55)
        Me.btnSurfaceAnalysis.TabIndex = 7
        Me.btnSurfaceAnalysis.Text = "      Surface Analysis"
        Me.btnSurfaceAnalysis.UseVisualStyleBackColor = True
        '
        'btnSurfaceMeasurement
        '
        Me.btnSurfaceMeasurement.Image = CType(resources.GetObject("btnSurfaceMeasurement.Image"), System.Drawing.Image)
        Me.btnSurfaceMeasurement.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSurfaceMeasurement.Location = New System.Drawing.Point(11, 207)
        Me.btnSurfaceMeasurement.Name = "btnSurfaceMeasurement"
        Me.btnSurfaceMeasurement.Size = New System.Drawing.Size(154, 55)
        Me.btnSurfaceMeasurement.TabIndex = 8
        Me.btnSurfaceMeasurement.Text = "           Surface Measurement"
        Me.btnSurfaceMeasurement.UseVisualStyleBackColor = True
        '
        'btnProfileGenerator
        '
        Me.btnProfileGenerator.Image = CType(resources.GetObject("btnProfileGenerator.Image"), System.Drawing.Image)
        Me.btnProfileGenerator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfileGenerator.Location = New System.Drawing.Point(11, 130)
        Me.btnProfileGenerator.Name = "btnProfileGenerator"
        Me.btnProfileGenerator.Size = New System.Drawing.Size(154, 55)
        Me.btnProfileGenerator.TabIndex = 9
        Me.btnProfileGenerator.Text = "       Profile Generator"
        Me.btnProfileGenerator.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 36)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'btmShowDesktop
        '
        Me.btmShowDesktop.Image = CType(resources.GetObject("btmShowDesktop.Image"), System.Drawing.Image)
        Me.btmShowDesktop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btmShowDesktop.Location = New System.Drawing.Point(11, 777)
        Me.btmShowDesktop.Name = "btmShowDesktop"
        Me.btmShowDesktop.Size = New System.Drawing.Size(154, 55)
        Me.btmShowDesktop.TabIndex = 11
        Me.btmShowDesktop.Text = "   Toggle Desktop"
        Me.btmShowDesktop.UseVisualStyleBackColor = True
        '
        'btnDigitalImageCorrelation
        '
        Me.btnDigitalImageCorrelation.Enabled = False
        Me.btnDigitalImageCorrelation.Image = CType(resources.GetObject("btnDigitalImageCorrelation.Image"), System.Drawing.Image)
        Me.btnDigitalImageCorrelation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDigitalImageCorrelation.Location = New System.Drawing.Point(12, 570)
        Me.btnDigitalImageCorrelation.Name = "btnDigitalImageCorrelation"
        Me.btnDigitalImageCorrelation.Size = New System.Drawing.Size(154, 55)
        Me.btnDigitalImageCorrelation.TabIndex = 12
        Me.btnDigitalImageCorrelation.Text = "                       DIC                                     Surface                      M" & _
            "easurement"
        Me.btnDigitalImageCorrelation.UseVisualStyleBackColor = True
        '
        'btnMicroFringeProjection
        '
        Me.btnMicroFringeProjection.Enabled = False
        Me.btnMicroFringeProjection.Image = CType(resources.GetObject("btnMicroFringeProjection.Image"), System.Drawing.Image)
        Me.btnMicroFringeProjection.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMicroFringeProjection.Location = New System.Drawing.Point(12, 644)
        Me.btnMicroFringeProjection.Name = "btnMicroFringeProjection"
        Me.btnMicroFringeProjection.Size = New System.Drawing.Size(154, 55)
        Me.btnMicroFringeProjection.TabIndex = 13
        Me.btnMicroFringeProjection.Text = "                     MP10                                    Surface                      Mea" & _
            "surement"
        Me.btnMicroFringeProjection.UseVisualStyleBackColor = True
        '
        'lblCoreModules
        '
        Me.lblCoreModules.AutoSize = True
        Me.lblCoreModules.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoreModules.Location = New System.Drawing.Point(24, 100)
        Me.lblCoreModules.Name = "lblCoreModules"
        Me.lblCoreModules.Size = New System.Drawing.Size(127, 19)
        Me.lblCoreModules.TabIndex = 17
        Me.lblCoreModules.Text = "CORE MODULES"
        '
        'lblOptionalModules
        '
        Me.lblOptionalModules.AutoSize = True
        Me.lblOptionalModules.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionalModules.Location = New System.Drawing.Point(6, 538)
        Me.lblOptionalModules.Name = "lblOptionalModules"
        Me.lblOptionalModules.Size = New System.Drawing.Size(165, 19)
        Me.lblOptionalModules.TabIndex = 18
        Me.lblOptionalModules.Text = "OPTIONAL MODULES"
        '
        'lblUtilities
        '
        Me.lblUtilities.AutoSize = True
        Me.lblUtilities.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtilities.Location = New System.Drawing.Point(44, 752)
        Me.lblUtilities.Name = "lblUtilities"
        Me.lblUtilities.Size = New System.Drawing.Size(84, 19)
        Me.lblUtilities.TabIndex = 19
        Me.lblUtilities.Text = "UTILITIES"
        '
        'btnThermalProfiler
        '
        Me.btnThermalProfiler.Image = CType(resources.GetObject("btnThermalProfiler.Image"), System.Drawing.Image)
        Me.btnThermalProfiler.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThermalProfiler.Location = New System.Drawing.Point(11, 284)
        Me.btnThermalProfiler.Name = "btnThermalProfiler"
        Me.btnThermalProfiler.Size = New System.Drawing.Size(154, 55)
        Me.btnThermalProfiler.TabIndex = 20
        Me.btnThermalProfiler.Text = "    Thermal Profiler"
        Me.btnThermalProfiler.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(178, 834)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnThermalProfiler)
        Me.Controls.Add(Me.lblUtilities)
        Me.Controls.Add(Me.lblOptionalModules)
        Me.Controls.Add(Me.lblCoreModules)
        Me.Controls.Add(Me.btnMicroFringeProjection)
        Me.Controls.Add(Me.btnDigitalImageCorrelation)
        Me.Controls.Add(Me.btmShowDesktop)
        Me.Controls.Add(Me.btnProfileGenerator)
        Me.Controls.Add(Me.btnSurfaceMeasurement)
        Me.Controls.Add(Me.btnSurfaceAnalysis)
        Me.Controls.Add(Me.btnReportGenerator)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Studio Manager"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnReportGenerator As System.Windows.Forms.Button
    Friend WithEvents btnSurfaceAnalysis As System.Windows.Forms.Button
    Friend WithEvents btnSurfaceMeasurement As System.Windows.Forms.Button
    Friend WithEvents btnProfileGenerator As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btmShowDesktop As System.Windows.Forms.Button
    Friend WithEvents btnDigitalImageCorrelation As System.Windows.Forms.Button
    Friend WithEvents btnMicroFringeProjection As System.Windows.Forms.Button
    Friend WithEvents lblCoreModules As System.Windows.Forms.Label
    Friend WithEvents lblOptionalModules As System.Windows.Forms.Label
    Friend WithEvents lblUtilities As System.Windows.Forms.Label
    Friend WithEvents btnThermalProfiler As System.Windows.Forms.Button

End Class
