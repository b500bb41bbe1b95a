Imports System.Drawing.Imaging
Imports System.Threading
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Utility

Namespace VelmeRel.Engine

    ''' <summary>
    ''' The measurement engine: runs phase-stepped acquisitions and the DAQ fringe-height
    ''' calibration on a worker thread, through the camera and the fringe stage, and reports through
    ''' EventMgr. Equipment and platform are set by the program at start, before anything else
    ''' asks for them.
    ''' </summary>
    Public Class AnalysisEngine
        ''' <summary>
        ''' Created by the first call to singleton and returned by every later call.
        ''' </summary>
        Private Shared mSingleton As AnalysisEngine

        ''' <summary>
        ''' Licence names are parsed into these members by name.
        ''' </summary>
        Public Enum Equipment_t
            UNKNOWN
            SurfaceMeasurment
            MP10
            MP8
            DFP
            DAQOptimizedSurfaceProfiler
            Thermotron
            WireBonderMetrology
            MP10_SURFACE_MEASUREMENT
            MPISA10
            SIMULATED
            AXP_DIC
            OVEN_MOCK
            THERMAL_STRAIN_PROFILER
            DYNAFLAT
            TWD_125
            VR_125
            DISCOVERY
            FUJI
            STROBE
            GP200
        End Enum

        ''' <summary>TherMoire is the radiant source and ConvectiveModule the convective one, under their product names.</summary>
        Public Enum ThermalSource_t
            ThermalProfilingCameraInSimulationMode
            Temperature_Profile
            RADIANT
            convective
            ''' <summary>
            ''' Aliases: TherMoire has RADIANT's value and ConvectiveModule convective's, so they
            ''' compare equal.
            ''' </summary>
            TherMoire = RADIANT
            ConvectiveModule = convective
        End Enum

        ''' <summary>
        ''' IDLE is the only state in which begin lets a command start.
        ''' </summary>
        Public Enum State_t
            IDLE
            ACQUIRING_DATA
            CALIBRATING
        End Enum

        ''' <summary>One piece of equipment the licence names.</summary>
        Public Class LicensedEquipmentItem
            Private mEquipment As Equipment_t
            Public Sub New(ByVal equipment As Equipment_t)
                mEquipment = equipment
            End Sub
            Public ReadOnly Property Equipment() As Equipment_t
                Get
                    Return mEquipment
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Defaults until the program sets Equipment and BasePlatform; neither setter checks the
        ''' value or raises an event.
        ''' </summary>
        Private mEquipment As Equipment_t = Equipment_t.SurfaceMeasurment
        Private mBasePlatform As String = "Surface_Measurement"
        Private mState As State_t = State_t.IDLE
        Private mEstop As Boolean
        Private mShutdownComplete As Boolean
        ''' <summary>
        ''' Set by cmdCancelFHCal and shutdown; fhcal_worker checks it before each test height.
        ''' </summary>
        Private mCancelFHCal As Boolean
        Private mThermalSource As ThermalSource_t = ThermalSource_t.ThermalProfilingCameraInSimulationMode
        ''' <summary>
        ''' Guards the test and claim of mState in begin.
        ''' </summary>
        Private ReadOnly mLock As New Object

        Public Shared Function singleton() As AnalysisEngine
            If mSingleton Is Nothing Then mSingleton = New AnalysisEngine
            Return mSingleton
        End Function

        ''' <summary>The equipment as the licence service reports it.</summary>
        Public Shared ReadOnly Property Licensed_Equipment() As List(Of LicensedEquipmentItem)
            Get
                Dim list As New List(Of LicensedEquipmentItem)
                For Each name As String In VelmeRel.License.LicenseCheck.licensed_equipment
                    Dim eq As Equipment_t = Equipment_t.UNKNOWN
                    ' Case is ignored; a name that is not a member leaves eq at UNKNOWN and is
                    ' still listed, and a numeric string is taken as a member's value.
                    [Enum].TryParse(name, True, eq)
                    list.Add(New LicensedEquipmentItem(eq))
                Next
                Return list
            End Get
        End Property

        ''' <summary>Whether the Convective Module is licensed, as the licence service reports it.</summary>
        Public Shared ReadOnly Property CM_License() As Boolean
            Get
                Return VelmeRel.License.LicenseCheck.CM_License
            End Get
        End Property

        Public Property Equipment() As Equipment_t
            Get
                Return mEquipment
            End Get
            Set(ByVal value As Equipment_t)
                mEquipment = value
            End Set
        End Property

        Public Property BasePlatform() As String
            Get
                Return mBasePlatform
            End Get
            Set(ByVal value As String)
                mBasePlatform = value
            End Set
        End Property

        Public ReadOnly Property state() As State_t
            Get
                Return mState
            End Get
        End Property

        ''' <summary>True while an emergency stop is active.</summary>
        Public ReadOnly Property estop() As Boolean
            Get
                Return mEstop
            End Get
        End Property

        Public ReadOnly Property ShutdownComplete() As Boolean
            Get
                Return mShutdownComplete
            End Get
        End Property

        ''' <summary>The emergency-stop circuit opened (pressed) or closed (cleared): stops motion and tells the forms.</summary>
        Public Sub set_estop(ByVal pressed As Boolean)
            ' Repeats of the current state are ignored, so each change raises its event once.
            If pressed = mEstop Then Return
            mEstop = pressed
            If pressed Then
                ' Stops jogging on whichever motion drivers exist; a running acquisition stops at
                ' the estop check in phase_stepped_frames, not here.
                If DriverMgr.singleton.drv_fringe_motion IsNot Nothing Then DriverMgr.singleton.drv_fringe_motion.stop_jog()
                If DriverMgr.singleton.drv_part_motion IsNot Nothing Then DriverMgr.singleton.drv_part_motion.stop_jog()
                EventMgr.singleton.raise_ESTOP(New EventNoData)
            Else
                EventMgr.singleton.raise_ESTOP_CLEAR(New EventNoData)
            End If
        End Sub

        Private Sub set_state(ByVal value As State_t)
            ' Writes without the lock; used to return to IDLE, which no command claims from.
            mState = value
            EventMgr.singleton.raise_ENGINE_STATE_CHANGED(New EventEngineStateChanged(value))
        End Sub

        ''' <summary>Claims the engine for a command; False when it is busy or stopped.</summary>
        Private Function begin(ByVal value As State_t) As Boolean
            SyncLock mLock
                ' Test and claim happen under one lock, so of two commands arriving together only
                ' one gets the engine; only the state is checked, and cmdAcquire tests the
                ' emergency stop itself.
                If mState <> State_t.IDLE Then Return False
                mState = value
            End SyncLock
            ' Raised outside the lock so handlers never run while it is held.
            EventMgr.singleton.raise_ENGINE_STATE_CHANGED(New EventEngineStateChanged(value))
            Return True
        End Function

