Imports System.Reflection
Imports SurfaceMeasurement
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Utility

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The program as a user drives it: one main window, opened once, with the simulated camera.</summary>
Public Class Program
    Private Shared mMain As frmMain

    ''' <summary>The main window with its camera window, and a grating to measure with.</summary>
    Public Shared Function Main() As frmMain
        If mMain Is Nothing Then
            mMain = New frmMain
            If GratingCollection.Singleton.Count = 0 Then
                GratingCollection.Singleton.Add(New Grating("T100", Grating.GratingDefinition.FREQUENCY, New Single_w_length(100, units.length.inch), New SizeF_w_length(New SizeF(8, 8), units.length.inch)))
            End If
            mMain.Show()
            Pump(500)
        End If
        Return mMain
    End Function

    Public Shared Function Camera() As frmCamera
        Return Main.MdiChildren.OfType(Of frmCamera).First
    End Function

    ''' <summary>Runs the message loop until done returns True or the time runs out.</summary>
    Public Shared Function Pump(ByVal milliseconds As Integer, Optional ByVal done As Func(Of Boolean) = Nothing) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(10)
        End While
        Return done Is Nothing
    End Function

    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Public Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Const all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim f As FieldInfo = target.GetType.GetField(name, all)
        If f IsNot Nothing Then Return f.GetValue(target)
        Return target.GetType.GetProperty(name, all).GetValue(target, Nothing)
    End Function

    ''' <summary>Answers the next modal dialog of type T as the user would, on the message loop; disposing stops waiting.</summary>
    Public Shared Function Answer(Of T As Form)(ByVal reply As Action(Of T)) As IDisposable
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       ' A message box is a modal form of the WinForms library itself.
                                       Dim messageBox As Boolean = f.Modal AndAlso f.GetType.Namespace = "System.Windows.Forms"
                                       If TypeOf f Is T AndAlso f.Visible AndAlso (GetType(T) IsNot GetType(Form) OrElse messageBox) Then
                                           timer.Dispose()
                                           reply(DirectCast(f, T))
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function
End Class

Public Class Jobs

    <Fact>
    Public Sub Acquire_OpensPhaseCompositeAndSurfaceWindows()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        Dim shown As Func(Of Boolean) = Function() main.MdiChildren.OfType(Of frmImage).Count >= 2 _
                                                   AndAlso main.MdiChildren.Any(Function(f) TypeOf f Is VelmeRel.Graphing.frmVTK3DDisplay)
        Assert.True(Program.Pump(30000, shown))
        Dim surface As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
        Assert.StartsWith("Max - Min = ", surface.FooterText)
    End Sub

    <Fact>
    Public Sub ResultWindow_SaveWritesThePhaseFile()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        Dim phaseWindow As Func(Of frmImage) = Function() main.MdiChildren.OfType(Of frmImage).FirstOrDefault(Function(f) Not f.Text.Contains("Composite"))
        Assert.True(Program.Pump(30000, Function() phaseWindow() IsNot Nothing AndAlso AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "result.zenvetra_phase")
        phaseWindow().Save(file)
        Dim saved As PhaseByte = New zenvetra_phase(file).phase
        Assert.Equal(Program.Camera.ROIbounds.Size, saved.size)
        Assert.Equal(ConfigMgr.singleton.Grating.FringeValue.val_as(saved.unit), saved.fringevalue, 3)
    End Sub

    <Fact>
    Public Sub FullFieldImage_SavedWithTheRegionBurnedIn_LiveViewGoesOn()
        Dim camera As frmCamera = Program.Camera
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "fullfield.bmp")
        Program.Invoke(camera, "SaveFullFieldImage", file)
        Using saved As New Bitmap(file)
            Assert.Equal(New Size(640, 480), saved.Size)
            Assert.NotEqual(saved.GetPixel(10, 10), saved.GetPixel(200, 175))
        End Using
        Assert.True(DriverMgr.singleton.drv_camera.GrabbingContinuously)
    End Sub

    <Fact>
    Public Sub RoiKeys_MoveAndGrowTheRegionAndSaveIt()
        Dim camera As frmCamera = Program.Camera
        Dim roi As VelmeRel.dotAnnotateExtensions.RectangleAnnotation = CType(Program.Field(camera, "myRegionOfInterest"), VelmeRel.dotAnnotateExtensions.RectangleAnnotation)
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        CType(Program.Field(camera, "annvwrImageDisplay"), Atalasoft.Imaging.Annotate.AnnotateViewer).Annotations.ActiveAnnotation = roi
        Program.Invoke(camera, "ProcessDialogKey", Keys.Right)
        Program.Invoke(camera, "ProcessDialogKey", Keys.Control Or Keys.Down)
        Assert.Equal(New RectangleF(101, 100, 200, 151), roi.GetBounds)
        Assert.Equal(New Point(101, 100), UserConfiguration.Singleton.RegionOfInterest.Location)
    End Sub

    <Fact>
    Public Sub SquareBounds_ShrinksTheRegionToItsShorterSide()
        Dim camera As frmCamera = Program.Camera
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        Program.Invoke(camera, "SquareROIBoundsContextMenuItem_Click", camera, EventArgs.Empty)
        Assert.Equal(New Rectangle(100, 100, 150, 150), camera.ROIbounds)
        Assert.Equal(New Rectangle(100, 100, 150, 150), UserConfiguration.Singleton.RegionOfInterest)
    End Sub

    <Fact>
    Public Sub RoiDialog_RefusesARegionPastTheFrame_OkMovesTheRegion()
        Dim camera As frmCamera = Program.Camera
        Dim refused As Boolean
        Program.Answer(Of frmRegionOfInterest)(Sub(frm)
                                                   Dim dlg As IfrmROI = frm
                                                   dlg.Size = New Size(100, 100)
                                                   dlg.Location = New Point(600, 0)
                                                   Using Program.Answer(Of Form)(Sub(box) box.Close())
                                                       Program.Invoke(frm, "OK_Button_Click", frm, EventArgs.Empty)
                                                   End Using
                                                   refused = frm.DialogResult <> DialogResult.OK
                                                   dlg.Location = New Point(500, 0)
                                                   Program.Invoke(frm, "OK_Button_Click", frm, EventArgs.Empty)
                                               End Sub)
        Dim before As Rectangle = camera.ROIbounds
        Try
            Program.Invoke(camera, "tsslROI_Click", camera, EventArgs.Empty)
            Assert.True(refused)
            Assert.Equal(New Rectangle(500, 0, 100, 100), camera.ROIbounds)
            Assert.Equal(New Rectangle(500, 0, 100, 100), UserConfiguration.Singleton.RegionOfInterest)
        Finally
            camera.ROIbounds = before
        End Try
    End Sub

    <Fact>
    Public Sub PhaseAmplitude_ThresholdSetThroughTheStatusLabel()
        Dim camera As frmCamera = Program.Camera
        Program.Answer(Of frmPhaseAmplitude)(Sub(dlg)
                                                 dlg.Enabled = True
                                                 dlg.Threshold = 12.5F
                                                 Program.Invoke(dlg, "OK_Button_Click", dlg, EventArgs.Empty)
                                             End Sub)
        Program.Invoke(camera, "tsslPhaseAmplitude_Click", camera, EventArgs.Empty)
        Assert.True(UserConfiguration.Singleton.PhaseAmplitude)
        Assert.Equal(12.5F, UserConfiguration.Singleton.PhaseAmplitudeThreshold)
        Assert.Equal("Phase Amplitude: 12.5", CType(Program.Field(camera, "tsslPhaseAmplitude"), ToolStripItem).Text)
    End Sub

    <Fact>
    Public Sub EStop_ShownWhilePressed_AcquisitionRefused_HiddenWhenCleared()
        Program.Main()
        Dim failures As New List(Of String)
        Dim onFailure As EventMgr.FAILURE_delegate = Sub(e) failures.Add(e.Msg)
        AddHandler EventMgr.singleton.FAILURE, onFailure
        Try
            AnalysisEngine.singleton.set_estop(True)
            Dim estop As Func(Of Form) = Function() Application.OpenForms.OfType(Of frmEStop).FirstOrDefault
            Assert.True(Program.Pump(3000, Function() estop() IsNot Nothing AndAlso estop().Visible))
            AnalysisEngine.singleton.cmdAcquire()
            Assert.Contains(failures, Function(m) m.Contains("emergency stop"))
            AnalysisEngine.singleton.set_estop(False)
            Assert.True(Program.Pump(3000, Function() Not estop().Visible))
        Finally
            RemoveHandler EventMgr.singleton.FAILURE, onFailure
            AnalysisEngine.singleton.set_estop(False)
        End Try
    End Sub

    <Fact>
    Public Sub Mp10Wizard_FinishStoresTheFringeValueAndWritesTheReference()
        Dim camera As frmCamera = Program.Camera
        Dim all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim before As New Single_w_length(CType(Program.Field(camera, "myGrating"), Grating).FringeValue)
        Dim reference As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel\MP10 Surface Measurement\Reference.zenvetra_disp"
        GetType(frmCamera).GetField("myReferencePhase", all).SetValue(camera, New zenvetra_disp(Measurement.SourceFile(New Point(0, 0), "plane", Function(x, y) 0.5)).phase)
        Dim finish As Action(Of Single_w_length) = Sub(value)
                                                       Dim wizard As New frmMP10Calibration
                                                       GetType(frmCamera).GetProperty("myMP10CalibrationWizard", all).SetValue(camera, wizard)
                                                       wizard.BlockMeasured(New Single_w_length(0.003, units.length.inch), New Single_w_unit(3, units.length.mil), _
                                                                            New Single_w_length(168, units.length.micron), value, New Single_w_length(168, units.length.micron))
                                                       Program.Invoke(wizard, "btnFinish_Click", wizard, EventArgs.Empty)
                                                   End Sub
        Try
            finish(New Single_w_length(150, units.length.micron))
            Dim stored As Grating = GratingCollection.Singleton(CType(Program.Field(camera, "myGrating"), Grating).SerialNumber)
            Assert.Equal(150, stored.FringeValue.val_as(units.length.micron), 3)
            Assert.Equal(New Size(200, 150), New zenvetra_disp(reference).disp.size)
        Finally
            finish(before)
            IO.File.Delete(reference)
        End Try
    End Sub

    <Fact>
    Public Sub SimulationSettings_ChoosingARecentFileMakesItTheCameraSourceAndMovesItFirst()
        Program.Main()
        Dim first As String = Measurement.SourceFile(New Point(0, 0), "first")
        Dim second As String = Measurement.SourceFile(New Point(10, 10), "second")
        Dim recent As List(Of String) = UserConfiguration.Singleton.RecentSimulatedCameraSourceFile
        recent.Clear()
        recent.AddRange({first, second})
        Dim frm As New frmSimulationSettings(False)
        Try
            frm.Show()
            CType(Program.Field(frm, "cmbCameraSourceFile"), ComboBox).SelectedIndex = 1
            Assert.Equal(second, DriverMgr.singleton.drv_camera.global_properties("SourceFile").val)
            Assert.Equal({second, first}, recent.ToArray)
        Finally
            frm.Close()
            DriverMgr.singleton.drv_camera.global_properties("SourceFile").set("")
        End Try
    End Sub

    <Fact>
    Public Sub EditGrating_OkStoresTheNewFringeValueInTheCollection()
        Dim camera As frmCamera = Program.Camera
        Dim value As Decimal
        Program.Answer(Of frmEditGrating)(Sub(dlg)
                                              Dim box As NumericUpDown = CType(Program.Field(dlg, "advnudFringeValue"), NumericUpDown)
                                              box.Value = Math.Min(box.Maximum, box.Value + 1)
                                              value = box.Value
                                              CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                          End Sub)
        Program.Invoke(camera, "EditGratingToolStripMenuItem_Click", camera, EventArgs.Empty)
        Dim grating As Grating = CType(Program.Field(camera, "myGrating"), Grating)
        Dim stored As Grating = GratingCollection.Singleton(grating.SerialNumber)
        Assert.Equal(CSng(value), stored.FringeValue.val, 3)
        Assert.Equal(stored.FringeValue.val_as(units.length.mil), ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil), 3)
    End Sub

    ''' <summary>Picks the grating with the serial number in the camera window's grating dialog.</summary>
    Private Shared Sub SelectGrating(ByVal camera As frmCamera, ByVal serialNumber As String)
        Program.Answer(Of frmGrating)(Sub(dlg)
                                          Dim list As ListBox = CType(Program.Field(dlg, "lstGratings"), ListBox)
                                          list.SelectedIndex = list.Items.Cast(Of String).ToList.FindLastIndex(Function(line) line.StartsWith("S/N " & serialNumber & " "))
                                          CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                      End Sub)
        Program.Invoke(camera, "tssbGrating_Click", camera, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub SelectGrating_TheChosenGratingMeasuresAndIsRemembered()
        Dim camera As frmCamera = Program.Camera
        Dim first As String = ConfigMgr.singleton.Grating.SerialNumber
        GratingCollection.Singleton.Add(New Grating("S-50", Grating.GratingDefinition.FREQUENCY, New Single_w_length(50, units.length.inch), New SizeF_w_length(New SizeF(8, 8), units.length.inch)))
        Try
            SelectGrating(camera, "S-50")
            Assert.Equal("S-50", ConfigMgr.singleton.Grating.SerialNumber)
            Assert.Equal("S-50", UserConfiguration.Singleton.Grating)
            Assert.Equal("Grating: 50 lpi", CType(Program.Field(camera, "tssbGrating"), ToolStripItem).Text)
            SelectGrating(camera, first)
            Assert.Equal(first, ConfigMgr.singleton.Grating.SerialNumber)
        Finally
            GratingCollection.Singleton.RemoveAt(GratingCollection.Singleton.IndexWithSerialNumber("S-50"))
            GratingCollection.Singleton.Save()
        End Try
    End Sub

    <Fact>
    Public Sub FringeValueCalibration_AQuarterFringeStepOfFiveMilsGivesTwentyMils_NoKeepsTheGrating()
        Dim main As frmMain = Program.Main
        Dim camera As frmCamera = Program.Camera
        Dim before As Single = ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil)
        UserConfiguration.Singleton.OnCameraFileLoadSetROI = True
        main.LoadSimulatedCameraImage(Measurement.SourceFile(New Point(100, 50), "block", Function(x, y) If(y < 75, 0.3, 0.55)), False)
        Program.Answer(Of frmBlockStepHeight)(Sub(dlg)
                                                  CType(Program.Field(dlg, "nudBlockStepHeight"), NumericUpDown).Value = 0.005D
                                                  CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                              End Sub)
        Program.Invoke(camera, "CalibrateFringeValueToolStripMenuItem_Click", camera, EventArgs.Empty)
        Dim question As String = Nothing
        Dim answer As IDisposable = Program.Answer(Of Form)(Sub(box)
                                                                 question = box.Text
                                                                 box.DialogResult = DialogResult.No
                                                                 box.Close()
                                                             End Sub)
        Try
            camera.Acquire()
            Assert.True(Program.Pump(30000, Function() question IsNot Nothing))
            Assert.Equal("Confirm Calibration Results", question)
            Dim calibrated As Single_w_length = CType(Program.Field(camera, "CalibratedFringeValue"), Single_w_length)
            Assert.Equal(20, Math.Abs(calibrated.val_as(units.length.mil)), 0)
            Assert.Equal(before, ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil), 3)
        Finally
            answer.Dispose()
            Program.Invoke(camera, "CalibrateFringeValueToolStripMenuItem_Click", camera, EventArgs.Empty)
            DriverMgr.singleton.drv_camera.global_properties("SourceFile").set("")
        End Try
    End Sub

    <Fact>
    Public Sub ShrinkToFitAndFill_FitTheFrameToTheWindow_AndFillTheRegion()
        Dim camera As frmCamera = Program.Camera
        Dim viewer As Atalasoft.Imaging.Annotate.AnnotateViewer = CType(Program.Field(camera, "annvwrImageDisplay"), Atalasoft.Imaging.Annotate.AnnotateViewer)
        Dim shrink As ToolStripMenuItem = CType(Program.Field(camera, "ShrinkToFitContextMenuItem"), ToolStripMenuItem)
        Dim full As Size = camera.ClientSize
        camera.ClientSize = New Size(320, 265)
        shrink.PerformClick()
        Assert.Equal(0.5, viewer.Zoom, 2)
        shrink.PerformClick()
        Assert.Equal(1.0, viewer.Zoom)
        Assert.Equal(full, camera.ClientSize)
        Dim fill As ToolStripMenuItem = CType(Program.Field(camera, "FillROIContextMenuItem"), ToolStripMenuItem)
        Dim roi As VelmeRel.dotAnnotateExtensions.RectangleAnnotation = CType(Program.Field(camera, "myRegionOfInterest"), VelmeRel.dotAnnotateExtensions.RectangleAnnotation)
        fill.Checked = False
        fill.PerformClick()
        Assert.NotNull(roi.Brush)
        Assert.Null(roi.Pen)
        fill.PerformClick()
        Assert.Null(roi.Brush)
        Assert.NotNull(roi.Pen)
    End Sub

    <Fact>
    Public Sub OpenInSurfaceAnalysis_SaysSoWhenTheProgramIsNotBesideIt()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        Dim phaseWindow As Func(Of frmImage) = Function() main.MdiChildren.OfType(Of frmImage).FirstOrDefault(Function(f) Not f.Text.Contains("Composite"))
        Assert.True(Program.Pump(30000, Function() phaseWindow() IsNot Nothing AndAlso AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim said As String = Nothing
        Using Program.Answer(Of Form)(Sub(box)
                                          said = String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text)) & box.Text
                                          box.Close()
                                      End Sub)
            CType(Program.Field(phaseWindow(), "OpenInSurfaceAnalysisToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Assert.True(Program.Pump(5000, Function() said IsNot Nothing))
        End Using
        Assert.Contains("Surface Measurement", said)
    End Sub

    <Fact>
    Public Sub FirstRun_WithNoGratings_OkAddsTheGratingEnteredAndMeasuresWithIt()
        Dim camera As frmCamera = Program.Camera
        Dim saved As New List(Of Grating)(GratingCollection.Singleton)
        Dim before As Grating = CType(Program.Field(camera, "myGrating"), Grating)
        Dim warned As String = Nothing
        GratingCollection.Singleton.Clear()
        Try
            Program.Answer(Of Form)(Sub(box)
                                        box.DialogResult = DialogResult.OK
                                        box.Close()
                                    End Sub)
            Program.Answer(Of frmAddGrating)(Sub(dlg)
                                                 CType(Program.Field(dlg, "txtSerialNumber"), TextBox).Text = "S-FIRST"
                                                 CType(Program.Field(dlg, "cmbSize"), ComboBox).SelectedIndex = 0
                                                 Program.Answer(Of Form)(Sub(box)
                                                                             warned = box.Text
                                                                             box.Close()
                                                                         End Sub)
                                                 CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                             End Sub)
            Program.Invoke(camera, "frmCamera_Shown", camera, EventArgs.Empty)
            Assert.Equal("S-FIRST", GratingCollection.Singleton.Single.SerialNumber)
            Assert.Equal("S-FIRST", ConfigMgr.singleton.Grating.SerialNumber)
            Assert.Equal("Surface Measurement", warned)
        Finally
            GratingCollection.Singleton.Clear()
            GratingCollection.Singleton.AddRange(saved)
            GratingCollection.Singleton.Save()
            GetType(frmCamera).GetField("myGrating", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(camera, before)
            ConfigMgr.singleton.Grating = before
            UserConfiguration.Singleton.Grating = before.SerialNumber
        End Try
    End Sub

    <Fact>
    Public Sub AddGrating_GivesTheGratingEntered_CancelGivesNothing()
        Dim main As frmMain = Program.Main
        Program.Answer(Of frmAddGrating)(Sub(dlg)
                                             CType(Program.Field(dlg, "txtSerialNumber"), TextBox).Text = "S-200"
                                             CType(Program.Field(dlg, "cmbSize"), ComboBox).SelectedIndex = 0
                                             CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                                         End Sub)
        Dim added As Grating = main.LaunchAddGratingDialog()
        Assert.Equal("S-200", added.SerialNumber)
        Assert.Equal(100, added.Frequency.val_as(units.length.inch), 3)
        Program.Answer(Of frmAddGrating)(Sub(dlg) dlg.Close())
        Assert.Null(main.LaunchAddGratingDialog())
    End Sub

End Class
