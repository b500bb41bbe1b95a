<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditPointDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.nudPointTemperature = New System.Windows.Forms.NumericUpDown()
        Me.nudPointStep = New System.Windows.Forms.NumericUpDown()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.lblStep = New System.Windows.Forms.Label()
        Me.lblPreviousPoint = New System.Windows.Forms.Label()
        Me.lblNextPoint = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudPointTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPointStep, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(195, 143)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'nudPointTemperature
        '
        Me.nudPointTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPointTemperature.Location = New System.Drawing.Point(150, 91)
        Me.nudPointTemperature.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.nudPointTemperature.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPointTemperature.Name = "nudPointTemperature"
        Me.nudPointTemperature.Size = New System.Drawing.Size(54, 19)
        Me.nudPointTemperature.TabIndex = 19
        Me.nudPointTemperature.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudPointStep
        '
        Me.nudPointStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPointStep.Location = New System.Drawing.Point(144, 36)
        Me.nudPointStep.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.nudPointStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPointStep.Name = "nudPointStep"
        Me.nudPointStep.Size = New System.Drawing.Size(66, 19)
        Me.nudPointStep.TabIndex = 18
        Me.nudPointStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTemperature
        '
        Me.lblTemperature.AutoSize = True
        Me.lblTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.Location = New System.Drawing.Point(142, 71)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(67, 13)
        Me.lblTemperature.TabIndex = 21
        Me.lblTemperature.Text = "Temperature"
        '
        'lblStep
        '
        Me.lblStep.AutoSize = True
        Me.lblStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep.Location = New System.Drawing.Point(163, 18)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(29, 13)
        Me.lblStep.TabIndex = 20
        Me.lblStep.Text = "Step"
        '
        'lblPreviousPoint
        '
        Me.lblPreviousPoint.Location = New System.Drawing.Point(22, 33)
        Me.lblPreviousPoint.Name = "lblPreviousPoint"
        Me.lblPreviousPoint.Size = New System.Drawing.Size(93, 78)
        Me.lblPreviousPoint.TabIndex = 22
        Me.lblPreviousPoint.Text = "Previous Point"
        Me.lblPreviousPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNextPoint
        '
        Me.lblNextPoint.Location = New System.Drawing.Point(238, 33)
        Me.lblNextPoint.Name = "lblNextPoint"
        Me.lblNextPoint.Size = New System.Drawing.Size(93, 78)
        Me.lblNextPoint.TabIndex = 23
        Me.lblNextPoint.Text = "Next Point"
        Me.lblNextPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEditPointDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(353, 184)
        Me.Controls.Add(Me.lblNextPoint)
        Me.Controls.Add(Me.lblPreviousPoint)
        Me.Controls.Add(Me.nudPointTemperature)
        Me.Controls.Add(Me.nudPointStep)
        Me.Controls.Add(Me.lblTemperature)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblStep)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditPointDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Point"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudPointTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPointStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents nudPointTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPointStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTemperature As System.Windows.Forms.Label
    Friend WithEvents lblStep As System.Windows.Forms.Label
    Friend WithEvents lblPreviousPoint As System.Windows.Forms.Label
    Friend WithEvents lblNextPoint As System.Windows.Forms.Label

End Class
