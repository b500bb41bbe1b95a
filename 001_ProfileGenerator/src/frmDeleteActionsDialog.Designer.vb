<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteActionsDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.nudEndingStep = New System.Windows.Forms.NumericUpDown
        Me.lblEndingStep = New System.Windows.Forms.Label
        Me.nudStartingStep = New System.Windows.Forms.NumericUpDown
        Me.lblStartingStep = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudEndingStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartingStep, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(143, 89)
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
        'nudEndingStep
        '
        Me.nudEndingStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudEndingStep.Location = New System.Drawing.Point(165, 42)
        Me.nudEndingStep.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.nudEndingStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudEndingStep.Name = "nudEndingStep"
        Me.nudEndingStep.Size = New System.Drawing.Size(66, 19)
        Me.nudEndingStep.TabIndex = 61
        Me.nudEndingStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblEndingStep
        '
        Me.lblEndingStep.AutoSize = True
        Me.lblEndingStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndingStep.Location = New System.Drawing.Point(166, 26)
        Me.lblEndingStep.Name = "lblEndingStep"
        Me.lblEndingStep.Size = New System.Drawing.Size(65, 13)
        Me.lblEndingStep.TabIndex = 62
        Me.lblEndingStep.Text = "Ending Step"
        '
        'nudStartingStep
        '
        Me.nudStartingStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartingStep.Location = New System.Drawing.Point(70, 42)
        Me.nudStartingStep.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.nudStartingStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartingStep.Name = "nudStartingStep"
        Me.nudStartingStep.Size = New System.Drawing.Size(66, 19)
        Me.nudStartingStep.TabIndex = 59
        Me.nudStartingStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblStartingStep
        '
        Me.lblStartingStep.AutoSize = True
        Me.lblStartingStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartingStep.Location = New System.Drawing.Point(69, 25)
        Me.lblStartingStep.Name = "lblStartingStep"
        Me.lblStartingStep.Size = New System.Drawing.Size(68, 13)
        Me.lblStartingStep.TabIndex = 60
        Me.lblStartingStep.Text = "Starting Step"
        '
        'frmDeleteActionsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(301, 130)
        Me.Controls.Add(Me.nudEndingStep)
        Me.Controls.Add(Me.lblEndingStep)
        Me.Controls.Add(Me.nudStartingStep)
        Me.Controls.Add(Me.lblStartingStep)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeleteActionsDialog"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Delete Actions"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudEndingStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartingStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents nudEndingStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEndingStep As System.Windows.Forms.Label
    Friend WithEvents nudStartingStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStartingStep As System.Windows.Forms.Label
End Class
