<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileSummary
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabpgeInput = New System.Windows.Forms.TabPage
        Me.tabpgeOutput = New System.Windows.Forms.TabPage
        Me.pgridInput = New System.Windows.Forms.PropertyGrid
        Me.pgridOutput = New System.Windows.Forms.PropertyGrid
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabpgeInput.SuspendLayout()
        Me.tabpgeOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(308, 281)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(75, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabpgeInput)
        Me.TabControl1.Controls.Add(Me.tabpgeOutput)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(397, 273)
        Me.TabControl1.TabIndex = 1
        '
        'tabpgeInput
        '
        Me.tabpgeInput.Controls.Add(Me.pgridInput)
        Me.tabpgeInput.Location = New System.Drawing.Point(4, 22)
        Me.tabpgeInput.Name = "tabpgeInput"
        Me.tabpgeInput.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgeInput.Size = New System.Drawing.Size(389, 247)
        Me.tabpgeInput.TabIndex = 0
        Me.tabpgeInput.Text = "Input"
        Me.tabpgeInput.UseVisualStyleBackColor = True
        '
        'tabpgeOutput
        '
        Me.tabpgeOutput.Controls.Add(Me.pgridOutput)
        Me.tabpgeOutput.Location = New System.Drawing.Point(4, 22)
        Me.tabpgeOutput.Name = "tabpgeOutput"
        Me.tabpgeOutput.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgeOutput.Size = New System.Drawing.Size(389, 247)
        Me.tabpgeOutput.TabIndex = 1
        Me.tabpgeOutput.Text = "Output"
        Me.tabpgeOutput.UseVisualStyleBackColor = True
        '
        'pgridInput
        '
        Me.pgridInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgridInput.HelpVisible = False
        Me.pgridInput.Location = New System.Drawing.Point(3, 3)
        Me.pgridInput.Name = "pgridInput"
        Me.pgridInput.Size = New System.Drawing.Size(383, 241)
        Me.pgridInput.TabIndex = 2
        Me.pgridInput.ToolbarVisible = False
        '
        'pgridOutput
        '
        Me.pgridOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgridOutput.HelpVisible = False
        Me.pgridOutput.Location = New System.Drawing.Point(3, 3)
        Me.pgridOutput.Name = "pgridOutput"
        Me.pgridOutput.Size = New System.Drawing.Size(383, 241)
        Me.pgridOutput.TabIndex = 3
        Me.pgridOutput.ToolbarVisible = False
        '
        'frmProfileSummary
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 322)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProfileSummary"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Profile Summary"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabpgeInput.ResumeLayout(False)
        Me.tabpgeOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabpgeInput As System.Windows.Forms.TabPage
    Friend WithEvents pgridInput As System.Windows.Forms.PropertyGrid
    Friend WithEvents tabpgeOutput As System.Windows.Forms.TabPage
    Friend WithEvents pgridOutput As System.Windows.Forms.PropertyGrid

End Class
