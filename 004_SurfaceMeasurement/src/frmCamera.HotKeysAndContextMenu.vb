#Region " Imports "

Imports System.ComponentModel
Imports System.IO
Imports Velmerel.StudioControls
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.Imaging.WinControls
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine.Devices
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Engine.Drivers.Datacaptor
Imports VelmeRel.Graphing
Imports VelmeRel.PartTracking
Imports VelmeRel.Utility
Imports appEngine = VelmeRel.Engine.AnalysisEngine
Imports VTK_Window = VelmeRel.Graphing.VTK.MainWindow

Imports Atalasoft.Imaging.Codec
Imports CppExtensions.Math
Imports VelmeRel.dotAnnotateExtensions

#End Region

Partial Public Class frmCamera
    Inherits System.Windows.Forms.Form

#Region " Private Member Variables and Supporting Types "

#End Region

#Region " Form and Control Hot-keys "

    ''' <summary>
    ''' Implements form and control hot-keys to manipulate the annotation RegionOfInterest
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Implementation of ProcessDialogKey() allows the form to perform custom processing of the keys that
    ''' are sent to the form's controls. Typically, you would override ProcessDialogKey() to check for 
    ''' control key combinations and respond appropriately.
    ''' 
    ''' Keyboard Shortcuts
    ''' Arrow Keys / NumPad Keys           = Move the ROI 1 pixel in any direction
    '''                   
    ''' Control + Arrow Keys / NumPad Keys = Grow the ROI 1 pixel in any direction
    '''                   
    ''' Alt + Arrow Keys / NumPad Keys     = Shrink the ROI 1 pixel
    '''                   
    ''' Control + NumPad 5 = Make the ROI cover the whole camera image
    ''' Alt + NumPad 5     = Center the ROI
    ''' </remarks>
    <System.Security.Permissions.SecurityPermission( _
        System.Security.Permissions.SecurityAction.LinkDemand, _
        Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        Dim ann As Annotation
        ' ActiveAnnotation may be any annotation in the viewer, not only myRegionOfInterest, so
        ' these keys move or resize whichever one is selected.
        ann = annvwrImageDisplay.Annotations.ActiveAnnotation
        If (Not (ann Is Nothing)) Then
            Select Case keyData

                '...Custom processing for keys
                Case Keys.Up, Keys.NumPad8         ' Move the ROI Up 1 pixel      
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y - 1)

                Case Keys.Right, Keys.NumPad6      ' Move the ROI Right 1 pixel
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y)

                Case Keys.Down, Keys.NumPad2       ' Move the ROI Down 1 pixel
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y + 1)

                Case Keys.Left, Keys.NumPad4       ' Move the ROI Left 1 pixel
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y)

                Case Keys.NumPad9                   ' Move the ROI Up Right 1 pixel
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y - 1)

                Case Keys.NumPad3                   ' Move the ROI Down Right 1 pixel
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y + 1)

                Case Keys.NumPad1                   ' Move the ROI Down Left 1 pixel
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y + 1)

                Case Keys.NumPad7                   ' Move the ROI Up Left 1 pixel
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y - 1)

                Case Keys.Control Or Keys.Up, Keys.Control Or Keys.NumPad8 ' Increase the ROI height by 1 pixel upwards
                    ann.Size = New SizeF(ann.Size.Width, ann.Size.Height + 1)
                    ' Moving up by the same pixel the height grew keeps the bottom edge fixed. For
                    ' example, Y=10, H=50 becomes Y=9, H=51, and the bottom stays at 60.
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y - 1)

                Case Keys.Control Or Keys.Right, Keys.Control Or Keys.NumPad6 ' Increase the ROI width by 1 pixel to the right
                    ' Only the width changes, so the left edge stays put and the right edge moves
                    ' out.
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height)

                Case Keys.Control Or Keys.Down, Keys.Control Or Keys.NumPad2  ' Increase the ROI height by 1 pixel downwards
                    ann.Size = New SizeF(ann.Size.Width, ann.Size.Height + 1)

                Case Keys.Control Or Keys.Left, Keys.Control Or Keys.NumPad4  ' Increase the ROI width by 1 pixel to the left
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height)
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y)

                Case Keys.Control Or Keys.NumPad9   ' Increase the ROI size by 1 pixel up and right
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y - 1)
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height + 1)

                Case Keys.Control Or Keys.NumPad3   ' Increase the ROI size by 1 pixel down and right
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height + 1)

                Case Keys.Control Or Keys.NumPad1   ' Increase the ROI size by 1 pixel down and left
                    ' Only X moves, so the top edge stays fixed while the left and bottom edges
                    ' grow.
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y)
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height + 1)

                Case Keys.Control Or Keys.NumPad7   ' Increase the ROI size by 1 pixel up and left
                    ann.Location() = New PointF(ann.Location.X - 1, ann.Location.Y - 1)
                    ann.Size = New SizeF(ann.Size.Width + 1, ann.Size.Height + 1)

                Case Keys.Control Or Keys.NumPad5   ' Make the ROI cover the whole camera image
                    ann.Location() = New PointF(0, 0)
                    ' Uses myCameraResolution rather than the displayed image, so the result
                    ' depends on that field being set before the key is pressed.
                    ann.Size = New SizeF(myCameraResolution.Width, myCameraResolution.Height)

                Case Keys.Alt Or Keys.Up, Keys.Alt Or Keys.NumPad8 ' Decrease the ROI height by 1 pixel from the top
                    ann.Size = New SizeF(ann.Size.Width, ann.Size.Height - 1)
                    ' Moving down by the pixel removed from the height keeps the bottom edge
                    ' fixed, so the top edge shrinks.
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y + 1)

                Case Keys.Alt Or Keys.Right, Keys.Alt Or Keys.NumPad6 ' Decrease the ROI width by 1 pixel from the right
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height)

                Case Keys.Alt Or Keys.Down, Keys.Alt Or Keys.NumPad2  ' Decrease the ROI height by 1 pixel from the bottom
                    ann.Size = New SizeF(ann.Size.Width, ann.Size.Height - 1)

                Case Keys.Alt Or Keys.Left, Keys.Alt Or Keys.NumPad4  ' Decrease the ROI width by 1 pixel from the left
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height)
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y)

                Case Keys.Alt Or Keys.NumPad9       ' Decrease the ROI size by 1 pixel from the top and right
                    ann.Location() = New PointF(ann.Location.X, ann.Location.Y + 1)
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height - 1)

                Case Keys.Alt Or Keys.NumPad3       ' Decrease the ROI size by 1 pixel from the bottom and right
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height - 1)

                Case Keys.Alt Or Keys.NumPad1       ' Decrease the ROI size by 1 pixel from the bottom and left
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y)
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height - 1)

                Case Keys.Alt Or Keys.NumPad7       ' Decrease the ROI size by 1 pixel from the top and left
                    ann.Location() = New PointF(ann.Location.X + 1, ann.Location.Y + 1)
                    ann.Size = New SizeF(ann.Size.Width - 1, ann.Size.Height - 1)

                Case Keys.Alt Or Keys.NumPad5       ' Center the ROI
                    ' Offsets of a quarter and a size of half centre the region. For example, 1280
                    ' x 1024 gives location (320, 256) and size 640 x 512. With an odd width, /
                    ' returns a fractional Double.
                    ann.Location() = New PointF(myCameraResolution.Width / 4, myCameraResolution.Height / 4)
                    ann.Size = New SizeF(myCameraResolution.Width / 2, myCameraResolution.Height / 2)
                    '...End of custom procesing for keys 
                Case Else
                    Return MyBase.ProcessDialogKey(keyData)
            End Select
            '...Redraw the screen to make the changes take effect immediately
            annvwrImageDisplay.Refresh()

            ' The region is written back after every handled key while the ROI is the active
            ' annotation, so the saved value always matches the last state shown.
            If ann Is myRegionOfInterest Then
                Dim config As UserConfiguration = UserConfiguration.Singleton
                ' Location and size are Single and may hold fractions after the Alt+NumPad5 centering.
                ' CType rounds to the nearest integer, with halves going to the even value, so the
                ' stored rectangle can differ from the drawn one by a pixel.
                config.RegionOfInterest = New System.Drawing.Rectangle(CType(ann.Location.X, Integer), _
                                                                       CType(ann.Location.Y, Integer), _
                                                            CType(ann.Size.Width, Integer), _
                                                            CType(ann.Size.Height, Integer))
            End If

            ' Returns True for the keys listed above; other keys reach the base dialog-key
            ' handling.
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)

        End If

    End Function

#End Region

#Region " Methods "

    ''' <summary>
    ''' Clears the in-memory reference before removing the file. File.Exists returns False for a
    ''' null or empty path, so no delete is attempted then.
    ''' </summary>
    Private Sub ClearMP10Reference()
        MP10Reference.ReferenceData = Nothing
        If File.Exists(myReferenceFile) Then
            File.Delete(myReferenceFile)
        End If
    End Sub

    Private Sub UpdateGratingStatusInfo()
        If (myGrating IsNot Nothing) Then

            Dim strFrequency As String

            ' Need to set the metric of Frequency or Pitch based on what
            ' tool we are using
            Select Case appEngine.singleton.Equipment
                ' The MP10 reports grating pitch in its own unit. All other equipment reports
                ' frequency in lines per inch.
                Case appEngine.Equipment_t.MP10
                    strFrequency = myGrating.Pitch.val & " " & CType(myGrating.Pitch.unit, VelmeRel.Utility.units.unit).abbr
                Case Else
                    strFrequency = myGrating.Frequency.val & " lpi"
            End Select

            tssbGrating.Text = "Grating: " & strFrequency
            ' Fringe height and value are converted to mils whatever unit they were stored in.
            tssbGrating.ToolTipText = "S/N: " & myGrating.SerialNumber & ",  " & "DAQ Fringe Height: " & _
            myGrating.FringeHeight.val_as(units.length.mil) & " mils" & ",  " & "Fringe Value: " & _
            myGrating.FringeValue.val_as(units.length.mil) & " mils"
        Else
            tssbGrating.Text = "Grating: n/a"
            tssbGrating.ToolTipText = String.Empty
        End If
    End Sub

    Public Sub UpdateCameraIrisStatusInfo()
        ' If the camera has no ShutterSpeed property, the label keeps whatever text it had before.
        If DriverMgr.singleton.drv_camera().global_properties.exists("ShutterSpeed") Then
            tsslCameraIris.Text = "Camera Iris: " & DriverMgr.singleton.drv_camera().global_properties("ShutterSpeed").val_obj & "%"
        End If
    End Sub

    Public Sub UpdatePhaseAmplitudeStatusInfo()
        If UserConfiguration.Singleton().PhaseAmplitude Then
            tsslPhaseAmplitude.Text = "Phase Amplitude: " & CType(UserConfiguration.Singleton().PhaseAmplitudeThreshold, String)
        Else
            tsslPhaseAmplitude.Text = "Phase Amplitude: n/a"
        End If
    End Sub

#End Region

#Region " Form and Control events "

    Private Sub ctxmnuAnnotateViewer_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxmnuAnnotateViewer.Opening

        Dim DoOpen As Boolean = True

#Region " Conditionally Display/Enable Fill ROI "

        Dim bIsROIActive As Boolean
        If mMode = ModeValue.Standard Then
            FillROIContextMenuItem.Visible = True
            FillROIContextMenuItem.Enabled = True
        Else
            FillROIContextMenuItem.Visible = False
            FillROIContextMenuItem.Enabled = False
        End If
        bIsROIActive = (annvwrImageDisplay.Annotations.ActiveAnnotation Is myRegionOfInterest)

        Select Case mMode
            ' In these modes only Visible is set, so the text left from an earlier opening stays
            ' on the item.
            Case ModeValue.AcquireMP10ReferencePlane, ModeValue.CalibrateMP10FringeValue
                AcquireContextMenuItem.Visible = True
            Case ModeValue.CalibrateDAQFringeHeight
                AcquireContextMenuItem.Text = "Start Calibration..."
            Case ModeValue.Standard, ModeValue.AccuracyCheck, ModeValue.CalibrateFringeValue
                AcquireContextMenuItem.Text = "Acquire..."
        End Select

        ' This is used only to decide whether the thermal profiler item is enabled.
        Dim bShowCommandContextMenu As Boolean = PhaseInMemory And bIsROIActive And Not DriverMgr.singleton.drv_camera().GrabbingContinuously


        ' Offered only when the ROI is the active annotation and is not already square.
        SquareROIBoundsContextMenuItem.Visible = bIsROIActive _
                                                            And myRegionOfInterest.Size.Width <> myRegionOfInterest.Size.Height
#End Region

#Region " PartTracking related context menu items "

        If (EnableDisablePartTrackingContextMenuItem IsNot Nothing) Then
            Dim ShowEnableDisable As Boolean = (mMode = ModeValue.Idle)
            EnableDisablePartTrackingContextMenuItem.Visible = ShowEnableDisable
            If ShowEnableDisable Then
                Dim text As String
                ' This assumes myPartTrackingForm is set whenever this menu item exists.
                Select Case myPartTrackingForm.PartTrackingEnabled
                    Case False
                        text = "Enable"
                    ' DoOpen is always True here, so this case matches an enabled tracker.
                    Case DoOpen
                        text = "Disable"
                End Select
                EnableDisablePartTrackingContextMenuItem.Text = text & " Part Tracking"

            End If
        End If

        If (TrackPartsContextMenuItem IsNot Nothing) Then
            ' And does not short-circuit, so PartTracker.ModelCount() is called even when tracking
            ' is disabled. PartTracker must therefore be non-null.
            TrackPartsContextMenuItem.Visible = myPartTrackingForm.PartTrackingEnabled And _
                                                myPartTrackingForm.PartTracker.ModelCount() <> 0 And _
                                                (mMode = ModeValue.Idle)
        End If

        If Not AcquireModelContextMenuItem Is Nothing Then
            AcquireModelContextMenuItem.Visible = myPartTrackingForm.PartTrackingEnabled And _
                                                        bIsROIActive And _
                                                        myPartTrackingForm.PartTracker.ModelCount() <> 0 And _
                                                        (mMode = ModeValue.Idle)
        End If

#End Region

        If Not OpenThermalProfilerContextMenuItem Is Nothing Then
            ' Enabled only in Standard mode, and not while a phase result is in memory with the
            ' ROI active and the camera idle.
            Me.OpenThermalProfilerContextMenuItem.Enabled = Not bShowCommandContextMenu And _
                                              mMode = ModeValue.Standard
        End If


    End Sub


    Private Sub LiveViewContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Acts on the Checked state the item has when Click is raised.
        If Me.LiveViewContextMenuItem.Checked Then
            StartLiveView()
        Else
            HaltLiveView()
        End If
    End Sub

    Private Sub OpenThermalProfilerContextMenuItem_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs)
        frmMain.OpenThermalProfiler()
    End Sub

    Private Sub AcquireContextMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs)
        ' We need to acquire now from the location that was requested
        Acquire(SpecializedPartTrackingFunctionValue.DoNothing)
    End Sub

    Private Sub SaveFullFieldImageContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LaunchSaveFullFieldImageDialog()
    End Sub

    Private Sub SquareROIBoundsContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SquareROIBounds()
    End Sub

    ''' <summary>
    ''' Call this once only. Each call adds another handler, and each handler then runs once per
    ''' event.
    ''' </summary>
    Private Sub SubscribeToEngineEvents()
        AddHandler EventMgr.singleton.ANALYSIS_END, AddressOf Engine_ANALYSIS_END
        AddHandler EventMgr.singleton.CAMERA_IMAGE, AddressOf Engine_CAMERA_IMAGE
        AddHandler EventMgr.singleton.CAMERA_LIVE_ON, AddressOf Engine_CAMERA_LIVE_ON
        AddHandler EventMgr.singleton.DAQ_IMAGE, AddressOf Engine_DAQ_IMAGE
        AddHandler EventMgr.singleton.DAQ_RESULT, AddressOf Engine_DAQ_RESULT
        AddHandler EventMgr.singleton.DAQ_START, AddressOf Engine_DAQ_START
        AddHandler EventMgr.singleton.ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED
        AddHandler EventMgr.singleton.FAILURE, AddressOf Engine_FAILURE
        AddHandler EventMgr.singleton.FH_CAL_COMPLETE, AddressOf Engine_FH_CAL_COMPLETE
        AddHandler EventMgr.singleton.FH_CAL_ERROR, AddressOf Engine_FH_CAL_ERROR
        AddHandler EventMgr.singleton.FH_CAL_STATUS, AddressOf Engine_FH_CAL_STATUS
        AddHandler EventMgr.singleton.PROFILER_STATE_CHANGED, AddressOf ThermalProfiler_STATE_CHANGED
        AddHandler EventMgr.singleton.ESTOP, AddressOf Engine_ESTOP
        AddHandler EventMgr.singleton.ESTOP_CLEAR, AddressOf Engine_ESTOP_CLEAR

    End Sub

    Private Sub Engine_ANALYSIS_END(ByVal e As VelmeRel.Engine.EventResult)
        ' Events that arrive while the form is hidden are dropped, not queued.
        If Not Visible Then
            Exit Sub
        End If
        ' Invoke runs the handler on the UI thread and blocks the engine's raising thread until it
        ' returns.
        Invoke(New EventMgr.ANALYSIS_END_delegate(AddressOf Engine_ANALYSIS_END_Handler), New Object() {e})
    End Sub

#End Region

End Class
