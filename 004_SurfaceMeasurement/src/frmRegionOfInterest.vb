''' <summary>
''' Edits the region of interest by its numbers: location and size in camera pixels. The region
''' stays inside the camera frame.
''' </summary>
Public Class frmRegionOfInterest
    Inherits Form
    Implements IfrmROI

    Private nudX As New NumericUpDown
    Private nudY As New NumericUpDown
    Private nudWidth As New NumericUpDown
    Private nudHeight As New NumericUpDown
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Text = "Region of Interest"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(250, 170)
        ' The camera resolution fixes the bounds of all four boxes below, so the region can only
        ' be entered in camera pixels.
        Dim frame As Size = VelmeRel.Engine.DriverMgr.singleton.drv_camera.resolution
        Dim row As Integer = 0
        For Each pair As KeyValuePair(Of String, NumericUpDown) In New Dictionary(Of String, NumericUpDown) From {
                {"X:", nudX}, {"Y:", nudY}, {"Width:", nudWidth}, {"Height:", nudHeight}}
            ' Each entry makes one row spaced 28 pixels apart; the third row (row 2) puts its
            ' label at y 72 and its box at y 68.
            Dim lbl As New Label With {.Text = pair.Key, .AutoSize = True, .Location = New Point(12, 16 + row * 28)}
            pair.Value.SetBounds(100, 12 + row * 28, 100, 20)
            Controls.Add(lbl)
            Controls.Add(pair.Value)
            row += 1
        Next
        ' X and Y keep the default minimum of 0. A 640-pixel-wide frame allows X from 0 to 639 and
        ' Width from 1 to 640.
        nudX.Maximum = frame.Width - 1
        nudY.Maximum = frame.Height - 1
        nudWidth.Minimum = 1
        nudWidth.Maximum = frame.Width
        nudHeight.Minimum = 1
        nudHeight.Maximum = frame.Height
        OK_Button.Text = "OK"
        OK_Button.SetBounds(82, 134, 75, 23)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.SetBounds(163, 134, 75, 23)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Public Shadows Property Location() As Point Implements IfrmROI.Location
        Get
            Return New Point(CInt(nudX.Value), CInt(nudY.Value))
        End Get
        Set(ByVal value As Point)
            ' Values are clamped first because NumericUpDown.Value throws
            ' ArgumentOutOfRangeException outside Minimum..Maximum.
            nudX.Value = Clamp(value.X, nudX)
            nudY.Value = Clamp(value.Y, nudY)
        End Set
    End Property

    ''' <summary>
    ''' Through IfrmROI, Size gives the region size, not the window size that Shadows hides.
    ''' </summary>
    Public Shadows Property Size() As Size Implements IfrmROI.Size
        Get
            Return New Size(CInt(nudWidth.Value), CInt(nudHeight.Value))
        End Get
        Set(ByVal value As Size)
            nudWidth.Value = Clamp(value.Width, nudWidth)
            nudHeight.Value = Clamp(value.Height, nudHeight)
        End Set
    End Property

    Private Shared Function Clamp(ByVal value As Integer, ByVal box As NumericUpDown) As Decimal
        ' With a width box of 1..640, a value of 800 gives 640 and a value of 0 gives 1.
        Return Math.Max(box.Minimum, Math.Min(box.Maximum, value))
    End Function

    Public Shadows Function ShowDialog() As DialogResult Implements IfrmROI.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>A region that would run past the camera frame is refused.</summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' The Width and Height maxima equal the frame size. In a 640-wide frame, X 600 with Width
        ' 50 reaches 650 and is refused, while X 590 with Width 50 reaches exactly 640 and passes.
        If nudX.Value + nudWidth.Value > nudWidth.Maximum Or nudY.Value + nudHeight.Value > nudHeight.Maximum Then
            MessageBox.Show("The region of interest must lie within the camera frame (" & nudWidth.Maximum & " x " & nudHeight.Maximum & ").", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' OK is the result only after this check passes; Cancel comes from the Cancel button's own
        ' DialogResult.
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
