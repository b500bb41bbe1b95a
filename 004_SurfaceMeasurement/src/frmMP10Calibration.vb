Imports VelmeRel.Utility

''' <summary>
''' The MP10 grating calibration wizard, beside the camera window (which it gets in Tag). Step 1
''' acquires the reference plane; step 2 measures a step block of known height, from which the
''' calibrated fringe value follows. Finish hands that value on through UpdateFringeValue and
''' returns the camera window to standard measurement.
''' </summary>
Public Class frmMP10Calibration
    Inherits Form

    Public Event UpdateFringeValue(ByVal CalibratedFringeValue As Single_w_length)

    Private mCalibratedFringeValue As Single_w_length
    Private mReferencePlane As String
    Private lblStep As New Label
    Private lblInstructions As New Label
    Private lblResult As New Label
    Private WithEvents btnNext As New Button
    Private WithEvents btnFinish As New Button
    Private WithEvents btnCancel As New Button

    Public Sub New()
        Text = "MP10 Grating Calibration"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ClientSize = New Size(380, 220)
        lblStep.Font = New Font(Font, FontStyle.Bold)
        lblStep.SetBounds(12, 12, 356, 20)
        lblInstructions.SetBounds(12, 38, 356, 70)
        lblResult.SetBounds(12, 110, 356, 60)
        btnNext.Text = "Next >"
        btnNext.SetBounds(112, 184, 80, 25)
        btnFinish.Text = "Finish"
        btnFinish.SetBounds(200, 184, 80, 25)
        btnCancel.Text = "Cancel"
        btnCancel.SetBounds(288, 184, 80, 25)
        Controls.AddRange(New Control() {lblStep, lblInstructions, lblResult, btnNext, btnFinish, btnCancel})
        SetToAcquireReferencePlane()
    End Sub

    Private ReadOnly Property Camera() As frmCamera
        Get
            Return TryCast(Tag, frmCamera)
        End Get
    End Property

    ''' <summary>Step 1: waiting for the reference plane.</summary>
    Public Sub SetToAcquireReferencePlane()
        lblStep.Text = "Step 1 of 2: Reference Plane"
        lblInstructions.Text = "Place the flat reference plane under the grating, then acquire (F12)." & ControlChars.Lf & _
                               "The whole camera field is measured."
        lblResult.Text = If(mReferencePlane Is Nothing, "", "Reference plane acquired: " & mReferencePlane)
        btnNext.Enabled = mReferencePlane IsNot Nothing
        btnFinish.Enabled = False
    End Sub

    ''' <summary>A new reference plane is being acquired: the previous one no longer counts.</summary>
    Public Sub ResetReferencePlane()
        mReferencePlane = Nothing
        mCalibratedFringeValue = Nothing
        SetToAcquireReferencePlane()
    End Sub

    Public Sub ReferencePlaneAcquired(ByVal Title As String)
        mReferencePlane = Title
        SetToAcquireReferencePlane()
    End Sub

    ''' <summary>Step 2 result: the block measured, and the fringe value that makes it read its true height.</summary>
    Public Sub BlockMeasured(ByVal StepHeight As Single_w_length, ByVal Measured As Single_w_unit, ByVal PitchMicrons As Single_w_length, _
                             ByVal CalibratedFringeValue As Single_w_length, ByVal Pitch As Single_w_length)
        mCalibratedFringeValue = New Single_w_length(CalibratedFringeValue)
        lblResult.Text = "Block step height: " & StepHeight.val_as(units.length.inch).ToString("F4") & " in" & ControlChars.Lf & _
                         "Measured: " & Measured.val_as(units.length.inch).ToString("F4") & " in" & ControlChars.Lf & _
                         "Fringe value: " & PitchMicrons.val.ToString("F2") & " -> " & mCalibratedFringeValue.val.ToString("F2") & " " & mCalibratedFringeValue.unit.abbr & _
                         "  (pitch " & Pitch.ToString & ")"
        btnFinish.Enabled = True
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        lblStep.Text = "Step 2 of 2: Calibration Block"
        lblInstructions.Text = "Place the calibration block so that its upper and lower planes fill the marked bands, then acquire (F12)."
        lblResult.Text = ""
        btnNext.Enabled = False
        If Camera IsNot Nothing Then Camera.SetToCalibrateMP10FringeValueMode()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
        RaiseEvent UpdateFringeValue(mCalibratedFringeValue)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>However the wizard closes, the camera window goes back to standard measurement.</summary>
    Private Sub frmMP10Calibration_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Camera IsNot Nothing AndAlso Not Camera.IsDisposed Then Camera.SetToMP10StandardMode()
    End Sub
End Class
