<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotionControl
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
        Me.lblJogSpeed = New System.Windows.Forms.Label
        Me.lblCurrentPosition = New System.Windows.Forms.Label
        Me.lblPosition = New System.Windows.Forms.Label
        Me.cmbJogSpeed = New System.Windows.Forms.ComboBox
        Me.fraPosition = New System.Windows.Forms.Panel
        Me.rbtRelative = New System.Windows.Forms.RadioButton
        Me.rbtAbsolute = New System.Windows.Forms.RadioButton
        Me.btnResetToZero = New System.Windows.Forms.Button
        Me.btnJogNear = New System.Windows.Forms.Button
        Me.btnJogFar = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.fraPosition.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblJogSpeed
        '
        Me.lblJogSpeed.AutoSize = True
        Me.lblJogSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJogSpeed.Location = New System.Drawing.Point(28, 11)
        Me.lblJogSpeed.Name = "lblJogSpeed"
        Me.lblJogSpeed.Size = New System.Drawing.Size(58, 13)
        Me.lblJogSpeed.TabIndex = 0
        Me.lblJogSpeed.Text = "Jog Speed"
        '
        'lblCurrentPosition
        '
        Me.lblCurrentPosition.BackColor = System.Drawing.SystemColors.Control
        Me.lblCurrentPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurrentPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurrentPosition.Location = New System.Drawing.Point(-1, 168)
        Me.lblCurrentPosition.Name = "lblCurrentPosition"
        Me.lblCurrentPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurrentPosition.Size = New System.Drawing.Size(117, 13)
        Me.lblCurrentPosition.TabIndex = 5
        Me.lblCurrentPosition.Text = "POSITION"
        Me.lblCurrentPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosition
        '
        Me.lblPosition.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPosition.Location = New System.Drawing.Point(-1, 147)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPosition.Size = New System.Drawing.Size(117, 13)
        Me.lblPosition.TabIndex = 4
        Me.lblPosition.Text = "Position (mils)"
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbJogSpeed
        '
        Me.cmbJogSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJogSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbJogSpeed.Location = New System.Drawing.Point(20, 27)
        Me.cmbJogSpeed.Name = "cmbJogSpeed"
        Me.cmbJogSpeed.Size = New System.Drawing.Size(74, 21)
        Me.cmbJogSpeed.TabIndex = 1
        '
        'fraPosition
        '
        Me.fraPosition.AutoSize = True
        Me.fraPosition.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.fraPosition.BackColor = System.Drawing.SystemColors.Control
        Me.fraPosition.Controls.Add(Me.rbtRelative)
        Me.fraPosition.Controls.Add(Me.rbtAbsolute)
        Me.fraPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraPosition.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPosition.Location = New System.Drawing.Point(19, 197)
        Me.fraPosition.Name = "fraPosition"
        Me.fraPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPosition.Size = New System.Drawing.Size(77, 46)
        Me.fraPosition.TabIndex = 6
        '
        'rbtRelative
        '
        Me.rbtRelative.AutoSize = True
        Me.rbtRelative.BackColor = System.Drawing.SystemColors.Control
        Me.rbtRelative.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbtRelative.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtRelative.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtRelative.Location = New System.Drawing.Point(7, 26)
        Me.rbtRelative.Name = "rbtRelative"
        Me.rbtRelative.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbtRelative.Size = New System.Drawing.Size(64, 17)
        Me.rbtRelative.TabIndex = 1
        Me.rbtRelative.Text = "Relative"
        Me.rbtRelative.UseVisualStyleBackColor = False
        '
        'rbtAbsolute
        '
        Me.rbtAbsolute.AutoSize = True
        Me.rbtAbsolute.BackColor = System.Drawing.SystemColors.Control
        Me.rbtAbsolute.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbtAbsolute.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtAbsolute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtAbsolute.Location = New System.Drawing.Point(8, 3)
        Me.rbtAbsolute.Name = "rbtAbsolute"
        Me.rbtAbsolute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbtAbsolute.Size = New System.Drawing.Size(66, 17)
        Me.rbtAbsolute.TabIndex = 0
        Me.rbtAbsolute.Text = "Absolute"
        Me.rbtAbsolute.UseVisualStyleBackColor = False
        '
        'btnResetToZero
        '
        Me.btnResetToZero.BackColor = System.Drawing.SystemColors.Control
        Me.btnResetToZero.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnResetToZero.Enabled = False
        Me.btnResetToZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetToZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetToZero.Location = New System.Drawing.Point(11, 253)
        Me.btnResetToZero.Name = "btnResetToZero"
        Me.btnResetToZero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnResetToZero.Size = New System.Drawing.Size(92, 35)
        Me.btnResetToZero.TabIndex = 7
        Me.btnResetToZero.Text = "Reset to Zero"
        Me.btnResetToZero.UseVisualStyleBackColor = False
        '
        'btnJogNear
        '
        Me.btnJogNear.BackColor = System.Drawing.SystemColors.Control
        Me.btnJogNear.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnJogNear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJogNear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnJogNear.Location = New System.Drawing.Point(11, 100)
        Me.btnJogNear.Name = "btnJogNear"
        Me.btnJogNear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnJogNear.Size = New System.Drawing.Size(93, 35)
        Me.btnJogNear.TabIndex = 3
        Me.btnJogNear.Text = "Jog Near"
        Me.btnJogNear.UseVisualStyleBackColor = False
        '
        'btnJogFar
        '
        Me.btnJogFar.BackColor = System.Drawing.SystemColors.Control
        Me.btnJogFar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnJogFar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJogFar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnJogFar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnJogFar.Location = New System.Drawing.Point(11, 55)
        Me.btnJogFar.Name = "btnJogFar"
        Me.btnJogFar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnJogFar.Size = New System.Drawing.Size(93, 36)
        Me.btnJogFar.TabIndex = 2
        Me.btnJogFar.Text = "Jog Far"
        Me.btnJogFar.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbJogSpeed)
        Me.Panel1.Controls.Add(Me.lblJogSpeed)
        Me.Panel1.Controls.Add(Me.btnJogFar)
        Me.Panel1.Controls.Add(Me.lblCurrentPosition)
        Me.Panel1.Controls.Add(Me.btnJogNear)
        Me.Panel1.Controls.Add(Me.lblPosition)
        Me.Panel1.Controls.Add(Me.btnResetToZero)
        Me.Panel1.Controls.Add(Me.fraPosition)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(117, 300)
        Me.Panel1.TabIndex = 0
        '
        'frmMotionControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(117, 300)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmMotionControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMotionControl"
        Me.fraPosition.ResumeLayout(False)
        Me.fraPosition.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblJogSpeed As System.Windows.Forms.Label
    Public WithEvents lblCurrentPosition As System.Windows.Forms.Label
    Public WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents cmbJogSpeed As System.Windows.Forms.ComboBox
    Public WithEvents fraPosition As System.Windows.Forms.Panel
    Public WithEvents rbtRelative As System.Windows.Forms.RadioButton
    Public WithEvents rbtAbsolute As System.Windows.Forms.RadioButton
    Public WithEvents btnResetToZero As System.Windows.Forms.Button
    Public WithEvents btnJogNear As System.Windows.Forms.Button
    Public WithEvents btnJogFar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
