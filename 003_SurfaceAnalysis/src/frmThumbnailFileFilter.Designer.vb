Partial Class frmThumbnailFileFilter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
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
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpApplicationSpecificFiles As System.Windows.Forms.GroupBox
    Friend WithEvents chkLegend As System.Windows.Forms.CheckBox
    Friend WithEvents chkMask As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhase As System.Windows.Forms.CheckBox
    Friend WithEvents chkChord As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiagonal As System.Windows.Forms.CheckBox
    Friend WithEvents chk3D As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllViewableFiles As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkAllViewableFiles = New System.Windows.Forms.CheckBox
        Me.grpApplicationSpecificFiles = New System.Windows.Forms.GroupBox
        Me.chkDiagonal = New System.Windows.Forms.CheckBox
        Me.chk3D = New System.Windows.Forms.CheckBox
        Me.chkLegend = New System.Windows.Forms.CheckBox
        Me.chkPhase = New System.Windows.Forms.CheckBox
        Me.chkMask = New System.Windows.Forms.CheckBox
        Me.chkChord = New System.Windows.Forms.CheckBox
        Me.grpApplicationSpecificFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(86, 277)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 26)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(192, 277)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 28)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'chkAllViewableFiles
        '
        Me.chkAllViewableFiles.AutoSize = True
        Me.chkAllViewableFiles.Location = New System.Drawing.Point(19, 20)
        Me.chkAllViewableFiles.Name = "chkAllViewableFiles"
        Me.chkAllViewableFiles.Size = New System.Drawing.Size(293, 21)
        Me.chkAllViewableFiles.TabIndex = 8
        Me.chkAllViewableFiles.Text = "All Viewable Files (*.bmp; *.jpg; *.png; *.tif)"
        '
        'grpApplicationSpecificFiles
        '
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chkDiagonal)
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chk3D)
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chkLegend)
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chkPhase)
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chkMask)
        Me.grpApplicationSpecificFiles.Controls.Add(Me.chkChord)
        Me.grpApplicationSpecificFiles.Location = New System.Drawing.Point(19, 55)
        Me.grpApplicationSpecificFiles.Name = "grpApplicationSpecificFiles"
        Me.grpApplicationSpecificFiles.Size = New System.Drawing.Size(336, 200)
        Me.grpApplicationSpecificFiles.TabIndex = 9
        Me.grpApplicationSpecificFiles.TabStop = False
        Me.grpApplicationSpecificFiles.Text = "Application-Specific Files"
        '
        'chkDiagonal
        '
        Me.chkDiagonal.AutoSize = True
        Me.chkDiagonal.Checked = True
        Me.chkDiagonal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDiagonal.Location = New System.Drawing.Point(19, 55)
        Me.chkDiagonal.Name = "chkDiagonal"
        Me.chkDiagonal.Size = New System.Drawing.Size(277, 21)
        Me.chkDiagonal.TabIndex = 1
        Me.chkDiagonal.Text = "Diagonal Graphs (*_dia.jpg; *_dia.bmp)"
        '
        'chk3D
        '
        Me.chk3D.AutoSize = True
        Me.chk3D.Checked = True
        Me.chk3D.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk3D.Location = New System.Drawing.Point(19, 28)
        Me.chk3D.Name = "chk3D"
        Me.chk3D.Size = New System.Drawing.Size(237, 21)
        Me.chk3D.TabIndex = 0
        Me.chk3D.Text = "3D Graphs (*_3D.jpg; *_3D.bmp)"
        '
        'chkLegend
        '
        Me.chkLegend.AutoSize = True
        Me.chkLegend.Checked = True
        Me.chkLegend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLegend.Location = New System.Drawing.Point(19, 166)
        Me.chkLegend.Name = "chkLegend"
        Me.chkLegend.Size = New System.Drawing.Size(323, 21)
        Me.chkLegend.TabIndex = 5
        Me.chkLegend.Text = "Legend Images (*Legend*.jpg; *Legend*.bmp;)"
        '
        'chkPhase
        '
        Me.chkPhase.AutoSize = True
        Me.chkPhase.Checked = True
        Me.chkPhase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPhase.Location = New System.Drawing.Point(19, 111)
        Me.chkPhase.Name = "chkPhase"
        Me.chkPhase.Size = New System.Drawing.Size(245, 21)
        Me.chkPhase.TabIndex = 3
        Me.chkPhase.Text = "Phase Images (*_ph.tif; *_ph.bmp)"
        '
        'chkMask
        '
        Me.chkMask.AutoSize = True
        Me.chkMask.Checked = True
        Me.chkMask.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMask.Location = New System.Drawing.Point(19, 138)
        Me.chkMask.Name = "chkMask"
        Me.chkMask.Size = New System.Drawing.Size(179, 21)
        Me.chkMask.TabIndex = 4
        Me.chkMask.Text = "Mask Images (*_msk.tif)"
        '
        'chkChord
        '
        Me.chkChord.AutoSize = True
        Me.chkChord.Checked = True
        Me.chkChord.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChord.Location = New System.Drawing.Point(19, 83)
        Me.chkChord.Name = "chkChord"
        Me.chkChord.Size = New System.Drawing.Size(261, 21)
        Me.chkChord.TabIndex = 2
        Me.chkChord.Text = "Chord Graphs (*_crd.jpg; *_crd.bmp)"
        '
        'frmThumbnailFileFilter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(374, 317)
        Me.Controls.Add(Me.grpApplicationSpecificFiles)
        Me.Controls.Add(Me.chkAllViewableFiles)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmThumbnailFileFilter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Thumbnail File Filter"
        Me.grpApplicationSpecificFiles.ResumeLayout(False)
        Me.grpApplicationSpecificFiles.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
