<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftImage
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
        Me.nudShiftX = New System.Windows.Forms.NumericUpDown
        Me.nudShiftY = New System.Windows.Forms.NumericUpDown
        Me.lblXdirection = New System.Windows.Forms.Label
        Me.lblYdirection = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudShiftX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShiftY, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(123, 92)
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
        'nudShiftX
        '
        Me.nudShiftX.Location = New System.Drawing.Point(57, 41)
        Me.nudShiftX.Name = "nudShiftX"
        Me.nudShiftX.Size = New System.Drawing.Size(70, 20)
        Me.nudShiftX.TabIndex = 0
        '
        'nudShiftY
        '
        Me.nudShiftY.Location = New System.Drawing.Point(153, 41)
        Me.nudShiftY.Name = "nudShiftY"
        Me.nudShiftY.Size = New System.Drawing.Size(70, 20)
        Me.nudShiftY.TabIndex = 1
        '
        'lblXdirection
        '
        Me.lblXdirection.AutoSize = True
        Me.lblXdirection.Location = New System.Drawing.Point(63, 25)
        Me.lblXdirection.Name = "lblXdirection"
        Me.lblXdirection.Size = New System.Drawing.Size(59, 13)
        Me.lblXdirection.TabIndex = 3
        Me.lblXdirection.Text = "X-Direction"
        '
        'lblYdirection
        '
        Me.lblYdirection.AutoSize = True
        Me.lblYdirection.Location = New System.Drawing.Point(159, 25)
        Me.lblYdirection.Name = "lblYdirection"
        Me.lblYdirection.Size = New System.Drawing.Size(59, 13)
        Me.lblYdirection.TabIndex = 4
        Me.lblYdirection.Text = "Y-Direction"
        '
        'frmShiftImage
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(281, 133)
        Me.Controls.Add(Me.lblYdirection)
        Me.Controls.Add(Me.lblXdirection)
        Me.Controls.Add(Me.nudShiftY)
        Me.Controls.Add(Me.nudShiftX)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftImage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Shift Image"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudShiftX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShiftY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents nudShiftX As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudShiftY As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblXdirection As System.Windows.Forms.Label
    Friend WithEvents lblYdirection As System.Windows.Forms.Label

End Class
