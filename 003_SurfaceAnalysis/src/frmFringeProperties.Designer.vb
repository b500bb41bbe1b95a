Partial Class frmFringeProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents prtyGridFringe As System.Windows.Forms.PropertyGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.prtyGridFringe = New System.Windows.Forms.PropertyGrid
    Me.SuspendLayout()
    '
    'prtyGridFringe
    '
    Me.prtyGridFringe.CommandsVisibleIfAvailable = True
    Me.prtyGridFringe.LargeButtons = False
    Me.prtyGridFringe.LineColor = System.Drawing.SystemColors.ScrollBar
    Me.prtyGridFringe.Name = "prtyGridFringe"
    Me.prtyGridFringe.Size = New System.Drawing.Size(304, 264)
    Me.prtyGridFringe.TabIndex = 0
    Me.prtyGridFringe.Text = "PropertyGrid1"
    Me.prtyGridFringe.ViewBackColor = System.Drawing.SystemColors.Window
    Me.prtyGridFringe.ViewForeColor = System.Drawing.SystemColors.WindowText
    '
    'frmFringeProperties
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
    Me.ClientSize = New System.Drawing.Size(304, 264)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.prtyGridFringe})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Name = "frmFringeProperties"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Fringe Properties"
    Me.ResumeLayout(False)

  End Sub

End Class