#Region " Acquisition "

        ''' <summary>Runs the measurement set up in ConfigMgr on a worker thread.</summary>
        Public Sub cmdAcquire()
            ' Checked before begin so a refused command leaves the engine IDLE.
            If mEstop Then
                EventMgr.singleton.raise_FAILURE(New EventFailure("Acquisition refused: the emergency stop is active."))
                Return
            End If
            If Not begin(State_t.ACQUIRING_DATA) Then
                EventMgr.singleton.raise_FAILURE(New EventFailure("Acquisition refused: the engine is busy."))
                Return
            End If
            Dim t As New Thread(AddressOf acquire_worker)
            ' A background thread does not keep the process alive; every event from here on is
            ' raised on it, not on the UI thread.
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub acquire_worker()
            Try
                Dim cfg As ConfigMgr = ConfigMgr.singleton
                EventMgr.singleton.raise_DAQ_START(New EventNoData)
                Dim cam As ICameraDriver = DriverMgr.singleton.drv_camera
                ' Continuous grabbing is stopped before single frames are taken.
                If cam.GrabbingContinuously Then cam.halt()

                Dim fullField As List(Of IntensityByte)
                Dim results As New SortedDictionary(Of String, zenvetra_disp)
                If cfg.Measurement = ConfigMgr.MeasurementType.DIC Then
                    ' DIC: one frame from each camera, no phase analysis.
                    fullField = cam.grab()
                    ' The results dictionary stays empty in this branch.
                    EventMgr.singleton.raise_DAQ_RESULT(New EventResult(results, fullField))
                Else
                    If cfg.Grating Is Nothing Then Throw New InvalidOperationException("No grating is selected.")
                    Dim steps As Integer = CInt(cfg.global_properties("PHASE_STEPS").val)
                    ' The frames span one fringe height, split evenly over the configured number
                    ' of steps.
                    fullField = phase_stepped_frames(steps, cfg.Grating.FringeHeight, True)
                    ' The raw frames are reported before analysis, while the results dictionary is
                    ' still empty.
                    EventMgr.singleton.raise_DAQ_RESULT(New EventResult(results, fullField))
                    ' One timestamp for all regions; the time part uses literal h, m and s, as in
                    ' 14h05m09s.
                    Dim timestamp As String = Date.Now.ToString("yyyy-MM-dd HH\hmm\mss\s")
                    ' Every region is analysed from the same frames; the sorted dictionary keeps
                    ' results in name order.
                    For Each region As KeyValuePair(Of String, Rectangle) In cfg.Regions
                        results.Add(region.Key, analyze(fullField, region.Value, cfg, timestamp))
                    Next
                    EventMgr.singleton.raise_ANALYSIS_END(New EventResult(results, fullField))
                End If
            Catch ex As Exception
                ' GetBaseException gives the innermost cause's message.
                EventMgr.singleton.raise_FAILURE(New EventFailure("Acquisition failed: " & ex.GetBaseException.Message))
            Finally
                ' Runs on success, failure and the DIC branch alike, so the engine returns to IDLE
                ' in every case.
                set_state(State_t.IDLE)
            End Try
        End Sub

        ''' <summary>
        ''' Grabs steps frames, moving the fringe stage by stepHeight/steps between them, then
        ''' returns the stage to where it started. With closing, one more frame is taken a full
        ''' stepHeight from the first.
        ''' </summary>
        Private Function phase_stepped_frames(ByVal steps As Integer, ByVal stepHeight As Single_w_length, ByVal raiseImages As Boolean, Optional ByVal closing As Boolean = False) As List(Of IntensityByte)
            Dim cam As ICameraDriver = DriverMgr.singleton.drv_camera
            Dim stage As IMotionDriver = DriverMgr.singleton.drv_fringe_motion
            ' A 10 mil height with 4 steps moves 2.5 mil per step, grabbing at 0, 2.5, 5 and 7.5
            ' mil; with closing a fifth frame is taken at 10 mil.
            Dim stepMils As Single = stepHeight.val_as(units.length.mil) / steps
            ' Val gives 0 for empty or non-numeric text, and 0 means no pause.
            Dim settle As Integer = CInt(Val(ConfigMgr.singleton.global_properties("PHASE_STEP_SETTLE_TIME").val))
            Dim frames As New List(Of IntensityByte)
            Dim count As Integer = If(closing, steps + 1, steps)
            For k As Integer = 0 To count - 1
                ' Checked before every frame; when it throws, the stage is left where it is,
                ' without the return move.
                If mEstop Then Throw New InvalidOperationException("The emergency stop is active.")
                ' The first frame is taken where the stage already stands.
                If k > 0 Then
                    stage.move_rel(New Single_w_length(stepMils, units.length.mil))
                    If settle > 0 Then Thread.Sleep(settle)
                End If
                ' Only the first camera's frame is used.
                Dim frame As IntensityByte = cam.grab()(0)
                frames.Add(frame)
                If raiseImages Then EventMgr.singleton.raise_DAQ_IMAGE(New EventImage(frame, k))
            Next
            ' Moves back by the distance travelled: -2.5 × 3 = -7.5 mil in the example, -10 with
            ' closing.
            stage.move_rel(New Single_w_length(-stepMils * (count - 1), units.length.mil))
            Return frames
        End Function

        ''' <summary>Phase and displacement of one region, with its frames, grating and acquisition details; a region with no modulated pixel (an unlit corner) has no displacement.</summary>
        Private Function analyze(ByVal fullField As List(Of IntensityByte), ByVal region As Rectangle, ByVal cfg As ConfigMgr, ByVal timestamp As String) As zenvetra_disp
            Dim frames As List(Of IntensityByte) = crop(fullField, region)
            Dim phase As New PhaseByte(frames, Nothing, cfg.Threshold)
            ' Places the phase map at the region's position in the full frame.
            phase.offset = region.Location
            phase.metadata(AcquisitionInfo.PropertyName.AcquireTimestamp).set(timestamp)
            phase.metadata(AcquisitionInfo.PropertyName.GratingID).set(cfg.Grating.id)
            ' The fringe value is converted into the phase map's own unit.
            phase.fringevalue = cfg.Grating.FringeValue.val_as(phase.unit)
            Dim result As New zenvetra_disp
            result.intensity = frames
            result.phase = phase
            result.grating = New Grating(cfg.Grating)
            ' When every pixel holds the mask value, the result keeps frames, phase and grating,
            ' but disp is not set and no filter runs.
            If Array.TrueForAll(phase.data, Function(level) level = phase.maskval) Then Return result
            result.disp = New Displacement(phase)
            ' Filters run in list order, each applied to the same displacement.
            For Each f As IFilter In cfg.FilterList
                f.apply(result.disp)
            Next
            Return result
        End Function

        ''' <summary>The region of each frame, clipped to the frame.</summary>
        Private Shared Function crop(ByVal frames As List(Of IntensityByte), ByVal region As Rectangle) As List(Of IntensityByte)
            Dim list As New List(Of IntensityByte)
            For Each frame As IntensityByte In frames
                Using bmp As Bitmap = frame.make_bitmap
                    ' Clipping keeps Clone within the bitmap: a region spanning x 100 to 300 on a
                    ' 200-pixel-wide frame keeps 100 to 200.
                    Dim r As Rectangle = Rectangle.Intersect(region, New Rectangle(Point.Empty, bmp.Size))
                    If r.Width < 1 Or r.Height < 1 Then Throw New ArgumentException("The region of interest lies outside the camera frame.")
                    Using part As Bitmap = bmp.Clone(r, bmp.PixelFormat)
                        Dim piece As New IntensityByte(part)
                        ' The offset is the clipped position, so each piece records where it lies
                        ' in the frame.
                        piece.offset = r.Location
                        list.Add(piece)
                    End Using
                End Using
            Next
            Return list
        End Function

