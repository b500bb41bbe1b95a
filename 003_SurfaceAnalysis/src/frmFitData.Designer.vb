<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFitData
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
        Me.rbtPolynomial = New System.Windows.Forms.RadioButton()
        Me.nudPolynomialOrder = New System.Windows.Forms.NumericUpDown()
        Me.lblOrder = New System.Windows.Forms.Label()
        Me.chkRetainMaskedPoints = New System.Windows.Forms.CheckBox()
        Me.rbtSphere = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudPolynomialOrder, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(181, 131)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'rbtPolynomial
        '
        Me.rbtPolynomial.AutoSize = True
        Me.rbtPolynomial.Location = New System.Drawing.Point(24, 23)
        Me.rbtPolynomial.Name = "rbtPolynomial"
        Me.rbtPolynomial.Size = New System.Drawing.Size(75, 17)
        Me.rbtPolynomial.TabIndex = 0
        Me.rbtPolynomial.TabStop = True
        Me.rbtPolynomial.Text = "Polynomial"
        Me.rbtPolynomial.UseVisualStyleBackColor = True
        '
        'nudPolynomialOrder
        '
        Me.nudPolynomialOrder.Location = New System.Drawing.Point(149, 23)
        Me.nudPolynomialOrder.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPolynomialOrder.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPolynomialOrder.Name = "nudPolynomialOrder"
        Me.nudPolynomialOrder.Size = New System.Drawing.Size(36, 20)
        Me.nudPolynomialOrder.TabIndex = 3
        Me.nudPolynomialOrder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPolynomialOrder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblOrder
        '
        Me.lblOrder.AutoSize = True
        Me.lblOrder.Location = New System.Drawing.Point(116, 25)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(33, 13)
        Me.lblOrder.TabIndex = 2
        Me.lblOrder.Text = "Order"
        '
        'chkRetainMaskedPoints
        '
        Me.chkRetainMaskedPoints.AutoSize = True
        Me.chkRetainMaskedPoints.Location = New System.Drawing.Point(24, 95)
        Me.chkRetainMaskedPoints.Name = "chkRetainMaskedPoints"
        Me.chkRetainMaskedPoints.Size = New System.Drawing.Size(130, 17)
        Me.chkRetainMaskedPoints.TabIndex = 4
        Me.chkRetainMaskedPoints.Text = "Retain Masked Points"
        Me.chkRetainMaskedPoints.UseVisualStyleBackColor = True
        '
        'rbtSphere
        '
        Me.rbtSphere.AutoSize = True
        Me.rbtSphere.Location = New System.Drawing.Point(24, 57)
        Me.rbtSphere.Name = "rbtSphere"
        Me.rbtSphere.Size = New System.Drawing.Size(59, 17)
        Me.rbtSphere.TabIndex = 1
        Me.rbtSphere.TabStop = True
        Me.rbtSphere.Text = "Sphere"
        Me.rbtSphere.UseVisualStyleBackColor = True
        '
        'frmFitData
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 172)
        Me.Controls.Add(Me.rbtSphere)
        Me.Controls.Add(Me.chkRetainMaskedPoints)
        Me.Controls.Add(Me.lblOrder)
        Me.Controls.Add(Me.nudPolynomialOrder)
        Me.Controls.Add(Me.rbtPolynomial)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFitData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fit Data"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudPolynomialOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents rbtPolynomial As System.Windows.Forms.RadioButton
    Friend WithEvents nudPolynomialOrder As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOrder As System.Windows.Forms.Label
    Friend WithEvents chkRetainMaskedPoints As System.Windows.Forms.CheckBox
    Friend WithEvents rbtSphere As System.Windows.Forms.RadioButton

End Class
