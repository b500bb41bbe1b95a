<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSimulationSettings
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
        Me.chkSetROIToSourceImageBounds = New System.Windows.Forms.CheckBox()
        Me.chkUseFileGratingFringeValue = New System.Windows.Forms.CheckBox()
        Me.grpLoadOptions = New System.Windows.Forms.GroupBox()
        Me.chkUseFilePhaseAmplitudeThreshold = New System.Windows.Forms.CheckBox()
        Me.lblCameraSourceFile = New System.Windows.Forms.Label()
        Me.cmbCameraSourceFile = New System.Windows.Forms.ComboBox()
        Me.btnBrowseForCameraSourceFile = New System.Windows.Forms.Button()
        Me.chkCameraNoise = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grpLoadOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSetROIToSourceImageBounds
        '
        Me.chkSetROIToSourceImageBounds.AutoSize = True
        Me.chkSetROIToSourceImageBounds.Location = New System.Drawing.Point(11, 22)
        Me.chkSetROIToSourceImageBounds.Name = "chkSetROIToSourceImageBounds"
        Me.chkSetROIToSourceImageBounds.Size = New System.Drawing.Size(151, 17)
        Me.chkSetROIToSourceImageBounds.TabIndex = 0
        Me.chkSetROIToSourceImageBounds.Text = "Set ROI To Image Bounds"
        Me.chkSetROIToSourceImageBounds.UseVisualStyleBackColor = True
        '
        'chkUseFileGratingFringeValue
        '
        Me.chkUseFileGratingFringeValue.AutoSize = True
        Me.chkUseFileGratingFringeValue.Location = New System.Drawing.Point(11, 45)
        Me.chkUseFileGratingFringeValue.Name = "chkUseFileGratingFringeValue"
        Me.chkUseFileGratingFringeValue.Size = New System.Drawing.Size(163, 17)
        Me.chkUseFileGratingFringeValue.TabIndex = 1
        Me.chkUseFileGratingFringeValue.Text = "Use File Grating Fringe Value"
        Me.chkUseFileGratingFringeValue.UseVisualStyleBackColor = True
        '
        'grpLoadOptions
        '
        Me.grpLoadOptions.Controls.Add(Me.chkUseFilePhaseAmplitudeThreshold)
        Me.grpLoadOptions.Controls.Add(Me.chkSetROIToSourceImageBounds)
        Me.grpLoadOptions.Controls.Add(Me.chkUseFileGratingFringeValue)
        Me.grpLoadOptions.Location = New System.Drawing.Point(13, 73)
        Me.grpLoadOptions.Name = "grpLoadOptions"
        Me.grpLoadOptions.Size = New System.Drawing.Size(212, 95)
        Me.grpLoadOptions.TabIndex = 2
        Me.grpLoadOptions.TabStop = False
        Me.grpLoadOptions.Text = "When Loading Source File"
        '
        'chkUseFilePhaseAmplitudeThreshold
        '
        Me.chkUseFilePhaseAmplitudeThreshold.AutoSize = True
        Me.chkUseFilePhaseAmplitudeThreshold.Location = New System.Drawing.Point(11, 68)
        Me.chkUseFilePhaseAmplitudeThreshold.Name = "chkUseFilePhaseAmplitudeThreshold"
        Me.chkUseFilePhaseAmplitudeThreshold.Size = New System.Drawing.Size(196, 17)
        Me.chkUseFilePhaseAmplitudeThreshold.TabIndex = 2
        Me.chkUseFilePhaseAmplitudeThreshold.Text = "Use File Phase Amplitude Threshold"
        Me.chkUseFilePhaseAmplitudeThreshold.UseVisualStyleBackColor = True
        '
        'lblCameraSourceFile
        '
        Me.lblCameraSourceFile.AutoSize = True
        Me.lblCameraSourceFile.Location = New System.Drawing.Point(35, 20)
        Me.lblCameraSourceFile.Name = "lblCameraSourceFile"
        Me.lblCameraSourceFile.Size = New System.Drawing.Size(99, 13)
        Me.lblCameraSourceFile.TabIndex = 3
        Me.lblCameraSourceFile.Text = "Camera Source File"
        '
        'cmbCameraSourceFile
        '
        Me.cmbCameraSourceFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraSourceFile.FormattingEnabled = True
        Me.cmbCameraSourceFile.Location = New System.Drawing.Point(36, 36)
        Me.cmbCameraSourceFile.Name = "cmbCameraSourceFile"
        Me.cmbCameraSourceFile.Size = New System.Drawing.Size(138, 21)
        Me.cmbCameraSourceFile.TabIndex = 4
        '
        'btnBrowseForCameraSourceFile
        '
        Me.btnBrowseForCameraSourceFile.Location = New System.Drawing.Point(178, 37)
        Me.btnBrowseForCameraSourceFile.Name = "btnBrowseForCameraSourceFile"
        Me.btnBrowseForCameraSourceFile.Size = New System.Drawing.Size(25, 20)
        Me.btnBrowseForCameraSourceFile.TabIndex = 5
        Me.btnBrowseForCameraSourceFile.Text = "..."
        Me.btnBrowseForCameraSourceFile.UseVisualStyleBackColor = True
        '
        'chkCameraNoise
        '
        Me.chkCameraNoise.AutoSize = True
        Me.chkCameraNoise.Location = New System.Drawing.Point(58, 184)
        Me.chkCameraNoise.Name = "chkCameraNoise"
        Me.chkCameraNoise.Size = New System.Drawing.Size(122, 17)
        Me.chkCameraNoise.TabIndex = 6
        Me.chkCameraNoise.Text = "Show Camera Noise"
        Me.chkCameraNoise.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCameraSourceFile)
        Me.Panel1.Controls.Add(Me.chkCameraNoise)
        Me.Panel1.Controls.Add(Me.grpLoadOptions)
        Me.Panel1.Controls.Add(Me.btnBrowseForCameraSourceFile)
        Me.Panel1.Controls.Add(Me.cmbCameraSourceFile)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(239, 223)
        Me.Panel1.TabIndex = 7
        '
        'frmSimulationSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(239, 223)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSimulationSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Simulation Settings"
        Me.grpLoadOptions.ResumeLayout(False)
        Me.grpLoadOptions.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkSetROIToSourceImageBounds As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseFileGratingFringeValue As System.Windows.Forms.CheckBox
    Friend WithEvents grpLoadOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblCameraSourceFile As System.Windows.Forms.Label
    Friend WithEvents cmbCameraSourceFile As System.Windows.Forms.ComboBox
    Friend WithEvents btnBrowseForCameraSourceFile As System.Windows.Forms.Button
    Friend WithEvents chkCameraNoise As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseFilePhaseAmplitudeThreshold As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
