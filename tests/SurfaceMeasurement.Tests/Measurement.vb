Imports System.Reflection
Imports SurfaceMeasurement
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports VelmeRel.Algorithms.Gauges
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Utility

''' <summary>The measurement's own rules: the phase-stepped chain, the fringe-height calibration, smoothing and the step gauge.</summary>
<Collection("Program")>
Public Class Measurement

    ''' <summary>A part of 200 x 150 pixels unless size is given, whose fringe fraction at (x, y) is fraction(x, y), x / 40 unless given, as a phase file placed at offset in the camera field.</summary>
    Friend Shared Function SourceFile(ByVal offset As Point, Optional ByVal name As String = "tilt", Optional ByVal fraction As Func(Of Integer, Integer, Double) = Nothing, Optional ByVal size As Size = Nothing) As String
        ' By default one fringe spans 40 pixels, so a 200-pixel row holds five.
        If fraction Is Nothing Then fraction = Function(x, y) x / 40.0
        ' A size left as Nothing is empty, so it falls back to 200 x 150.
        If size.IsEmpty Then size = New Size(200, 150)
        Dim frames As New List(Of IntensityByte)
        ' Four frames, each shifted by a quarter fringe (π/2).
        For k As Integer = 0 To 3
            Using bmp As New Bitmap(size.Width, size.Height)
                For x As Integer = 0 To size.Width - 1
                    For y As Integer = 0 To size.Height - 1
                        ' Intensity runs from 20 to 220 within a byte. At fraction 0, frame 0
                        ' gives 220 and frame 2 gives 20.
                        Dim v As Integer = CInt(120 + 100 * Math.Cos(2 * Math.PI * (fraction(x, y) + k / 4.0)))
                        bmp.SetPixel(x, y, Color.FromArgb(v, v, v))
                    Next
                Next
                ' The bitmap is disposed once it has been turned into an intensity frame.
                frames.Add(New IntensityByte(bmp))
            End Using
        Next
        Dim result As New zenvetra_disp
        result.phase = New PhaseByte(frames, Nothing, 0)
        ' The offset places the part in the camera field, which is where the region is later set
        ' from.
        result.phase.offset = offset
        result.disp = New Displacement(result.phase, 1)
        ' Files are named by name in the run's folder, so a call reusing a name overwrites the
        ' earlier file.
        Dim file As String = IO.Path.Combine(Program.Temp, name & ".zenvetra_disp")
        result.save(file)
        Return file
    End Function

    <Fact>
    Public Sub SimulatedCamera_FileSetsTheRegion_AndTheAcquiredPhaseIsTheFilesPhase()
        Dim main As frmMain = Program.Main
        Dim results As SortedDictionary(Of String, zenvetra_disp) = Nothing
        ' The results of the finished analysis are captured here. The handler is removed in the
        ' Finally.
        Dim onEnd As EventMgr.ANALYSIS_END_delegate = Sub(e) results = e.Results
        AddHandler EventMgr.singleton.ANALYSIS_END, onEnd
        UserConfiguration.Singleton.OnCameraFileLoadSetROI = True
        Try
            main.LoadSimulatedCameraImage(SourceFile(New Point(100, 50)), False)
            ' The region takes the file's offset and size.
            Assert.Equal(New Rectangle(100, 50, 200, 150), Program.Camera.ROIbounds)
            Program.Camera.Acquire()
            Assert.True(Program.Pump(30000, Function() results IsNot Nothing AndAlso AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
            Dim measured As PhaseByte = results.Values.First.phase
            Assert.Equal(New Point(100, 50), measured.offset)
            ' The saved source file is the one written by SourceFile at the call above.
            Using source As Bitmap = New zenvetra_disp(IO.Path.Combine(Program.Temp, "tilt.zenvetra_disp")).phase.make_bitmap, got As Bitmap = measured.make_bitmap
                For Each x As Integer In New Integer() {5, 33, 77, 150, 190}
                    Dim d As Integer = Math.Abs(CInt(source.GetPixel(x, 70).R) - got.GetPixel(x, 70).R)
                    ' Levels wrap at 255, so a difference of 253 counts as 2. A value of 1 against
                    ' 254 therefore passes.
                    Assert.True(Math.Min(d, 255 - d) <= 2, "phase level at x=" & x & " differs by " & d)
                Next
            End Using
        Finally
            RemoveHandler EventMgr.singleton.ANALYSIS_END, onEnd
            ' Clears the source so that later tests acquire from the default.
            DriverMgr.singleton.drv_camera.global_properties(ICameraDriver.PropertyName.SourceFile).set("")
        End Try
    End Sub

    <Fact>
    Public Sub DaqFringeHeightCalibration_FindsTheHeightOfOneFringe_AndYesStoresIt()
        Dim camera As frmCamera = Program.Camera
        Dim grating As Grating = ConfigMgr.singleton.Grating
        Dim item As ToolStripMenuItem = CType(Program.Field(camera, "CalibrateDAQFringeHeightToolStripMenuItem"), ToolStripMenuItem)
        ' The click turns calibration mode on. The Finally clicks again only if the item is still
        ' checked.
        item.PerformClick()
        Dim question As String = Nothing
        Try
            Dim before As String = CType(Program.Field(camera, "myGrating"), Grating).id
            Dim pitch As Single = grating.Pitch.val_as(units.length.mil)
            Program.WithDialogs(Sub()
                                    camera.Acquire()
                                    ' Waits for both the question and the re-enabled status strip,
                                    ' the latter marking the end of the calibration.
                                    Assert.True(Program.Pump(60000, Function() question IsNot Nothing AndAlso CType(Program.Field(camera, "StatusStrip1"), Control).Enabled))
                                End Sub,
                                Sub(box)
                                    question = String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text)) & box.Text
                                    ' Answering Yes stores the result, which replaces the grating
                                    ' with a new id.
                                    box.DialogResult = DialogResult.Yes
                                    box.Close()
                                End Sub)
            Dim stored As Grating = CType(Program.Field(camera, "myGrating"), Grating)
            Assert.NotEqual(before, stored.id)
            ' One fringe must measure within 2% of the grating's pitch.
            Assert.InRange(stored.FringeHeight.val_as(units.length.mil), pitch * 0.98F, pitch * 1.02F)
        Finally
            If item.Checked Then item.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Mp10Calibration_AQuarterFringeStepOfThreeMilsGivesTwelveMilsPerFringe()
        Dim main As frmMain = Program.Main
        Dim camera As frmCamera = Program.Camera
        Dim engine As AnalysisEngine = AnalysisEngine.singleton
        Dim equipment As AnalysisEngine.Equipment_t = engine.Equipment
        Dim all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' The window was built for the licensed equipment: the MP10 wizard, the Calibrate item that
        ' standard mode unchecks and an MP10 block height are given here.
        Dim wizard As New frmMP10Calibration With {.MdiParent = main, .Tag = camera}
        GetType(frmCamera).GetProperty("myMP10CalibrationWizard", all).SetValue(camera, wizard)
        GetType(frmCamera).GetField("CalibrateMP10GratingToolStripMenuItem", all).SetValue(camera, New ToolStripMenuItem)
        ' The earlier block height is kept so that the Finally can restore it.
        Dim height As Object = GetType(frmCamera).GetField("myBlockStepHeight", all).GetValue(camera)
        ' 0.003 inch is 3 mils.
        GetType(frmCamera).GetField("myBlockStepHeight", all).SetValue(camera, New Single_w_length(0.003, units.length.inch))
        engine.Equipment = AnalysisEngine.Equipment_t.MP10
        ' The region is left as it is when the block image loads.
        UserConfiguration.Singleton.OnCameraFileLoadSetROI = False
        Dim button As Func(Of String, Button) = Function(name) CType(Program.Field(wizard, name), Button)
        Try
            wizard.Show()
            camera.SetToAcquireMP10ReferencePlaneMode()
            camera.Acquire()
            ' Next is enabled once the reference plane has been acquired and the engine is idle.
            Assert.True(Program.Pump(30000, Function() button("btnNext").Enabled AndAlso engine.state = AnalysisEngine.State_t.IDLE))
            Program.WithDialogs(Sub() button("btnNext").PerformClick(),
                                Sub(dlg) CType(Program.Field(dlg, "OK_Button"), Button).PerformClick())
            ' The block fills the frame; its lower half stands a quarter fringe higher.
            main.LoadSimulatedCameraImage(SourceFile(Point.Empty, "mp10block", Function(x, y) If(y < 240, 0.3, 0.55), New Size(640, 480)), False)
            ' A quarter fringe over 3 mils gives 3 / 0.25 = 12 mils per fringe, which is 304.8
            ' microns and inside the 299 to 311 range.
            camera.Acquire()
            Assert.True(Program.Pump(30000, Function() button("btnFinish").Enabled))
            Dim calibrated As Single_w_length = CType(Program.Field(camera, "CalibratedFringeValue"), Single_w_length)
            Assert.InRange(calibrated.val_as(units.length.micron), 299, 311)
        Finally
            ' Waits for the engine to go idle before cancelling the wizard.
            Program.Pump(30000, Function() engine.state = AnalysisEngine.State_t.IDLE)
            button("btnCancel").PerformClick()
            GetType(frmCamera).GetField("CalibrateMP10GratingToolStripMenuItem", all).SetValue(camera, Nothing)
            GetType(frmCamera).GetField("myBlockStepHeight", all).SetValue(camera, height)
            engine.Equipment = equipment
            DriverMgr.singleton.drv_camera.global_properties("SourceFile").set("")
        End Try
    End Sub

    ''' <summary>A compensation entered wider than the grating is held to the grating's ruled width.</summary>
    <Fact>
    Public Sub EditGrating_CompensationAreaStaysOnTheGrating()
        Dim camera As frmCamera = Program.Camera
        Dim edit As Action(Of String, Decimal) =
            Sub(width, constant) Program.WithDialogs(Sub() Program.Invoke(camera, "EditGratingToolStripMenuItem_Click", camera, EventArgs.Empty),
                                                     Sub(dlg)
                                                         ' The entry's range message is left to be closed.
                                                         If TypeOf dlg IsNot frmEditGrating Then Return
                                                         ' Width is set through Text, so the entry goes
                                                         ' through the control's own handling.
                                                         CType(Program.Field(dlg, "advnudWidth"), NumericUpDown).Text = width
                                                         CType(Program.Field(dlg, "advnudConstantCoefficient"), NumericUpDown).Value = constant
                                                         CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                                     End Sub)
        Try
            ' A width of 20, with the constant set to 1.
            edit("20", 1)
            Dim grating As Grating = CType(Program.Field(camera, "myGrating"), Grating)
            Dim area As RectangleF = grating.CompensationArea.val_as(units.length.inch)
            Assert.Equal(0.0F, area.Left)
            ' The area starts at the grating's left edge and is held to the grating's ruled width.
            Assert.Equal(grating.Size.val_as(units.length.inch).Width, area.Width)
        Finally
            ' Restores a width of 1 and a constant of 0.
            edit("1", 0)
        End Try
    End Sub

    ''' <summary>A surface of one row with the given heights (NaN masked).</summary>
    Private Shared Function Row(ByVal ParamArray heights() As Single) As Displacement
        ' One row with a column per height.
        Dim d As New Displacement(heights.Length, 1)
        ' The private data array is replaced directly with the given heights.
        GetType(MatrixFloat).GetField("data", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(d, heights)
        Return d
    End Function

    Private Shared Function Values(ByVal d As Displacement) As Single()
        Return CType(GetType(MatrixFloat).GetField("data", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d), Single())
    End Function

    <Fact>
    Public Sub MovingAverage_KeepsMaskedPixels_AndTreatsTheEdgeByItsMode()
        Dim ends As Displacement = Row(1, Single.NaN, 3, 5, 7)
        ' Call is needed to invoke a method on a New expression as a statement.
        Call New MovingAverage(3, 1, 1).apply(ends)
        ' The masked pixel stays NaN, and masked neighbours are left out of each mean: (3 + 5) / 2
        ' = 4. At the right edge the last value repeats: (5 + 7 + 7) / 3 = 19/3.
        Assert.Equal(New Single() {1, Single.NaN, 4, 5, 19 / 3.0F}, Values(ends))
        Dim shrunk As Displacement = Row(1, Single.NaN, 3, 5, 7)
        Dim filter As New MovingAverage(3, 1, 1)
        filter.edgemode = EdgeMode_t.Minimum
        ' In Minimum edge mode the window shrinks at the edge, so the last pixel becomes (5 + 7) /
        ' 2 = 6.
        filter.apply(shrunk)
        Assert.Equal(6.0F, Values(shrunk)(4))
    End Sub

    <Fact>
    Public Sub OffsetGauge_IsTheStepBandsMeanAboveTheFitBand()
        Dim d As New Displacement(2, 4)
        ' Two columns and four rows: (0, 0), (1, −1), (2, NaN), (2, 2).
        GetType(MatrixFloat).GetField("data", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(d, New Single() {0, 0, 1, -1, 2, Single.NaN, 2, 2})
        ' The fit band covers rows 0 and 1, with a mean of 0. The step band covers rows 2 and 3,
        ' with a mean of 2 once NaN is skipped. The offset is 2 − 0 = 2.
        Dim result As Single_w_unit = New Offset().calc(d, New Rectangle(0, 0, 2, 2), New Rectangle(0, 2, 2, 2))
        Assert.Equal(2.0F, result.val)
        ' The result is given in mils.
        Assert.Equal(units.length.mil.name, result.unit.name)
    End Sub

End Class
