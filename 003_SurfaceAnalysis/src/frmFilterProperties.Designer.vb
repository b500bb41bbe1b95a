<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilterProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents prtyGridFilter As System.Windows.Forms.PropertyGrid
    Friend WithEvents cmbFilterType As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilterType As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.prtyGridFilter = New System.Windows.Forms.PropertyGrid
        Me.cmbFilterType = New System.Windows.Forms.ComboBox
        Me.lblFilterType = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'prtyGridFilter
        '
        Me.prtyGridFilter.CommandsVisibleIfAvailable = True
        Me.prtyGridFilter.LargeButtons = False
        Me.prtyGridFilter.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.prtyGridFilter.Location = New System.Drawing.Point(0, 42)
        Me.prtyGridFilter.Name = "prtyGridFilter"
        Me.prtyGridFilter.Size = New System.Drawing.Size(240, 215)
        Me.prtyGridFilter.TabIndex = 0
        Me.prtyGridFilter.Text = "Filter Properties"
        Me.prtyGridFilter.ToolbarVisible = False
        Me.prtyGridFilter.ViewBackColor = System.Drawing.SystemColors.Window
        Me.prtyGridFilter.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'cmbFilterType
        '
        Me.cmbFilterType.Items.AddRange(New Object() {"Average", "VelmeRel Average", "Custom-Weighted Average", "LSF", "Median", "Edge"})
        Me.cmbFilterType.Location = New System.Drawing.Point(73, 21)
        Me.cmbFilterType.Name = "cmbFilterType"
        Me.cmbFilterType.Size = New System.Drawing.Size(167, 21)
        Me.cmbFilterType.TabIndex = 1
        '
        'lblFilterType
        '
        Me.lblFilterType.Location = New System.Drawing.Point(7, 24)
        Me.lblFilterType.Name = "lblFilterType"
        Me.lblFilterType.Size = New System.Drawing.Size(60, 14)
        Me.lblFilterType.TabIndex = 2
        Me.lblFilterType.Text = "Filter Type"
        '
        'frmFilterProperties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(239, 256)
        Me.Controls.Add(Me.lblFilterType)
        Me.Controls.Add(Me.cmbFilterType)
        Me.Controls.Add(Me.prtyGridFilter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFilterProperties"
        Me.Text = "frmFilterProperties"
        Me.ResumeLayout(False)

    End Sub

End Class