#End Region

#Region " DAQ fringe-height calibration "

        ''' <summary>
        ''' Calibrates the DAQ fringe height: tries testCount step heights spread over
        ''' ±rangePercent around the theoretical height. At each it takes a phase-stepped set plus a
        ''' closing frame one test height from the first; the closing frame repeats the first only
        ''' when the test height moves the fringes by exactly one period. The RMS difference of the
        ''' two over the roi is the step's deviation; the minimum of a parabola fitted to the
        ''' deviations is the fringe height.
        ''' </summary>
        Public Sub cmdFHCal(ByVal theoreticalFringeHeight As Single_w_length, ByVal rangePercent As Integer, ByVal testCount As Integer, ByVal roi As Rectangle)
            ' No estop test here; an active stop makes the first phase_stepped_frames throw, which
            ' ends as FH_CAL_ERROR.
            If Not begin(State_t.CALIBRATING) Then
                EventMgr.singleton.raise_FH_CAL_ERROR(New EventFHCal)
                Return
            End If
            ' Reset after the claim, so a cancel left from an earlier run cannot stop this one.
            mCancelFHCal = False
            ' Converted to mils here; the worker works in mils throughout.
            Dim theoretical As Single = theoreticalFringeHeight.val_as(units.length.mil)
            Dim t As New Thread(Sub() fhcal_worker(theoretical, rangePercent, testCount, roi))
            t.IsBackground = True
            t.Start()
        End Sub

        Public Sub cmdCancelFHCal()
            ' Only a flag; the worker sees it before its next test height, so the current one
            ' finishes.
            mCancelFHCal = True
        End Sub

        Private Sub fhcal_worker(ByVal theoretical As Single, ByVal rangePercent As Integer, ByVal testCount As Integer, ByVal roi As Rectangle)
            Try
                Dim cam As ICameraDriver = DriverMgr.singleton.drv_camera
                If cam.GrabbingContinuously Then cam.halt()
                Dim steps As Integer = CInt(ConfigMgr.singleton.global_properties("PHASE_STEPS").val)
                Dim points As New List(Of PointF)
                For i As Integer = 0 To testCount - 1
                    If mCancelFHCal Then Throw New OperationCanceledException("The calibration was cancelled.")
                    ' Spreads the tests evenly from -1 to +1: 5 tests at 10 % around 20 mil try
                    ' 18, 19, 20, 21 and 22 mil; a single test tries only the theoretical height.
                    Dim fraction As Single = If(testCount > 1, CSng(-1 + 2 * i / (testCount - 1)), 0)
                    Dim height As Single = theoretical * (1 + fraction * rangePercent / 100.0F)
                    ' Same step count as an acquisition, with the closing frame and no image
                    ' events.
                    Dim frames As List(Of IntensityByte) = phase_stepped_frames(steps, New Single_w_length(height, units.length.mil), False, True)
                    Dim deviation As Single = rms_difference(frames(0), frames(frames.Count - 1), roi)
                    points.Add(New PointF(height, deviation))
                    Dim status As New EventFHCal
                    status.test_height = height
                    status.stddev = deviation
                    status.img_no = i + 1
                    status.img_total = testCount
                    ' The first frame of this test is sent for display.
                    status.image = frames(0)
                    EventMgr.singleton.raise_FH_CAL_STATUS(status)
                Next
                ' Degree-2 fit of deviation against height; a unique parabola needs at least three
                ' distinct heights.
                Dim curve As New polynomial(points, 2)
                ' A parabola opening upwards has its minimum at -b / 2a.
                If curve.coeff(2) <= 0 Then Throw New InvalidOperationException("The deviation has no minimum in the tested range.")
                Dim done As New EventFHCal
                done.curve = New EventFHCal.FittedCurve(curve)
                ' Coefficients b = -20 and a = 0.5 put the minimum at 20 mil.
                done.fringe_height = CSng(-curve.coeff(1) / (2 * curve.coeff(2)))
                done.img_total = testCount
                ' Freed before the completion event, so a handler may start a new command at once.
                set_state(State_t.IDLE)
                EventMgr.singleton.raise_FH_CAL_COMPLETE(done)
            Catch ex As Exception
                set_state(State_t.IDLE)
                ' Cancelling, an active stop and any failure all end here with an empty
                ' FH_CAL_ERROR event.
                EventMgr.singleton.raise_FH_CAL_ERROR(New EventFHCal)
            End Try
        End Sub

        ''' <summary>Root mean square of the pixel differences of two frames over a region.</summary>
        Friend Shared Function rms_difference(ByVal a As IntensityByte, ByVal b As IntensityByte, ByVal region As Rectangle) As Single
            Dim pa(,) As Byte = pixels(a)
            Dim pb(,) As Byte = pixels(b)
            ' pa is indexed (x, y), so dimension 0 is the width; the region is clipped to frame a,
            ' and b is read at the same positions.
            Dim r As Rectangle = Rectangle.Intersect(region, New Rectangle(0, 0, pa.GetLength(0), pa.GetLength(1)))
            Dim sum As Double = 0
            Dim n As Integer = 0
            For x As Integer = r.Left To r.Right - 1
                For y As Integer = r.Top To r.Bottom - 1
                    ' Converting to Double first keeps a negative difference from overflowing Byte
                    ' arithmetic.
                    Dim d As Double = CDbl(pa(x, y)) - pb(x, y)
                    sum += d * d
                    n += 1
                Next
            Next
            ' An empty overlap gives 0 rather than dividing by zero.
            If n = 0 Then Return 0
            ' Two pixels differing by 3 and 4 give √((9 + 16) / 2) ≈ 3.54.
            Return CSng(Math.Sqrt(sum / n))
        End Function

        ''' <summary>A frame's grey levels, indexed (x, y).</summary>
        Friend Shared Function pixels(ByVal frame As IntensityByte) As Byte(,)
            Using bmp As New Bitmap(frame.make_bitmap)
                ' Locking as 24bpp gives three bytes per pixel, blue, green, red, whatever format
                ' the frame had.
                Dim data As BitmapData = bmp.LockBits(New Rectangle(Point.Empty, bmp.Size), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
                Dim raw(data.Stride * bmp.Height - 1) As Byte
                ' Copied out before UnlockBits, after which Scan0 is no longer valid.
                Runtime.InteropServices.Marshal.Copy(data.Scan0, raw, 0, raw.Length)
                bmp.UnlockBits(data)
                Dim result(bmp.Width - 1, bmp.Height - 1) As Byte
                For y As Integer = 0 To bmp.Height - 1
                    For x As Integer = 0 To bmp.Width - 1
                        ' Rows start every Stride bytes, which may include padding, and +1 picks
                        ' the green byte: width 5 has 15 data bytes and stride 16, so pixel (2, 1)
                        ' is byte 16 + 6 + 1 = 23.
                        result(x, y) = raw(y * data.Stride + x * 3 + 1)
                    Next
                Next
                Return result
            End Using
        End Function

#End Region

#Region " Thermal source and shutdown "

        ''' <summary>Readies the chosen thermal source: the temperature controller drives its heater outputs.</summary>
        Public Sub InitThermalSource(ByVal source As ThermalSource_t)
            Dim tc As ITemperatureControllerDriver = DriverMgr.singleton.drv_temperature_controller
            ' Throws on the calling thread, with the driver manager's message.
            If tc Is Nothing Then Throw New InvalidOperationException("No temperature controller: " & DriverMgr.singleton.msg)
            ' The chosen source's output is switched on and the other off; any other source
            ' switches both off.
            tc.set_output(ThermalSource_t.RADIANT.ToString, source = ThermalSource_t.RADIANT)
            tc.set_output(ThermalSource_t.convective.ToString, source = ThermalSource_t.convective)
            ' Recorded only after both outputs were set, so a driver failure leaves the previous
            ' source recorded.
            mThermalSource = source
        End Sub

        ''' <summary>Returns the thermal source to its idle set point and switches its heater off.</summary>
        Public Sub ShutdownThermalSource()
            Dim tc As ITemperatureControllerDriver = DriverMgr.singleton.drv_temperature_controller
            If tc Is Nothing Then Throw New InvalidOperationException("No temperature controller: " & DriverMgr.singleton.msg)
            ' The set point goes to 25 °C first, then both heaters are switched off.
            tc.set_setpoint(New Single_w_temperature(25, units.temperature.celsius))
            tc.set_output(ThermalSource_t.RADIANT.ToString, False)
            tc.set_output(ThermalSource_t.convective.ToString, False)
        End Sub

        ''' <summary>Stops the camera and motion and lets the program end; ShutdownComplete turns True when done.</summary>
        Public Sub shutdown()
            Dim t As New Thread(Sub()
                                    ' Stops a calibration at its next test height; an acquisition
                                    ' has no such flag and is only waited for.
                                    mCancelFHCal = True
                                    Dim waited As Integer = 0
                                    ' Waits in 10 ms steps, up to 5 seconds, for the engine to
                                    ' return to IDLE.
                                    While mState <> State_t.IDLE And waited < 5000
                                        Thread.Sleep(10)
                                        waited += 10
                                    End While
                                    Dim mgr As DriverMgr = DriverMgr.singleton
                                    If mgr.drv_camera IsNot Nothing Then mgr.drv_camera.halt()
                                    If mgr.drv_fringe_motion IsNot Nothing Then mgr.drv_fringe_motion.stop_jog()
                                    If mgr.drv_part_motion IsNot Nothing Then mgr.drv_part_motion.stop_jog()
                                    ' Set even when the wait timed out; callers poll
                                    ' ShutdownComplete.
                                    mShutdownComplete = True
                                End Sub)
            t.IsBackground = True
            t.Start()
        End Sub

#End Region

    End Class

End Namespace
