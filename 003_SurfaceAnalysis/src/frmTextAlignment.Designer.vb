Partial Public Class frmTextAlignment
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	Friend WithEvents rbtTopLeft As System.Windows.Forms.RadioButton
	Friend WithEvents rbtTopCenter As System.Windows.Forms.RadioButton
	Friend WithEvents rbtTopRight As System.Windows.Forms.RadioButton
	Friend WithEvents rbtMiddleLeft As System.Windows.Forms.RadioButton
	Friend WithEvents rbtMiddleCenter As System.Windows.Forms.RadioButton
	Friend WithEvents rbtMiddleRight As System.Windows.Forms.RadioButton
	Friend WithEvents rbtBottomLeft As System.Windows.Forms.RadioButton
	Friend WithEvents rbtBottomCenter As System.Windows.Forms.RadioButton
	Friend WithEvents rbtBottomRight As System.Windows.Forms.RadioButton
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.rbtTopLeft = New System.Windows.Forms.RadioButton
		Me.rbtTopCenter = New System.Windows.Forms.RadioButton
		Me.rbtTopRight = New System.Windows.Forms.RadioButton
		Me.rbtMiddleLeft = New System.Windows.Forms.RadioButton
		Me.rbtMiddleCenter = New System.Windows.Forms.RadioButton
		Me.rbtMiddleRight = New System.Windows.Forms.RadioButton
		Me.rbtBottomLeft = New System.Windows.Forms.RadioButton
		Me.rbtBottomCenter = New System.Windows.Forms.RadioButton
		Me.rbtBottomRight = New System.Windows.Forms.RadioButton
		Me.SuspendLayout()
		'
		'rbtTopLeft
		'
		Me.rbtTopLeft.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtTopLeft.Name = "rbtTopLeft"
		Me.rbtTopLeft.Size = New System.Drawing.Size(64, 32)
		Me.rbtTopLeft.TabIndex = 0
		Me.rbtTopLeft.Text = "Name"
		Me.rbtTopLeft.TextAlign = System.Drawing.ContentAlignment.TopLeft
		'
		'rbtTopCenter
		'
		Me.rbtTopCenter.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtTopCenter.Location = New System.Drawing.Point(64, 0)
		Me.rbtTopCenter.Name = "rbtTopCenter"
		Me.rbtTopCenter.Size = New System.Drawing.Size(64, 32)
		Me.rbtTopCenter.TabIndex = 1
		Me.rbtTopCenter.Text = "Name"
		Me.rbtTopCenter.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'rbtTopRight
		'
		Me.rbtTopRight.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtTopRight.Location = New System.Drawing.Point(128, 0)
		Me.rbtTopRight.Name = "rbtTopRight"
		Me.rbtTopRight.Size = New System.Drawing.Size(64, 32)
		Me.rbtTopRight.TabIndex = 2
		Me.rbtTopRight.Text = "Name"
		Me.rbtTopRight.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'rbtMiddleLeft
		'
		Me.rbtMiddleLeft.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtMiddleLeft.Location = New System.Drawing.Point(0, 32)
		Me.rbtMiddleLeft.Name = "rbtMiddleLeft"
		Me.rbtMiddleLeft.Size = New System.Drawing.Size(64, 32)
		Me.rbtMiddleLeft.TabIndex = 3
		Me.rbtMiddleLeft.Text = "Name"
		'
		'rbtMiddleCenter
		'
		Me.rbtMiddleCenter.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtMiddleCenter.Checked = True
		Me.rbtMiddleCenter.Location = New System.Drawing.Point(64, 32)
		Me.rbtMiddleCenter.Name = "rbtMiddleCenter"
		Me.rbtMiddleCenter.Size = New System.Drawing.Size(64, 32)
		Me.rbtMiddleCenter.TabIndex = 4
		Me.rbtMiddleCenter.TabStop = True
		Me.rbtMiddleCenter.Text = "Name"
		Me.rbtMiddleCenter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'rbtMiddleRight
		'
		Me.rbtMiddleRight.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtMiddleRight.Location = New System.Drawing.Point(128, 32)
		Me.rbtMiddleRight.Name = "rbtMiddleRight"
		Me.rbtMiddleRight.Size = New System.Drawing.Size(64, 32)
		Me.rbtMiddleRight.TabIndex = 5
		Me.rbtMiddleRight.Text = "Name"
		Me.rbtMiddleRight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'rbtBottomLeft
		'
		Me.rbtBottomLeft.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtBottomLeft.Location = New System.Drawing.Point(0, 64)
		Me.rbtBottomLeft.Name = "rbtBottomLeft"
		Me.rbtBottomLeft.Size = New System.Drawing.Size(64, 32)
		Me.rbtBottomLeft.TabIndex = 6
		Me.rbtBottomLeft.Text = "Name"
		Me.rbtBottomLeft.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'rbtBottomCenter
		'
		Me.rbtBottomCenter.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtBottomCenter.Location = New System.Drawing.Point(64, 64)
		Me.rbtBottomCenter.Name = "rbtBottomCenter"
		Me.rbtBottomCenter.Size = New System.Drawing.Size(64, 32)
		Me.rbtBottomCenter.TabIndex = 7
		Me.rbtBottomCenter.Text = "Name"
		Me.rbtBottomCenter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'rbtBottomRight
		'
		Me.rbtBottomRight.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbtBottomRight.Location = New System.Drawing.Point(128, 64)
		Me.rbtBottomRight.Name = "rbtBottomRight"
		Me.rbtBottomRight.Size = New System.Drawing.Size(64, 32)
		Me.rbtBottomRight.TabIndex = 8
		Me.rbtBottomRight.Text = "Name"
		Me.rbtBottomRight.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'frmTextAlignment
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(192, 96)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtBottomRight, Me.rbtBottomCenter, Me.rbtBottomLeft, Me.rbtMiddleRight, Me.rbtMiddleCenter, Me.rbtMiddleLeft, Me.rbtTopRight, Me.rbtTopCenter, Me.rbtTopLeft})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmTextAlignment"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Text Alignment"
		Me.ResumeLayout(False)

	End Sub

End Class
