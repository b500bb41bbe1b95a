' Drives the camera form's calibration modes and several form-level events: entering and leaving
' the fringe value, MP10 fringe value and DAQ fringe height calibration modes, editing the current
' grating, and checking at startup that a grating exists. To enter a calibration mode, the region
' of interest is taken off the annotation layer and wrapped with three plane rectangles in one
' group annotation. To leave it, the group is removed and the region of interest is put back. The
' shared state is mMode, myGroup, myRegionOfInterest, the cal plane rectangles, myBlockStepHeight
' and the menu check marks. The two non-MP10 calibration menu items turn each other off by calling
' PerformClick on the other item, so they are never active together.
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.AkroMath
Imports VelmeRel.Engine
Imports VelmeRel.Engine.DriverMgr
Imports VelmeRel.Graphing.VTK
Imports VelmeRel.PartTracking
Imports VelmeRel.Utility
Imports VelmeRel.dotAnnotateExtensions
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.dotImage.Lib
Imports Atalasoft.Imaging
Imports System.Threading
Imports System.Data.OleDb
Imports Atalasoft.Imaging.WinControls
Imports System.Data.SqlClient

Partial Public Class frmCamera
    Inherits Form
    ' Camera Form

#Region "Methods - Calibration"
    ''' <summary>
    ''' Position the calibration planes
    ''' </summary>
    Private Sub PositionCalibrationPlanes(ByVal Rectangle As RectangleF)
        ' Places the two plane rectangles as fractions of the given region. Fringe example: a
        ' region at (100,50) of size 400x200 gives an upper plane at (120,65) of size 360x60. The
        ' lower plane has the same X, width and height, with Y = 0.625*200+50 = 175.
        Dim lro, uro As RectangleF
        uro = New RectangleF
        ' In any mode other than the two calibration modes, uro stays an empty rectangle and lro
        ' keeps its default value, so both planes are set to zero location and size.
        Select Case mMode
            Case ModeValue.CalibrateFringeValue
                uro.X = 0.05 * Rectangle.Size.Width + Rectangle.Location.X
                uro.Y = 0.075 * Rectangle.Size.Height + Rectangle.Location.Y
                uro.Width = 0.9 * Rectangle.Size.Width
                uro.Height = 0.3 * Rectangle.Size.Height
                ' RectangleF is a structure, so this copies uro's values, and changing lro.Y below
                ' leaves uro unchanged.
                lro = uro
                lro.Y = 0.625 * Rectangle.Size.Height + Rectangle.Location.Y
            Case ModeValue.CalibrateMP10FringeValue
                ' MP10 example: a 1280x960 camera gives a 960x960 region at (160,0). The upper
                ' plane is then at about (186.7,26.7) with size 906.6x362.6, and the lower plane Y
                ' is about 570.7. The Y values here are computed without the region's Y offset,
                ' which is 0 for the region built by SetToCalibrateMP10FringeValueMode.
                uro = New RectangleF(Rectangle.Location.X + 0.0278 * Rectangle.Size.Width,
                                     0.0278 * Rectangle.Size.Height,
                                     0.9444 * Rectangle.Size.Width,
                                     0.37775 * Rectangle.Size.Height)
                lro = uro
                lro.Y = 0.59445 * Rectangle.Size.Height
        End Select
        calUpperPlane.Location = uro.Location
        calUpperPlane.Size = uro.Size
        calLowerPlane.Location = lro.Location
        calLowerPlane.Size = lro.Size
        calUpperAndLowerPlanes.Location = calUpperPlane.Location
        ' The invisible combined rectangle starts at the top of the upper plane and ends at the
        ' bottom of the lower plane. In the fringe example its height is 175+60-65 = 170, the same
        ' width as the planes.
        calUpperAndLowerPlanes.Size = New SizeF(calUpperPlane.Size.Width, calLowerPlane.GetBounds.Bottom - calUpperPlane.GetBounds.Top)
    End Sub
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Event Handler - Selection of "CalibrateMP10GratingToolStripMenuItem"
    ''' </summary>
    Private Sub CalibrateMP10GratingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SetToMP10CalibrationMode()
    End Sub

    ''' <summary>
    ''' Assumes the menu item's Checked state already shows the new choice. When it is checked, the
    ''' MP10 calibration wizard opens as an MDI sibling with this form in its Tag. When it is
    ''' unchecked, any open wizard is closed and standard mode is restored.
    ''' </summary>
    Private Sub SetToMP10CalibrationMode()
        FillROIContextMenuItem.Enabled = False

        ' Clears other document windows before switching modes, so no window left over from the
        ' old mode stays open.
        CloseAllSiblings()

        If CalibrateMP10GratingToolStripMenuItem.Checked = True Then
            myMP10CalibrationWizard = New frmMP10Calibration()
            myMP10CalibrationWizard.MdiParent = Me.MdiParent
            myMP10CalibrationWizard.Tag = Me
            myMP10CalibrationWizard.Show()
            SetToAcquireMP10ReferencePlaneMode()
        Else
            If myMP10CalibrationWizard IsNot Nothing Then
                myMP10CalibrationWizard.Close()
                myMP10CalibrationWizard = Nothing
            End If
            SetToMP10StandardMode()
        End If

        ' Any phase data in memory is discarded on every mode change, whichever branch ran.
        ClearPhase()
    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Puts the form back in standard MP10 mode. It removes any calibration group and restores the
    ''' region of interest to its saved MP10StandardModeROI geometry, limited to the camera frame.
    ''' It then reapplies the fill or outline display style and re-enables the phase amplitude
    ''' status item.
    ''' </summary>
    Public Sub SetToMP10StandardMode()
        FillROIContextMenuItem.Enabled = True

        CloseAllSiblings()

        annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.Selection

        CalibrateMP10GratingToolStripMenuItem.Checked = False

        mMode = ModeValue.Standard

        myRegionOfInterest.Labels.Clear()

        ' The region of interest is only put back on the layer when a calibration group existed.
        ' Otherwise it is assumed to be on the layer already, and the layer is left as it is.
        If myGroup IsNot Nothing Then
            annvwrImageDisplay.Annotations.CurrentLayer.Remove(myGroup)
            myGroup = Nothing

            annvwrImageDisplay.Annotations.CurrentLayer.Clear()
            annvwrImageDisplay.Annotations.CurrentLayer.Add(myRegionOfInterest)
        End If

        ClearPhase()

        annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.Selection

        myRegionOfInterest.Size = MP10StandardModeROI.Size
        myRegionOfInterest.Location = MP10StandardModeROI.Location
        ' Limits dragging and resizing of the region of interest to the full camera frame, from
        ' (0,0) to the camera resolution.
        myRegionOfInterest.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)
        myRegionOfInterest.Selected = ROISelected

        EditGratingToolStripMenuItem.Enabled = True

        ' Fill mode draws the region with a brush and no pen, and outline mode draws it with a pen
        ' and no brush. Any other display mode leaves the pen and brush as they are.
        Select Case mROIDisplayMode
            Case ROIDisplayModeValue.Fill
                myRegionOfInterest.Pen = Nothing
                myRegionOfInterest.Brush = StandardBrush
            Case ROIDisplayModeValue.Outline
                myRegionOfInterest.Pen = StandardPen
                myRegionOfInterest.Brush = Nothing
        End Select

        myRegionOfInterest.Refresh()
        annvwrImageDisplay.Refresh()

        tsslPhaseAmplitude.Enabled = True
        UpdatePhaseAmplitudeStatusInfo()
    End Sub

    ''' <summary>
    ''' Asks for the step height of the calibration block. The dialog is limited to 0.002 to 0.004
    ''' inch and starts at the last value used, or 0.003 inch if there is none. On OK it builds the
    ''' MP10 calibration group over a square region centered in the camera frame. On Cancel it sends
    ''' the wizard back to its reference plane step.
    ''' </summary>
    Public Sub SetToCalibrateMP10FringeValueMode()
        Dim dlg As IfrmBlockStepHeight = New frmBlockStepHeight(FormBorderStyle.FixedToolWindow)

        dlg.StepHeightMinimum = New Single_w_length(0.002, units.length.inch)
        dlg.StepHeightMaximum = New Single_w_length(0.004, units.length.inch)
        If myBlockStepHeight IsNot Nothing Then
            dlg.StepHeight = myBlockStepHeight
        Else
            dlg.StepHeight = New Single_w_length(0.003, units.length.inch)
        End If

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' If a calibration group already exists, no new annotations are built, and the form is
            ' only activated again.
            If myGroup Is Nothing Then
                myRegionOfInterest.Selected = False

                myRegionOfInterest.Constraints = Nothing
                myRegionOfInterest.Brush = Nothing
                myRegionOfInterest.Pen = CalibrationPen

                ' The region of interest now belongs to the group, so it is taken off the layer
                ' first. Otherwise it would be drawn and edited twice.
                annvwrImageDisplay.Annotations.CurrentLayer.Remove(myRegionOfInterest)

                mMode = ModeValue.CalibrateMP10FringeValue

                ' The square's side equals the camera height, and it is centered horizontally. A
                ' 1280x960 frame gives the corner (160,0).
                Dim p0 As New PointF(myCameraResolution.Width / 2 - myCameraResolution.Height / 2, 0)
                Dim initialRegion As New RectangleF(p0, New SizeF(myCameraResolution.Height, myCameraResolution.Height))

                calUpperPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperPlane.Pen = CalibrationPen
                calUpperPlane.Brush = Nothing

                calLowerPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calLowerPlane.Pen = CalibrationPen
                calLowerPlane.Brush = Nothing

                calUpperAndLowerPlanes = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperAndLowerPlanes.Pen = Nothing
                PositionCalibrationPlanes(initialRegion)

                myRegionOfInterest.Location = initialRegion.Location
                myRegionOfInterest.Size = initialRegion.Size

                Dim ac As AnnotationCollection = New AnnotationCollection
                ac.Add(myRegionOfInterest)
                ac.Add(calUpperPlane)
                ac.Add(calLowerPlane)
                ac.Add(calUpperAndLowerPlanes)
                myGroup = New GroupAnnotation(ac)
                ' Grouping the four annotations makes them move together, and the whole group is
                ' kept inside the camera frame.
                myGroup.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)

                myLabel = New AnnotationLabel(CalibrationPen.Color)
                myLabel.Anchor = ContentAlignment.TopLeft
                myLabel.Font = New Font(myLabel.Font.FontFamily, 12)
                annvwrImageDisplay.Annotations.CurrentLayer.Add(myGroup)

                myBlockStepHeight = dlg.StepHeight
                ' The label shows the step height in inches with the unit's short name. It is
                ' attached to the region of interest, so it moves with the group.
                myLabel.Text = "Step Height: " & myBlockStepHeight.val_as(units.length.inch) & " " & units.length.inch.abbr

                myRegionOfInterest.Labels.Add(myLabel)

                ' Turns off interactive editing so the calibration layout cannot be moved or
                ' resized with the mouse in this mode.
                annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.None
                myRegionOfInterest.Refresh()
                annvwrImageDisplay.Refresh()
            End If

            Activate()
        Else
            ' A cancelled step height dialog sends the wizard back to acquiring the reference
            ' plane, and nothing is built.
            myMP10CalibrationWizard.SetToAcquireReferencePlane()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Toggles DAQ fringe height calibration from the menu item's Checked state. Entering the mode
    ''' first turns off fringe value calibration by clicking that item. Leaving it restores the
    ''' standard region of interest style and closes any MDI child whose title contains "daq fringe
    ''' height calibration".
    ''' </summary>
    Private Sub CalibrateDAQFringeHeightToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If CalibrateDAQFringeHeightToolStripMenuItem.Checked Then
            ' PerformClick runs the fringe value handler's exit path, which removes its group,
            ' before this mode is set up.
            If CalibrateFringeValueToolStripMenuItem.Checked Then
                CalibrateFringeValueToolStripMenuItem.PerformClick()
            End If
            myRegionOfInterest.Pen = CalibrationPen
            myRegionOfInterest.Brush = Nothing
            tsslPhaseAmplitude.Text = "Phase Amplitude: n/a"

            AcquireToolStripMenuItem.Text = "Start Calibration..."
            ' While this mode is active, the Acquire menu item starts a calibration run instead of
            ' a normal acquisition.
            mMode = ModeValue.CalibrateDAQFringeHeight

            EditGratingToolStripMenuItem.Enabled = False
            FillROIContextMenuItem.Enabled = False
        Else
            Select Case mROIDisplayMode
                Case ROIDisplayModeValue.Fill
                    myRegionOfInterest.Pen = Nothing
                    myRegionOfInterest.Brush = StandardBrush
                Case ROIDisplayModeValue.Outline
                    myRegionOfInterest.Pen = StandardPen
                    myRegionOfInterest.Brush = Nothing
            End Select
            tsslPhaseAmplitude.Enabled = True
            UpdatePhaseAmplitudeStatusInfo()

            AcquireToolStripMenuItem.Text = "Acquire..."
            mMode = ModeValue.Standard

            EditGratingToolStripMenuItem.Enabled = True
            FillROIContextMenuItem.Enabled = True

            Dim f As Form
            For Each f In MdiParent.MdiChildren
                If f.Text.ToLower.Contains("daq fringe height calibration") Then
                    f.Close()
                End If
            Next
        End If

        ' Part tracking works only while DAQ calibration is off. This runs for both branches, so
        ' part tracking follows the final check state.
        If myPartTrackingForm IsNot Nothing Then
            myPartTrackingForm.FunctionalityEnabled = Not CalibrateDAQFringeHeightToolStripMenuItem.Checked
        End If

        ClearPhase()
    End Sub

    ''' <summary>
    ''' Enters or leaves fringe value calibration and sets the Checked state itself. It records
    ''' whether anything is selected so the same selection state can be given back to the group or
    ''' the region of interest.
    ''' </summary>
    Private Sub CalibrateFringeValueToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ROISelected = (annvwrImageDisplay.Annotations.SelectedAnnotations.Count <> 0)

        ' Unchecked means the mode is being entered. Part tracking is disabled before the dialog
        ' so it stays off while the user chooses.
        If CalibrateFringeValueToolStripMenuItem.Checked = False Then
            If myPartTrackingForm IsNot Nothing Then
                myPartTrackingForm.FunctionalityEnabled = False
            End If

            Dim dlg As IfrmBlockStepHeight = New frmBlockStepHeight(FormBorderStyle.FixedToolWindow)
            If myBlockStepHeight IsNot Nothing Then
                dlg.StepHeight = myBlockStepHeight
            End If

            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Clicking the DAQ item runs its exit path, which ends by setting part tracking
                ' from the DAQ check state and can turn it back on. So it is disabled again here.
                If CalibrateDAQFringeHeightToolStripMenuItem.Checked Then
                    CalibrateDAQFringeHeightToolStripMenuItem.PerformClick()
                    If myPartTrackingForm IsNot Nothing Then
                        myPartTrackingForm.FunctionalityEnabled = False
                    End If
                End If

                mMode = ModeValue.CalibrateFringeValue
                ' The planes are fitted inside the current region of interest, not a fixed square
                ' as in MP10 mode.
                Dim initialRegion As RectangleF
                initialRegion.Location = myRegionOfInterest.Location
                initialRegion.Size = myRegionOfInterest.Size

                CalibrateFringeValueToolStripMenuItem.Checked = True
                FillROIContextMenuItem.Enabled = False

                myRegionOfInterest.Selected = False

                myRegionOfInterest.Constraints = Nothing
                myRegionOfInterest.Brush = Nothing
                myRegionOfInterest.Pen = CalibrationPen

                ' Same ownership rule as in MP10 mode: the region of interest lives inside the
                ' group until this mode is left.
                annvwrImageDisplay.Annotations.CurrentLayer.Remove(myRegionOfInterest)

                calUpperPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperPlane.Pen = CalibrationPen
                calUpperPlane.Brush = Nothing

                calLowerPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calLowerPlane.Pen = CalibrationPen
                calLowerPlane.Brush = Nothing

                calUpperAndLowerPlanes = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperAndLowerPlanes.Pen = Nothing
                PositionCalibrationPlanes(initialRegion)

                Dim ac As AnnotationCollection = New AnnotationCollection
                ac.Add(myRegionOfInterest)
                ac.Add(calUpperPlane)
                ac.Add(calLowerPlane)
                ac.Add(calUpperAndLowerPlanes)

                myGroup = New GroupAnnotation(ac)
                myGroup.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)

                myLabel = New AnnotationLabel(CalibrationPen.Color)
                myLabel.Anchor = ContentAlignment.TopLeft
                myLabel.Font = New Font(myLabel.Font.FontFamily, 12)

                annvwrImageDisplay.Annotations.CurrentLayer.Add(myGroup)

                myBlockStepHeight = dlg.StepHeight
                myLabel.Text = "Step Height: " & myBlockStepHeight.val_as(units.length.inch) & " " & units.length.inch.abbr

                myRegionOfInterest.Labels.Add(myLabel)
                ' Selection is only given back to the group when the viewer is in selection mode.
                If annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.Selection Then
                    myGroup.Selected = ROISelected
                End If
                myGroup.Refresh()
                annvwrImageDisplay.Refresh()

                ' The menu tooltip repeats the step height text so it can be seen without looking
                ' at the image.
                CalibrateFringeValueToolStripMenuItem.ToolTipText = myLabel.Text

                ClearPhase()
                EditGratingToolStripMenuItem.Enabled = False
            Else
                ' On cancel, part tracking is turned back on only if DAQ calibration is not
                ' holding it off.
                If (CalibrateDAQFringeHeightToolStripMenuItem.Checked = False) AndAlso (myPartTrackingForm IsNot Nothing) Then
                    myPartTrackingForm.FunctionalityEnabled = True
                End If
            End If
        Else
            ' The exit path undoes the enter path in reverse. It restores the style, removes the
            ' label and tooltip, and limits the region again to the camera frame. It then swaps
            ' the group for the bare region of interest on the layer and returns to standard mode
            ' with selection editing.
            If CalibrateFringeValueToolStripMenuItem.Checked = True Then
                Select Case mROIDisplayMode
                    Case ROIDisplayModeValue.Fill
                        myRegionOfInterest.Pen = Nothing
                        myRegionOfInterest.Brush = StandardBrush
                    Case ROIDisplayModeValue.Outline
                        myRegionOfInterest.Pen = StandardPen
                        myRegionOfInterest.Brush = Nothing
                End Select

                FillROIContextMenuItem.Enabled = True

                CalibrateFringeValueToolStripMenuItem.Checked = False
                myRegionOfInterest.Labels.Clear()
                CalibrateFringeValueToolStripMenuItem.ToolTipText = String.Empty

                myRegionOfInterest.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)

                annvwrImageDisplay.Annotations.CurrentLayer.Remove(myGroup)
                myGroup = Nothing

                annvwrImageDisplay.Annotations.CurrentLayer.Add(myRegionOfInterest)
                myRegionOfInterest.Selected = ROISelected
                annvwrImageDisplay.Refresh()

                ClearPhase()
                mMode = ModeValue.Standard
                EditGratingToolStripMenuItem.Enabled = True

                annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.Selection
                myRegionOfInterest.Refresh()

                If myPartTrackingForm IsNot Nothing Then
                    myPartTrackingForm.FunctionalityEnabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A maximized window is set back to normal size, and the image is scrolled to its center.
    ''' Example: an 800-pixel-wide viewer with a 1280-pixel camera gives a horizontal scroll value
    ''' of (800-1280)/2 = -240.
    ''' </summary>
    Private Sub frmCamera_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            annvwrImageDisplay.ScrollPosition = New Point((annvwrImageDisplay.Width - myCameraResolution.Width) / 2, (annvwrImageDisplay.Height - myCameraResolution.Height) / 2)
        End If
    End Sub

    Private Sub AcquireToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AcquireToolStripMenuItem.Click
        Acquire(SpecializedPartTrackingFunctionValue.DoNothing)
    End Sub

    ''' <summary>
    ''' Copies the edited fringe height, fringe value and compensation data into the current grating
    ''' and gives it a new id. If the edited grating has no compensation surface, the current one is
    ''' cleared. The updated grating is then written back to the collection and set in both
    ''' configuration singletons.
    ''' </summary>
    Private Sub EditGratingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim dlg As New frmEditGrating
        dlg.Grating = myGrating

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim GratingEditArgs = dlg.Grating
            myGrating.regen_id()
            myGrating.FringeHeight = New VelmeRel.Utility.Single_w_length(GratingEditArgs.FringeHeight)
            myGrating.FringeValue = New VelmeRel.Utility.Single_w_length(GratingEditArgs.FringeValue)
            If GratingEditArgs.CompensationSurface IsNot Nothing Then
                myGrating.CompensationArea = New RectF_w_length(GratingEditArgs.CompensationArea)
                myGrating.CompensationSurface = New polysurf3d(GratingEditArgs.CompensationSurface)
            Else
                myGrating.CompensationSurface = Nothing
            End If

            ' Replaces the collection entry that has the same serial number with a copy, so the
            ' collection and myGrating do not share one object. The collection is then saved.
            GratingCollection.Singleton.Item(GratingCollection.Singleton.IndexWithSerialNumber(myGrating.SerialNumber)) = New Grating(myGrating)
            GratingCollection.Singleton.Save()
            VelmeRel.Engine.ConfigMgr.singleton().Grating = myGrating
            UserConfiguration.Singleton.CurrentGrating = myGrating
            UpdateGratingStatusInfo()

            ' Phase data computed with the old grating values is discarded so it is not used with
            ' the new values.
            If PhaseInMemory Then
                ClearPhase()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape during DAQ fringe height calibration removes the global hook first, so no further key
    ''' presses reach this handler. It then aborts tracking data collection, cancels the engine's
    ''' calibration and tells the user.
    ''' </summary>
    Private Sub myKeyboardHook_GlobalKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles myKeyboardHook.GlobalKeyDown
        If e.KeyCode = Keys.Escape Then
            myKeyboardHook.Unhook()
            myfrmTrackData.Abort()
            AnalysisEngine.singleton.cmdCancelFHCal()
            MessageBox.Show(Me, "DAQ Fringe Height Calibration process cancelled.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Invoke runs the message box on the form's UI thread, so this can be called from another
    ''' thread.
    ''' </summary>
    Private Sub ModalMessageBox()
        Me.Invoke(New MessageBoxHandlerDelegate(AddressOf MessageBoxHandler))
    End Sub

    Private Sub MessageBoxHandler()
        MessageBox.Show(Me, "DAQ Fringe Height Calibration process cancelled.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Double-clicks on the title bar are dropped before the base class sees them, so that gesture
    ''' cannot maximize or restore the form. A mouse click that activates the window also gives the
    ''' form keyboard focus.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_NCLBUTTONDBLCLK As Integer = &HA3
        Const HTCAPTION As Integer = 2

        Const WM_MOUSEACTIVATE As Integer = &H21
        Select Case m.Msg
            Case WM_NCLBUTTONDBLCLK
                If m.WParam.ToInt32 = HTCAPTION Then
                    Return
                End If
            Case WM_MOUSEACTIVATE
                If Not Me.Focused Then
                    Me.Focus()
                End If
        End Select

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Closes every MDI child except windows with a tool-window border style. MdiChildren returns
    ''' an array, so closing forms inside the loop does not change the list being looped over.
    ''' </summary>
    Private Sub CloseAllSiblings()
        For Each child As Form In MdiParent.MdiChildren
            Select Case child.FormBorderStyle
                Case FormBorderStyle.FixedToolWindow,
                     FormBorderStyle.SizableToolWindow
                    Continue For
            End Select
            child.Close()
        Next
    End Sub

    ''' <summary>
    ''' When the MDI parent is closing, this form cancels its own close.
    ''' </summary>
    Private Sub frmCamera_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.MdiFormClosing Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' After an arrow key or numeric keypad key 1 to 9 is released in the viewer, the search area
    ''' is recomputed.
    ''' </summary>
    Private Sub annvwrImageDisplay_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles annvwrImageDisplay.KeyUp
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                UpdateSearchArea()
            Case Keys.NumPad1 To Keys.NumPad9
                UpdateSearchArea()
        End Select
    End Sub

    Private Sub frmCamera_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' If no gratings exist, direct the user to add one

        If GratingCollection.Singleton.Count < 1 Then
            ' With no grating defined, the user either adds one or the application exits. A
            ' cancelled add dialog returns Nothing, which counts as aborted.
            If MessageBox.Show("There are no gratings defined." & ControlChars.Lf & "Press OK to add a grating or CANCEL to exit the application.", "Software Configuration Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                Dim frm As frmMain = CType(MdiParent, frmMain)

                Dim added As Grating = frm.LaunchAddGratingDialog
                Dim aborted As Boolean = added Is Nothing

                If Not aborted Then
                    ' Keeps asking again while the new serial number is already in the collection.
                    ' IndexWithSerialNumber returns a value above -1 when it finds a match.
                    While (Not aborted) AndAlso (GratingCollection.Singleton.IndexWithSerialNumber(added.SerialNumber) > -1)
                        Dim strErr As String =
                            "A grating with Serial Number '" & added.SerialNumber & "'" &
                            " already exists in the grating collection." & ControlChars.Cr &
                            "Each grating must have a unique serial number."
                        MessageBox.Show(strErr, "Add Grating Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        added = frm.LaunchAddGratingDialog
                        aborted = added Is Nothing
                    End While

                    If Not aborted Then
                        GratingCollection.Singleton.Add(New Grating(added))
                        GratingCollection.Singleton.Save()
                        myGrating = New Grating(added)
                        UserConfiguration.Singleton.Grating = added.SerialNumber
                        VelmeRel.Engine.ConfigMgr.singleton().Grating = myGrating
                        UserConfiguration.Singleton.CurrentGrating = myGrating
                        tssbGrating.Enabled = True
                        UpdateGratingStatusInfo()
                        ' MP10 equipment offers to start the calibration wizard right away. Other
                        ' equipment only warns that the calibration values are theoretical
                        ' defaults.
                        Select Case AnalysisEngine.singleton.Equipment
                            Case AnalysisEngine.Equipment_t.MP10
                                If MessageBox.Show("This grating requires calibration before it can be used for acquisition." &
                                                   ControlChars.Cr &
                                                   "Launch calibration wizard?",
                                                   "MP10 Surface Measurement",
                                                   MessageBoxButtons.OKCancel,
                                                   MessageBoxIcon.Warning) = DialogResult.OK Then
                                    SetToMP10CalibrationMode()
                                End If
                            Case Else
                                MessageBox.Show("The calibration parameters for this grating have been set to theoretical defaults." &
                                                ControlChars.Cr &
                                                "'DAQ Fringe Height' and 'Fringe Value' must be calibrated to obtain accurate acquisition results.",
                                                "Surface Measurement", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                        End Select
                        Exit Sub
                    End If
                End If
            End If
            ' User opts to cancel or closes the dialog before a grating is defined...

            AnalysisEngine.singleton.shutdown()
            ' Keeps pumping window messages and polls every 10 ms until the engine reports its
            ' shutdown is complete, then ends the process.
            Do Until AnalysisEngine.singleton.ShutdownComplete
                Application.DoEvents()
                Thread.Sleep(10)
            Loop

            End
        End If
    End Sub

    Private Sub SaveFullFieldImageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveFullFieldImageToolStripMenuItem.Click
        LaunchSaveFullFieldImageDialog()
    End Sub

    Private Sub FileToolStripMenuItem_DropDownOpening(sender As System.Object, e As System.EventArgs) Handles FileToolStripMenuItem.DropDownOpening
        Dim pg = PhaseInMemory And Not annvwrImageDisplay.Annotations.ActiveAnnotation Is Nothing And Not DriverMgr.singleton.drv_camera.GrabbingContinuously
    End Sub

End Class
