''' <summary>
''' Sets the phase-amplitude threshold: pixels whose fringe amplitude is below it are left out of
''' the phase. The threshold applies only while Enabled.
''' </summary>
Public Class frmPhaseAmplitude
    Inherits Form
    Implements IfrmPhaseAmplitude

    ''' <summary>
    ''' Its Checked state is the Enabled property.
    ''' </summary>
    Private WithEvents chkEnabled As New CheckBox
    Private nudThreshold As New NumericUpDown
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Text = "Phase Amplitude"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(260, 110)
        chkEnabled.Text = "Apply a phase-amplitude threshold"
        chkEnabled.SetBounds(12, 12, 236, 20)
        Dim lbl As New Label With {.Text = "Threshold:", .AutoSize = True}
        lbl.Location = New Point(12, 44)
        nudThreshold.SetBounds(100, 40, 80, 20)
        ' The threshold is limited to 0–255 in steps shown to one decimal place.
        nudThreshold.Minimum = 0
        nudThreshold.Maximum = 255
        nudThreshold.DecimalPlaces = 1
        OK_Button.Text = "OK"
        OK_Button.SetBounds(92, 76, 75, 23)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.SetBounds(173, 76, 75, 23)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {chkEnabled, lbl, nudThreshold, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    ''' <summary>Whether the threshold applies (the check box; the form itself stays enabled).</summary>
    Public Shadows Property Enabled() As Boolean Implements IfrmPhaseAmplitude.Enabled
        Get
            Return chkEnabled.Checked
        End Get
        Set(ByVal value As Boolean)
            ' The threshold box is enabled here directly because CheckedChanged fires only on a
            ' change. Setting False while the box is already unchecked would otherwise leave the
            ' threshold editable.
            chkEnabled.Checked = value
            nudThreshold.Enabled = value
        End Set
    End Property

    Public Property Threshold() As Single Implements IfrmPhaseAmplitude.Threshold
        Get
            Return CSng(nudThreshold.Value)
        End Get
        Set(ByVal value As Single)
            ' Out-of-range values are clamped instead of throwing. For example, 300 becomes 255
            ' and -5 becomes 0.
            nudThreshold.Value = Math.Max(nudThreshold.Minimum, Math.Min(nudThreshold.Maximum, CDec(value)))
        End Set
    End Property

    Public Shadows Function ShowDialog() As DialogResult Implements IfrmPhaseAmplitude.ShowDialog
        ' Hides the inherited overloads behind the interface's parameterless modal show.
        Return MyBase.ShowDialog()
    End Function

    Private Sub chkEnabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnabled.CheckedChanged
        nudThreshold.Enabled = chkEnabled.Checked
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Cancel needs no handler, because its DialogResult closes the dialog. OK sets the result
        ' itself.
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
