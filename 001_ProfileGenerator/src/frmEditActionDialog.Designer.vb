<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditActionDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditActionDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grpPosition = New System.Windows.Forms.GroupBox
        Me.lblEndPoint = New System.Windows.Forms.Label
        Me.lblStartPoint = New System.Windows.Forms.Label
        Me.nudStepTemperature = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudInstructionStep = New System.Windows.Forms.NumericUpDown
        Me.grpAction = New System.Windows.Forms.GroupBox
        Me.rbtMeasurement = New System.Windows.Forms.RadioButton
        Me.rbtExhaustOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerOn = New System.Windows.Forms.RadioButton
        Me.rbtBlowerAndExhaustOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerOff = New System.Windows.Forms.RadioButton
        Me.rbtBlowerAndExhaustOn = New System.Windows.Forms.RadioButton
        Me.rbtExhaustOn = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpPosition.SuspendLayout()
        CType(Me.nudStepTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInstructionStep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAction.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(185, 229)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 2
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
        'grpPosition
        '
        Me.grpPosition.Controls.Add(Me.lblEndPoint)
        Me.grpPosition.Controls.Add(Me.lblStartPoint)
        Me.grpPosition.Controls.Add(Me.nudStepTemperature)
        Me.grpPosition.Controls.Add(Me.Label3)
        Me.grpPosition.Controls.Add(Me.Label1)
        Me.grpPosition.Controls.Add(Me.nudInstructionStep)
        Me.grpPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPosition.Location = New System.Drawing.Point(12, 9)
        Me.grpPosition.Name = "grpPosition"
        Me.grpPosition.Size = New System.Drawing.Size(319, 125)
        Me.grpPosition.TabIndex = 0
        Me.grpPosition.TabStop = False
        Me.grpPosition.Text = "Position"
        '
        'lblEndPoint
        '
        Me.lblEndPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndPoint.Location = New System.Drawing.Point(207, 21)
        Me.lblEndPoint.Name = "lblEndPoint"
        Me.lblEndPoint.Size = New System.Drawing.Size(93, 78)
        Me.lblEndPoint.TabIndex = 5
        Me.lblEndPoint.Text = "End Point"
        Me.lblEndPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStartPoint
        '
        Me.lblStartPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartPoint.Location = New System.Drawing.Point(16, 21)
        Me.lblStartPoint.Name = "lblStartPoint"
        Me.lblStartPoint.Size = New System.Drawing.Size(93, 78)
        Me.lblStartPoint.TabIndex = 0
        Me.lblStartPoint.Text = "Start Point"
        Me.lblStartPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudStepTemperature
        '
        Me.nudStepTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStepTemperature.Location = New System.Drawing.Point(127, 85)
        Me.nudStepTemperature.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudStepTemperature.Minimum = New Decimal(New Integer() {75, 0, 0, -2147483648})
        Me.nudStepTemperature.Name = "nudStepTemperature"
        Me.nudStepTemperature.Size = New System.Drawing.Size(66, 19)
        Me.nudStepTemperature.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(145, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Step"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(124, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Temperature"
        '
        'nudInstructionStep
        '
        Me.nudInstructionStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudInstructionStep.Location = New System.Drawing.Point(127, 34)
        Me.nudInstructionStep.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudInstructionStep.Name = "nudInstructionStep"
        Me.nudInstructionStep.Size = New System.Drawing.Size(66, 19)
        Me.nudInstructionStep.TabIndex = 2
        '
        'grpAction
        '
        Me.grpAction.Controls.Add(Me.rbtMeasurement)
        Me.grpAction.Controls.Add(Me.rbtExhaustOff)
        Me.grpAction.Controls.Add(Me.rbtBlowerOn)
        Me.grpAction.Controls.Add(Me.rbtBlowerAndExhaustOff)
        Me.grpAction.Controls.Add(Me.rbtBlowerOff)
        Me.grpAction.Controls.Add(Me.rbtBlowerAndExhaustOn)
        Me.grpAction.Controls.Add(Me.rbtExhaustOn)
        Me.grpAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAction.Location = New System.Drawing.Point(12, 143)
        Me.grpAction.Name = "grpAction"
        Me.grpAction.Size = New System.Drawing.Size(319, 72)
        Me.grpAction.TabIndex = 1
        Me.grpAction.TabStop = False
        Me.grpAction.Text = "Action"
        '
        'rbtMeasurement
        '
        Me.rbtMeasurement.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtMeasurement.Image = CType(resources.GetObject("rbtMeasurement.Image"), System.Drawing.Image)
        Me.rbtMeasurement.Location = New System.Drawing.Point(36, 24)
        Me.rbtMeasurement.Name = "rbtMeasurement"
        Me.rbtMeasurement.Size = New System.Drawing.Size(30, 30)
        Me.rbtMeasurement.TabIndex = 0
        Me.rbtMeasurement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtExhaustOff
        '
        Me.rbtExhaustOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtExhaustOff.Image = CType(resources.GetObject("rbtExhaustOff.Image"), System.Drawing.Image)
        Me.rbtExhaustOff.Location = New System.Drawing.Point(180, 24)
        Me.rbtExhaustOff.Name = "rbtExhaustOff"
        Me.rbtExhaustOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtExhaustOff.TabIndex = 4
        Me.rbtExhaustOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerOn
        '
        Me.rbtBlowerOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerOn.Image = CType(resources.GetObject("rbtBlowerOn.Image"), System.Drawing.Image)
        Me.rbtBlowerOn.Location = New System.Drawing.Point(72, 24)
        Me.rbtBlowerOn.Name = "rbtBlowerOn"
        Me.rbtBlowerOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerOn.TabIndex = 1
        Me.rbtBlowerOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerAndExhaustOff
        '
        Me.rbtBlowerAndExhaustOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerAndExhaustOff.Image = CType(resources.GetObject("rbtBlowerAndExhaustOff.Image"), System.Drawing.Image)
        Me.rbtBlowerAndExhaustOff.Location = New System.Drawing.Point(252, 24)
        Me.rbtBlowerAndExhaustOff.Name = "rbtBlowerAndExhaustOff"
        Me.rbtBlowerAndExhaustOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerAndExhaustOff.TabIndex = 6
        Me.rbtBlowerAndExhaustOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerOff
        '
        Me.rbtBlowerOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerOff.Image = CType(resources.GetObject("rbtBlowerOff.Image"), System.Drawing.Image)
        Me.rbtBlowerOff.Location = New System.Drawing.Point(108, 24)
        Me.rbtBlowerOff.Name = "rbtBlowerOff"
        Me.rbtBlowerOff.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerOff.TabIndex = 2
        Me.rbtBlowerOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtBlowerAndExhaustOn
        '
        Me.rbtBlowerAndExhaustOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlowerAndExhaustOn.Image = CType(resources.GetObject("rbtBlowerAndExhaustOn.Image"), System.Drawing.Image)
        Me.rbtBlowerAndExhaustOn.Location = New System.Drawing.Point(216, 24)
        Me.rbtBlowerAndExhaustOn.Name = "rbtBlowerAndExhaustOn"
        Me.rbtBlowerAndExhaustOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtBlowerAndExhaustOn.TabIndex = 5
        Me.rbtBlowerAndExhaustOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtExhaustOn
        '
        Me.rbtExhaustOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtExhaustOn.Image = CType(resources.GetObject("rbtExhaustOn.Image"), System.Drawing.Image)
        Me.rbtExhaustOn.Location = New System.Drawing.Point(144, 24)
        Me.rbtExhaustOn.Name = "rbtExhaustOn"
        Me.rbtExhaustOn.Size = New System.Drawing.Size(30, 30)
        Me.rbtExhaustOn.TabIndex = 3
        Me.rbtExhaustOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEditActionDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(343, 270)
        Me.Controls.Add(Me.grpPosition)
        Me.Controls.Add(Me.grpAction)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditActionDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Instruction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpPosition.ResumeLayout(False)
        Me.grpPosition.PerformLayout()
        CType(Me.nudStepTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInstructionStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpPosition As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudInstructionStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpAction As System.Windows.Forms.GroupBox
    Friend WithEvents nudStepTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEndPoint As System.Windows.Forms.Label
    Friend WithEvents lblStartPoint As System.Windows.Forms.Label
    Friend WithEvents rbtMeasurement As System.Windows.Forms.RadioButton
    Friend WithEvents rbtExhaustOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerAndExhaustOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerAndExhaustOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbtExhaustOn As System.Windows.Forms.RadioButton

End Class
