<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditGrating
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblConstant = New System.Windows.Forms.Label()
        Me.nudConstantCoefficient = New System.Windows.Forms.NumericUpDown()
        Me.nudXcoefficient = New System.Windows.Forms.NumericUpDown()
        Me.lblXcoefficient = New System.Windows.Forms.Label()
        Me.nudyCoefficient = New System.Windows.Forms.NumericUpDown()
        Me.yCoefficient = New System.Windows.Forms.Label()
        Me.nudXYcoefficient = New System.Windows.Forms.NumericUpDown()
        Me.lblXYcoefficient = New System.Windows.Forms.Label()
        Me.nudx2coefficient = New System.Windows.Forms.NumericUpDown()
        Me.lblX2coefficient = New System.Windows.Forms.Label()
        Me.nudY2coefficient = New System.Windows.Forms.NumericUpDown()
        Me.lblY2coefficient = New System.Windows.Forms.Label()
        Me.grpCompensation = New System.Windows.Forms.GroupBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.nudHeight = New System.Windows.Forms.NumericUpDown()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.nudWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblCoefficients = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearAllToZeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDAQFringeHeight = New System.Windows.Forms.Label()
        Me.nudDAQFringeHeight = New System.Windows.Forms.NumericUpDown()
        Me.nudFringeValue = New System.Windows.Forms.NumericUpDown()
        Me.lblFringeValue = New System.Windows.Forms.Label()
        Me.panInfoAndCalibration = New System.Windows.Forms.Panel()
        Me.grpInformation = New System.Windows.Forms.GroupBox()
        Me.lblRuledSizeValue = New System.Windows.Forms.Label()
        Me.lblRuledSize = New System.Windows.Forms.Label()
        Me.lblPitchOrFrequencyValue = New System.Windows.Forms.Label()
        Me.lblPitchOrFrequency = New System.Windows.Forms.Label()
        Me.lblSerialNumberValue = New System.Windows.Forms.Label()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.grpCalibration = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudConstantCoefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudXcoefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudyCoefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudXYcoefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudx2coefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudY2coefficient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCompensation.SuspendLayout()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.nudDAQFringeHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFringeValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panInfoAndCalibration.SuspendLayout()
        Me.grpInformation.SuspendLayout()
        Me.grpCalibration.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(244, 316)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 5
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
        'lblConstant
        '
        Me.lblConstant.AutoSize = True
        Me.lblConstant.Location = New System.Drawing.Point(21, 128)
        Me.lblConstant.Name = "lblConstant"
        Me.lblConstant.Size = New System.Drawing.Size(49, 13)
        Me.lblConstant.TabIndex = 6
        Me.lblConstant.Text = "Constant"
        '
        'nudConstantCoefficient
        '
        Me.nudConstantCoefficient.DecimalPlaces = 5
        Me.nudConstantCoefficient.Location = New System.Drawing.Point(78, 126)
        Me.nudConstantCoefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudConstantCoefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudConstantCoefficient.Name = "nudConstantCoefficient"
        Me.nudConstantCoefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudConstantCoefficient.TabIndex = 7
        '
        'nudXcoefficient
        '
        Me.nudXcoefficient.DecimalPlaces = 5
        Me.nudXcoefficient.Location = New System.Drawing.Point(78, 152)
        Me.nudXcoefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudXcoefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudXcoefficient.Name = "nudXcoefficient"
        Me.nudXcoefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudXcoefficient.TabIndex = 9
        '
        'lblXcoefficient
        '
        Me.lblXcoefficient.AutoSize = True
        Me.lblXcoefficient.Location = New System.Drawing.Point(56, 154)
        Me.lblXcoefficient.Name = "lblXcoefficient"
        Me.lblXcoefficient.Size = New System.Drawing.Size(12, 13)
        Me.lblXcoefficient.TabIndex = 8
        Me.lblXcoefficient.Text = "x"
        '
        'nudyCoefficient
        '
        Me.nudyCoefficient.DecimalPlaces = 5
        Me.nudyCoefficient.Location = New System.Drawing.Point(78, 178)
        Me.nudyCoefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudyCoefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudyCoefficient.Name = "nudyCoefficient"
        Me.nudyCoefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudyCoefficient.TabIndex = 11
        '
        'yCoefficient
        '
        Me.yCoefficient.AutoSize = True
        Me.yCoefficient.Location = New System.Drawing.Point(56, 180)
        Me.yCoefficient.Name = "yCoefficient"
        Me.yCoefficient.Size = New System.Drawing.Size(12, 13)
        Me.yCoefficient.TabIndex = 10
        Me.yCoefficient.Text = "y"
        '
        'nudXYcoefficient
        '
        Me.nudXYcoefficient.DecimalPlaces = 5
        Me.nudXYcoefficient.Location = New System.Drawing.Point(78, 204)
        Me.nudXYcoefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudXYcoefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudXYcoefficient.Name = "nudXYcoefficient"
        Me.nudXYcoefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudXYcoefficient.TabIndex = 13
        '
        'lblXYcoefficient
        '
        Me.lblXYcoefficient.AutoSize = True
        Me.lblXYcoefficient.Location = New System.Drawing.Point(51, 206)
        Me.lblXYcoefficient.Name = "lblXYcoefficient"
        Me.lblXYcoefficient.Size = New System.Drawing.Size(17, 13)
        Me.lblXYcoefficient.TabIndex = 12
        Me.lblXYcoefficient.Text = "xy"
        '
        'nudx2coefficient
        '
        Me.nudx2coefficient.DecimalPlaces = 5
        Me.nudx2coefficient.Location = New System.Drawing.Point(78, 230)
        Me.nudx2coefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudx2coefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudx2coefficient.Name = "nudx2coefficient"
        Me.nudx2coefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudx2coefficient.TabIndex = 15
        '
        'lblX2coefficient
        '
        Me.lblX2coefficient.AutoSize = True
        Me.lblX2coefficient.Location = New System.Drawing.Point(49, 232)
        Me.lblX2coefficient.Name = "lblX2coefficient"
        Me.lblX2coefficient.Size = New System.Drawing.Size(18, 13)
        Me.lblX2coefficient.TabIndex = 14
        Me.lblX2coefficient.Text = "x2"
        '
        'nudY2coefficient
        '
        Me.nudY2coefficient.DecimalPlaces = 5
        Me.nudY2coefficient.Location = New System.Drawing.Point(78, 256)
        Me.nudY2coefficient.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudY2coefficient.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudY2coefficient.Name = "nudY2coefficient"
        Me.nudY2coefficient.Size = New System.Drawing.Size(77, 20)
        Me.nudY2coefficient.TabIndex = 17
        '
        'lblY2coefficient
        '
        Me.lblY2coefficient.AutoSize = True
        Me.lblY2coefficient.Location = New System.Drawing.Point(49, 258)
        Me.lblY2coefficient.Name = "lblY2coefficient"
        Me.lblY2coefficient.Size = New System.Drawing.Size(18, 13)
        Me.lblY2coefficient.TabIndex = 16
        Me.lblY2coefficient.Text = "y2"
        '
        'grpCompensation
        '
        Me.grpCompensation.Controls.Add(Me.lblHeight)
        Me.grpCompensation.Controls.Add(Me.nudHeight)
        Me.grpCompensation.Controls.Add(Me.lblWidth)
        Me.grpCompensation.Controls.Add(Me.lblArea)
        Me.grpCompensation.Controls.Add(Me.nudWidth)
        Me.grpCompensation.Controls.Add(Me.lblCoefficients)
        Me.grpCompensation.Controls.Add(Me.nudY2coefficient)
        Me.grpCompensation.Controls.Add(Me.lblConstant)
        Me.grpCompensation.Controls.Add(Me.lblY2coefficient)
        Me.grpCompensation.Controls.Add(Me.nudConstantCoefficient)
        Me.grpCompensation.Controls.Add(Me.nudx2coefficient)
        Me.grpCompensation.Controls.Add(Me.lblXcoefficient)
        Me.grpCompensation.Controls.Add(Me.lblX2coefficient)
        Me.grpCompensation.Controls.Add(Me.nudXcoefficient)
        Me.grpCompensation.Controls.Add(Me.nudXYcoefficient)
        Me.grpCompensation.Controls.Add(Me.yCoefficient)
        Me.grpCompensation.Controls.Add(Me.lblXYcoefficient)
        Me.grpCompensation.Controls.Add(Me.nudyCoefficient)
        Me.grpCompensation.Location = New System.Drawing.Point(207, 12)
        Me.grpCompensation.Name = "grpCompensation"
        Me.grpCompensation.Size = New System.Drawing.Size(181, 294)
        Me.grpCompensation.TabIndex = 1
        Me.grpCompensation.TabStop = False
        Me.grpCompensation.Text = "Compensation"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(102, 46)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblHeight.TabIndex = 2
        Me.lblHeight.Text = "Height (in)"
        '
        'nudHeight
        '
        Me.nudHeight.DecimalPlaces = 2
        Me.nudHeight.Location = New System.Drawing.Point(98, 62)
        Me.nudHeight.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudHeight.Name = "nudHeight"
        Me.nudHeight.Size = New System.Drawing.Size(66, 20)
        Me.nudHeight.TabIndex = 4
        Me.nudHeight.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(25, 46)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(52, 13)
        Me.lblWidth.TabIndex = 1
        Me.lblWidth.Text = "Width (in)"
        '
        'lblArea
        '
        Me.lblArea.AutoSize = True
        Me.lblArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea.Location = New System.Drawing.Point(74, 26)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(33, 13)
        Me.lblArea.TabIndex = 0
        Me.lblArea.Text = "Area"
        '
        'nudWidth
        '
        Me.nudWidth.DecimalPlaces = 2
        Me.nudWidth.Location = New System.Drawing.Point(18, 62)
        Me.nudWidth.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudWidth.Name = "nudWidth"
        Me.nudWidth.Size = New System.Drawing.Size(66, 20)
        Me.nudWidth.TabIndex = 3
        Me.nudWidth.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'lblCoefficients
        '
        Me.lblCoefficients.AutoSize = True
        Me.lblCoefficients.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficients.Location = New System.Drawing.Point(53, 104)
        Me.lblCoefficients.Name = "lblCoefficients"
        Me.lblCoefficients.Size = New System.Drawing.Size(74, 13)
        Me.lblCoefficients.TabIndex = 5
        Me.lblCoefficients.Text = "Coefficients"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllToZeroToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 26)
        '
        'ClearAllToZeroToolStripMenuItem
        '
        Me.ClearAllToZeroToolStripMenuItem.Name = "ClearAllToZeroToolStripMenuItem"
        Me.ClearAllToZeroToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ClearAllToZeroToolStripMenuItem.Text = "Clear All To Zero"
        '
        'lblDAQFringeHeight
        '
        Me.lblDAQFringeHeight.AutoSize = True
        Me.lblDAQFringeHeight.Location = New System.Drawing.Point(29, 29)
        Me.lblDAQFringeHeight.Name = "lblDAQFringeHeight"
        Me.lblDAQFringeHeight.Size = New System.Drawing.Size(122, 13)
        Me.lblDAQFringeHeight.TabIndex = 0
        Me.lblDAQFringeHeight.Text = "DAQ Fringe Height (mils)"
        '
        'nudDAQFringeHeight
        '
        Me.nudDAQFringeHeight.DecimalPlaces = 5
        Me.nudDAQFringeHeight.Location = New System.Drawing.Point(52, 50)
        Me.nudDAQFringeHeight.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudDAQFringeHeight.Name = "nudDAQFringeHeight"
        Me.nudDAQFringeHeight.Size = New System.Drawing.Size(77, 20)
        Me.nudDAQFringeHeight.TabIndex = 1
        '
        'nudFringeValue
        '
        Me.nudFringeValue.DecimalPlaces = 5
        Me.nudFringeValue.Location = New System.Drawing.Point(52, 106)
        Me.nudFringeValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudFringeValue.Name = "nudFringeValue"
        Me.nudFringeValue.Size = New System.Drawing.Size(77, 20)
        Me.nudFringeValue.TabIndex = 3
        '
        'lblFringeValue
        '
        Me.lblFringeValue.AutoSize = True
        Me.lblFringeValue.Location = New System.Drawing.Point(44, 85)
        Me.lblFringeValue.Name = "lblFringeValue"
        Me.lblFringeValue.Size = New System.Drawing.Size(92, 13)
        Me.lblFringeValue.TabIndex = 2
        Me.lblFringeValue.Text = "Fringe Value (mils)"
        '
        'panInfoAndCalibration
        '
        Me.panInfoAndCalibration.Controls.Add(Me.grpInformation)
        Me.panInfoAndCalibration.Controls.Add(Me.grpCalibration)
        Me.panInfoAndCalibration.Location = New System.Drawing.Point(12, 12)
        Me.panInfoAndCalibration.Name = "panInfoAndCalibration"
        Me.panInfoAndCalibration.Size = New System.Drawing.Size(183, 294)
        Me.panInfoAndCalibration.TabIndex = 0
        '
        'grpInformation
        '
        Me.grpInformation.Controls.Add(Me.lblRuledSizeValue)
        Me.grpInformation.Controls.Add(Me.lblRuledSize)
        Me.grpInformation.Controls.Add(Me.lblPitchOrFrequencyValue)
        Me.grpInformation.Controls.Add(Me.lblPitchOrFrequency)
        Me.grpInformation.Controls.Add(Me.lblSerialNumberValue)
        Me.grpInformation.Controls.Add(Me.lblSerialNumber)
        Me.grpInformation.Location = New System.Drawing.Point(1, 0)
        Me.grpInformation.Name = "grpInformation"
        Me.grpInformation.Size = New System.Drawing.Size(181, 141)
        Me.grpInformation.TabIndex = 0
        Me.grpInformation.TabStop = False
        Me.grpInformation.Text = "Information"
        '
        'lblRuledSizeValue
        '
        Me.lblRuledSizeValue.Enabled = False
        Me.lblRuledSizeValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuledSizeValue.Location = New System.Drawing.Point(10, 118)
        Me.lblRuledSizeValue.Name = "lblRuledSizeValue"
        Me.lblRuledSizeValue.Size = New System.Drawing.Size(160, 13)
        Me.lblRuledSizeValue.TabIndex = 5
        Me.lblRuledSizeValue.Text = "Ruled Size Value"
        Me.lblRuledSizeValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuledSize
        '
        Me.lblRuledSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuledSize.Location = New System.Drawing.Point(10, 103)
        Me.lblRuledSize.Name = "lblRuledSize"
        Me.lblRuledSize.Size = New System.Drawing.Size(160, 13)
        Me.lblRuledSize.TabIndex = 4
        Me.lblRuledSize.Text = "Ruled Size"
        Me.lblRuledSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPitchOrFrequencyValue
        '
        Me.lblPitchOrFrequencyValue.Enabled = False
        Me.lblPitchOrFrequencyValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitchOrFrequencyValue.Location = New System.Drawing.Point(10, 77)
        Me.lblPitchOrFrequencyValue.Name = "lblPitchOrFrequencyValue"
        Me.lblPitchOrFrequencyValue.Size = New System.Drawing.Size(160, 13)
        Me.lblPitchOrFrequencyValue.TabIndex = 3
        Me.lblPitchOrFrequencyValue.Text = "Pitch Or Frequency Value"
        Me.lblPitchOrFrequencyValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPitchOrFrequency
        '
        Me.lblPitchOrFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitchOrFrequency.Location = New System.Drawing.Point(10, 62)
        Me.lblPitchOrFrequency.Name = "lblPitchOrFrequency"
        Me.lblPitchOrFrequency.Size = New System.Drawing.Size(160, 13)
        Me.lblPitchOrFrequency.TabIndex = 2
        Me.lblPitchOrFrequency.Text = "PitchOrFrequency"
        Me.lblPitchOrFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSerialNumberValue
        '
        Me.lblSerialNumberValue.Enabled = False
        Me.lblSerialNumberValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumberValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSerialNumberValue.Location = New System.Drawing.Point(10, 37)
        Me.lblSerialNumberValue.Name = "lblSerialNumberValue"
        Me.lblSerialNumberValue.Size = New System.Drawing.Size(160, 13)
        Me.lblSerialNumberValue.TabIndex = 1
        Me.lblSerialNumberValue.Text = "Serial Number Value"
        Me.lblSerialNumberValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.AutoSize = True
        Me.lblSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(54, 22)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(73, 13)
        Me.lblSerialNumber.TabIndex = 0
        Me.lblSerialNumber.Text = "Serial Number"
        Me.lblSerialNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpCalibration
        '
        Me.grpCalibration.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpCalibration.Controls.Add(Me.nudDAQFringeHeight)
        Me.grpCalibration.Controls.Add(Me.lblDAQFringeHeight)
        Me.grpCalibration.Controls.Add(Me.lblFringeValue)
        Me.grpCalibration.Controls.Add(Me.nudFringeValue)
        Me.grpCalibration.Location = New System.Drawing.Point(1, 151)
        Me.grpCalibration.Name = "grpCalibration"
        Me.grpCalibration.Size = New System.Drawing.Size(181, 143)
        Me.grpCalibration.TabIndex = 1
        Me.grpCalibration.TabStop = False
        Me.grpCalibration.Text = "Calibration"
        '
        'frmEditGrating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 357)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpCompensation)
        Me.Controls.Add(Me.panInfoAndCalibration)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditGrating"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Grating"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudConstantCoefficient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudXcoefficient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudyCoefficient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudXYcoefficient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudx2coefficient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudY2coefficient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCompensation.ResumeLayout(False)
        Me.grpCompensation.PerformLayout()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.nudDAQFringeHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFringeValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panInfoAndCalibration.ResumeLayout(False)
        Me.grpInformation.ResumeLayout(False)
        Me.grpInformation.PerformLayout()
        Me.grpCalibration.ResumeLayout(False)
        Me.grpCalibration.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblConstant As System.Windows.Forms.Label
    Friend WithEvents nudConstantCoefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudXcoefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblXcoefficient As System.Windows.Forms.Label
    Friend WithEvents nudyCoefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents yCoefficient As System.Windows.Forms.Label
    Friend WithEvents nudXYcoefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblXYcoefficient As System.Windows.Forms.Label
    Friend WithEvents nudx2coefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblX2coefficient As System.Windows.Forms.Label
    Friend WithEvents nudY2coefficient As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblY2coefficient As System.Windows.Forms.Label
    Friend WithEvents grpCompensation As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearAllToZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDAQFringeHeight As System.Windows.Forms.Label
    Friend WithEvents nudDAQFringeHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFringeValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFringeValue As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents lblCoefficients As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents nudHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents nudWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents panInfoAndCalibration As System.Windows.Forms.Panel
    Friend WithEvents grpCalibration As System.Windows.Forms.GroupBox
    Friend WithEvents grpInformation As System.Windows.Forms.GroupBox
    Friend WithEvents lblSerialNumberValue As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblRuledSizeValue As System.Windows.Forms.Label
    Friend WithEvents lblRuledSize As System.Windows.Forms.Label
    Friend WithEvents lblPitchOrFrequencyValue As System.Windows.Forms.Label
    Friend WithEvents lblPitchOrFrequency As System.Windows.Forms.Label
End Class
