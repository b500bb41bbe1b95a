Imports System.IO
Imports Path = System.IO.Path
Imports System.Reflection
Imports SurfaceMeasurement
Imports VelmeRel.Engine
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Utility

''' <summary>
''' xUnit runs the classes of one named collection one after another instead of in parallel. All
''' three classes here join "Program", which matters because they drive the same singletons:
''' Program, the analysis engine, the thermal profiler, the user configuration and the driver
''' manager.
''' </summary>
<Collection("Program")>
Public Class ThermalProfilerTests

    ''' <summary>Ends the profiler window and deletes the run's result folder, which it leaves in the temporary folder.</summary>
    Private Shared Sub Close(ByVal profiler As frmThermalProfiler)
        ' The temporary result folder is read through Program.Field after CleanUp and Dispose. The
        ' recursive Delete removes the saved result files along with the folder. When the field is
        ' Nothing, no folder is deleted.
        profiler.CleanUp()
        profiler.Dispose()
        If Program.Field(profiler, "TemporaryResultFolder") IsNot Nothing Then IO.Directory.Delete(CStr(Program.Field(profiler, "TemporaryResultFolder")), True)
    End Sub

    ''' <summary>Notes each dialog's caption in answered and accepts the profile setup.</summary>
    Private Shared Function Answer(ByVal answered As List(Of String)) As Action(Of Form)
        ' The returned lambda is given to Program.WithDialogs as the answerer for the dialogs that
        ' the wrapped code raises. Captions collect in the caller's list so the test can assert
        ' which dialogs appeared. Only frmProfileSetup is acted on; any other dialog is just
        ' recorded.
        Return Sub(f)
                   answered.Add(f.Text)
                   ' OK_Button_Click is a private handler, so it is reached through
                   ' Program.Invoke, with the form itself as the sender.
                   If TypeOf f Is frmProfileSetup Then Program.Invoke(f, "OK_Button_Click", f, EventArgs.Empty)
               End Sub
    End Function

    ''' <summary>A profile as the profile editor saves it: a ramp with a measurement (Acquisition) at step 2.</summary>
    Private Shared Function EditorProfile() As String
        Dim profile As New InputProfile
        profile.InputZoneProfiles.Add(New InputZoneProfile)
        ' Points at step 0 (25 °C) and step 4 (65 °C) give a table of five steps, 0 to 4. The 45
        ' expected at step 2 in the opening test is 25 + (65 − 25) × 2 / 4.
        profile.InputZoneProfiles(0).Points.Add(New InputProfilePoint(0, New Single_w_temperature(25, units.temperature.celsius)))
        profile.InputZoneProfiles(0).Points.Add(New InputProfilePoint(4, New Single_w_temperature(65, units.temperature.celsius)))
        ' The Acquisition action on step 2 is what the profiler lists as "StartMeasurement" in the
        ' fourth column of row 2.
        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(2, InputProfileAction.ActionValue.Acquisition))
        ' The name in Program.Temp is fixed, so each call overwrites the file written by the last
        ' one.
        Dim file As String = Path.Combine(Program.Temp, "Ramp.zenvetra_profile")
        profile.Save(file)
        Return file
    End Function

    <Fact>
    Public Sub ProfileRun_StepsFillTableAndGraph_MeasurementFillsItsTab()
        Program.Main()
        ' The assertion stops the test when Pump reports False for the condition within its 30000
        ' limit, so nothing is configured before the engine is IDLE.
        Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim config As UserConfiguration = UserConfiguration.Singleton
        ' The table is checked right after the form is constructed and already holds this
        ' profile's five steps, so the settings are written before New frmThermalProfiler.
        config.RecentProfile = New List(Of String) From {EditorProfile()}
        ' A step of 0.3 s under TIME control keeps the run short. ThermalProfilerRules shows that
        ' TIME lets a step be left even with an error band of 0.
        config.TimePerProfileStep = New Single_w_time(0.3, units.time.second)
        config.ControlCriteria = ThermalProfiler.ControlCriteria_t.TIME
        config.OutputPath = Program.Temp
        Dim answered As New List(Of String)
        ' The body runs with Answer(answered) handling every dialog it raises, from the setup
        ' dialog at the start to the save dialogs at the end.
        Program.WithDialogs(Sub()
            Dim profiler As New frmThermalProfiler
            Try
                Dim table As ListView = CType(Program.Field(profiler, "lstTable"), ListView)
                ' There is one row per step, 0 to 4. Its fourth column, index 3, names the step's
                ' action.
                Assert.Equal(5, table.Items.Count)
                Assert.Equal("StartMeasurement", table.Items(2).SubItems(3).Text)

                ' StartProfile is called directly. The setup dialog it shows is accepted by
                ' Answer, which the "Profile Setup" assertion below confirms.
                profiler.StartProfile()
                Assert.True(Program.Pump(5000, Function() ThermalProfiler.singleton.state = ThermalProfiler.State_t.ACTIVE))
                ' The same handler toggles the run. The first call moves ACTIVE to PAUSED and the
                ' second moves it back. The state is read right after each call without pumping.
                Program.Invoke(profiler, "PauseResumeToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                Assert.Equal(ThermalProfiler.State_t.PAUSED, ThermalProfiler.singleton.state)
                Program.Invoke(profiler, "PauseResumeToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                Assert.Equal(ThermalProfiler.State_t.ACTIVE, ThermalProfiler.singleton.state)

                Dim tabs As TabControl = CType(Program.Field(profiler, "TabControl1"), TabControl)
                ' COMPLETED alone is not waited for: the tab control must also be enabled again.
                ' The limit is 60000, well above five steps of 0.3 s, to leave time for the
                ' measurement.
                Assert.True(Program.Pump(60000, Function() ThermalProfiler.singleton.state = ThermalProfiler.State_t.COMPLETED AndAlso tabs.Enabled))
                ' These three captions show that the setup dialog opened at the start and that
                ' both save dialogs opened when the run ended.
                Assert.Contains("Profile Setup", answered)
                Assert.Contains("Save Output Profile", answered)
                Assert.Contains("Save Profile Graph", answered)

                ' Each step's row shows its step number and the thermocouple; the graph has a point per step.
                Assert.Equal("5", table.Items(4).SubItems(1).Text)
                ' Column 5 of the last row holds the thermocouple reading, so it must be non-empty
                ' once that step has run.
                Assert.NotEqual("", table.Items(4).SubItems(5).Text)
                Dim pane As ZedGraph.GraphPane = CType(Program.Field(profiler, "myPane"), ZedGraph.GraphPane)
                ' The curve is looked up by its name "Process 1". Five points matches one point
                ' per step.
                Assert.Equal(5, pane.CurveList("Process 1").Points.Count)

                ' The measurement got one tab; its result was saved and is shown there once saved.
                Assert.Equal(1, tabs.TabCount)
                ' One Acquisition action gives a counter of 1. The result file is named
                ' "1.zenvetra_disp" in the temporary result folder, matching that single
                ' acquisition.
                Assert.Equal(1, CInt(Program.Field(profiler, "AcquisitionCounter")))
                Dim resultFile As String = Path.Combine(CStr(Program.Field(profiler, "TemporaryResultFolder")), "1.zenvetra_disp")
                Dim shown As Object = Program.Field(profiler, "DisplacementAndPhaseImageTabControl")
                ' The display control is compared by reference with the field read above. The file
                ' check follows only after the control sits in the first tab page.
                Assert.True(Program.Pump(20000, Function() tabs.TabPages(0).Controls.Contains(CType(shown, Control))))
                Assert.True(File.Exists(resultFile))
            Finally
                ' Stopping the shared profiler singleton and waiting until it is no longer running
                ' happens even when an assertion fails, before the form and its folder are cleaned
                ' up.
                ThermalProfiler.singleton.stop()
                Program.Pump(1000, Function() Not ThermalProfiler.singleton.IsRunning)
                Close(profiler)
            End Try
        End Sub, Answer(answered))
    End Sub

    <Fact>
    Public Sub ProfileStop_EndsTheRunEarly()
        Program.Main()
        Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        UserConfiguration.Singleton.RecentProfile = New List(Of String) From {EditorProfile()}
        UserConfiguration.Singleton.TimePerProfileStep = New Single_w_time(0.3, units.time.second)
        Dim answered As New List(Of String)
        Program.WithDialogs(Sub()
            Dim profiler As New frmThermalProfiler
            Try
                Dim startStop As ToolStripMenuItem = CType(Program.Field(profiler, "StartStopToolStripMenuItem"), ToolStripMenuItem)
                ' The same handler is invoked twice with the menu item as sender. The first click
                ' starts the run, checked as ACTIVE, and the second stops it.
                Program.Invoke(profiler, "StartStopToolStripMenuItem_Click", startStop, EventArgs.Empty)
                Assert.True(Program.Pump(5000, Function() ThermalProfiler.singleton.state = ThermalProfiler.State_t.ACTIVE))
                Program.Invoke(profiler, "StartStopToolStripMenuItem_Click", startStop, EventArgs.Empty)
                ' A stopped run still shows both save dialogs. The graph dialog's caption is
                ' waited for, and then the STOPPED state and the output-profile dialog are
                ' checked.
                Assert.True(Program.Pump(20000, Function() answered.Contains("Save Profile Graph")))
                Assert.Equal(ThermalProfiler.State_t.STOPPED, ThermalProfiler.singleton.state)
                Assert.Contains("Save Output Profile", answered)
                Dim table As ListView = CType(Program.Field(profiler, "lstTable"), ListView)
                ' The step-number column of the last row stays empty because the run was stopped
                ' before reaching it, unlike the "5" a completed run shows.
                Assert.Equal("", table.Items(4).SubItems(1).Text)
            Finally
                Close(profiler)
            End Try
        End Sub, Answer(answered))
    End Sub

    <Fact>
    Public Sub ThermocoupleMonitor_ChartsEveryThermocouple()
        Program.Main()
        Dim charted As New List(Of Integer)
        ' The monitor is answered once it has charted three readings.
        Using monitor As New frmThermocoupleMonitor
            ' ShowDialog blocks while the monitor is modal, so the chart is read inside the
            ' answerer while the dialog is up.
            Program.WithDialogs(Sub() monitor.ShowDialog(),
                                Sub(f)
                                    Dim pane As ZedGraph.GraphPane = CType(Program.Field(monitor, "ZedGraphControl1"), ZedGraph.ZedGraphControl).GraphPane
                                    ' charted is assigned only after the first curve holds three
                                    ' points; below that the answerer throws instead.
                                    If pane.CurveList(0).Points.Count < 3 Then Throw New InvalidOperationException("fewer than three readings charted")
                                    ' One count is recorded per curve, so the list length is the
                                    ' number of curves charted.
                                    charted = pane.CurveList.Select(Function(c) c.Points.Count).ToList
                                End Sub)
        End Using
        ' The number of curves must equal the temperature controller's thermocouple count, and
        ' each curve needs at least three points.
        Assert.Equal(DriverMgr.singleton.drv_temperature_controller.tc_count, charted.Count)
        Assert.True(charted.All(Function(n) n >= 3))
    End Sub

    ''' <summary>Opening the profiler keeps the sample profile as the user edited it, and a step with two actions keeps its setpoint in its column.</summary>
    <Fact>
    Public Sub Opening_KeepsTheEditedSample_TwoActionStepKeepsItsColumns()
        Program.Main()
        Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        ' The sample lives in the user's Personal folder, not in Program.Temp, under
        ' Velmerel\Thermal Profiler\Profiles. This is the path the test expects the profiler to
        ' open.
        Dim sample As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Velmerel", "Thermal Profiler", "Profiles", "Sample.zenvetra_profile")
        IO.Directory.CreateDirectory(Path.GetDirectoryName(sample))
        ' The editor profile is loaded back from its file. A BlowerOn action is added to step 2,
        ' which already has Acquisition, so that step carries two actions.
        Dim profile As New InputProfile(EditorProfile())
        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(2, InputProfileAction.ActionValue.BlowerOn))
        profile.Save(sample)
        ' The bytes are captured right after saving. If the form rewrote the sample while opening,
        ' the comparison inside the body would fail.
        Dim edited() As Byte = File.ReadAllBytes(sample)
        UserConfiguration.Singleton.RecentProfile = New List(Of String) From {sample}
        Program.WithDialogs(Sub()
            Dim profiler As New frmThermalProfiler
            Try
                Assert.Equal(edited, File.ReadAllBytes(sample))
                Dim row As ListViewItem = CType(Program.Field(profiler, "lstTable"), ListView).Items(2)
                ' With two actions, column 3 shows "" and column 4 keeps the step's setpoint, 45,
                ' the ramp value at step 2.
                Assert.Equal({"", "45"}, {row.SubItems(3).Text, row.SubItems(4).Text})
            Finally
                Close(profiler)
            End Try
        End Sub)
    End Sub

    ''' <summary>Tab in the profiler moves the focus on from the table.</summary>
    <Fact>
    Public Sub TabKey_MovesTheFocusOnFromTheTable()
        Program.Main()
        Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Program.WithDialogs(Sub()
            Dim profiler As New frmThermalProfiler
            Try
                Dim table As Control = CType(Program.Field(profiler, "lstTable"), Control)
                profiler.ActiveControl = table
                ' ProcessDialogKey is protected, so it is reached through Program.Invoke. WinForms
                ' returns True from it when the key was handled.
                Assert.True(CBool(Program.Invoke(profiler, "ProcessDialogKey", Keys.Tab)))
                Assert.NotSame(table, profiler.ActiveControl)
            Finally
                Close(profiler)
            End Try
        End Sub)
    End Sub

    ''' <summary>An image name with a wrong extension, retried with a right one, is the name the image is saved to.</summary>
    <Fact>
    Public Sub ImageSave_RetryAfterAWrongExtensionGivesTheRetriedName()
        Program.Main()
        Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim folder As String = IO.Directory.CreateDirectory(Path.Combine(Program.Temp, "images")).FullName
        ' The function is declared as Nothing first so that the lambda can refer to itself.
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Nothing
        ' Every descendant control is listed, each child after its own descendants.
        all = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(child) all(child).Concat({child}))
        Dim names As New Queue(Of String)
        Program.WithDialogs(Sub()
            Dim profiler As New frmThermalProfiler
            Try
                ' The method name is built as "Launch" & job & "ImageSaveDialog", so both the
                ' phase and the displacement launchers are checked with the same folder and base
                ' name.
                For Each job As String In {"Phase", "Displacement"}
                    ' A fresh queue for each job means that job's first save dialog gets image.png
                    ' and the retried dialog gets image.bmp.
                    names = New Queue(Of String)({"image.png", "image.bmp"})
                    ' The expected return is folder\image.bmp. The .png attempt raises an error
                    ' dialog that is answered with Retry, and the second save dialog then takes
                    ' the .bmp name.
                    Assert.Equal(Path.Combine(folder, "image.bmp"), Program.Invoke(profiler, "Launch" & job & "ImageSaveDialog", "image", folder))
                Next
            Finally
                Close(profiler)
            End Try
        End Sub, Sub(f)
                     ' An error dialog is recognised by a caption ending in "Error". Its
                     ' DialogResult is set to Retry before it is closed.
                     If f.Text.EndsWith("Error") Then
                         f.DialogResult = DialogResult.Retry
                         f.Close()
                     ElseIf f.Text.StartsWith("Save") Then
                         ' The file-name box is taken as the first visible ComboBox whose DropDown
                         ' style lets text be typed. Dequeue throws if more save dialogs appear
                         ' than names were queued.
                         all(f).OfType(Of ComboBox).First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = names.Dequeue
                         CType(f.AcceptButton, Button).PerformClick()
                     End If
                 End Sub)
    End Sub

    ''' <summary>A recent camera source file that is gone when chosen leaves both lists, the last one too.</summary>
    <Fact>
    Public Sub SimulationSettings_ChoosingTheLastRecentFileWhenGoneDropsIt()
        Program.Main()
        Dim gone As String = Path.Combine(Program.Temp, "gone.zenvetra_phase")
        ' The empty file exists while the form opens, so the form lists it.
        File.WriteAllText(gone, "")
        ' The configuration's own list is held here, so the assertions see what the form removes
        ' from it.
        Dim recent As List(Of String) = UserConfiguration.Singleton.RecentSimulatedCameraSourceFile
        recent.Clear()
        recent.Add(gone)
        Dim frm As New frmSimulationSettings(False)
        Try
            frm.Show()
            ' The file is deleted after Show and before the selection, so it is already gone when
            ' it is chosen.
            File.Delete(gone)
            Dim box As ComboBox = CType(Program.Field(frm, "cmbCameraSourceFile"), ComboBox)
            Program.WithDialogs(Sub() box.SelectedIndex = 0)
            ' Both the configuration list and the combo box must end up empty, even though the
            ' dropped entry was the only item.
            Assert.Empty(recent)
            Assert.Equal(0, box.Items.Count)
        Finally
            frm.Close()
        End Try
    End Sub

End Class

<Collection("Program")>
Public Class MotionDicAndTrackingTests

    <Fact>
    Public Sub MotionControl_JogsBothStagesAndResetsToZero()
        Dim main As frmMain = Program.Main
        ' This is a left-button event with one click at (0, 0) and no wheel delta, reused for
        ' every press and release.
        Dim down As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        For Each source As frmMotionControl.ControlSourceValue In {frmMotionControl.ControlSourceValue.FringeMotion, frmMotionControl.ControlSourceValue.PartMotion}
            ' Each control source is paired with the stage it should move: part motion with the
            ' part driver and fringe motion with the fringe driver.
            Dim stage As VelmeRel.Engine.Drivers.IMotionDriver = If(source = frmMotionControl.ControlSourceValue.PartMotion, DriverMgr.singleton.drv_part_motion, DriverMgr.singleton.drv_fringe_motion)
            Dim frm As New frmMotionControl(True, source, False)
            frm.MdiParent = main
            CType(frm, IfrmMotionControl).Init()
            frm.Show()
            Try
                Dim start As Single = stage.abs_pos.val_as(units.length.mil)
                ' The button is held down for 300 ms between MouseDown and MouseUp, and the
                ' absolute position in mil must grow over that time.
                Program.Invoke(frm, "btnJogFar_MouseDown", frm.btnJogFar, down)
                Threading.Thread.Sleep(300)
                Program.Invoke(frm, "btnJogFar_MouseUp", frm.btnJogFar, down)
                Assert.True(stage.abs_pos.val_as(units.length.mil) > start)

                ' In relative mode, a jog toward near must make the relative position negative.
                ' Reset to zero must then return it to exactly 0.
                frm.rbtRelative.Checked = True
                Program.Invoke(frm, "btnJogNear_MouseDown", frm.btnJogNear, down)
                Threading.Thread.Sleep(300)
                Program.Invoke(frm, "btnJogNear_MouseUp", frm.btnJogNear, down)
                Assert.True(stage.rel_pos.val_as(units.length.mil) < 0)
                frm.btnResetToZero.PerformClick()
                Assert.Equal(0.0F, stage.rel_pos.val_as(units.length.mil))
                ' The label is polled until it reads "0", and its current text becomes the failure
                ' message.
                Assert.True(Program.Pump(2000, Function() frm.lblCurrentPosition.Text = "0"), frm.lblCurrentPosition.Text)
            Finally
                ' Absolute mode is restored before the form is disposed, even after a failed
                ' assertion.
                frm.rbtAbsolute.Checked = True
                frm.Dispose()
            End Try
        Next
    End Sub

    <Fact>
    Public Sub PartTracking_EnableTrackAndMeasure_OpensPartResults()
        Dim main As frmMain = Program.Main
        Program.Invoke(main, "PartTrackingToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim tracker As VelmeRel.PartTracking.frmPartTracker = Globals.Singleton.PartTrackingForm
        tracker.PartTrackingEnabled = True
        ' The part lies at (100, 80); the frame around it, the corner included, is unlit.
        main.LoadSimulatedCameraImage(Measurement.SourceFile(New Point(100, 80), "offset"), False)
        Program.WithDialogs(Sub()
            Try
                Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
                Dim status As ToolStripStatusLabel = CType(Program.Field(Program.Camera, "tsslPartTracking"), ToolStripStatusLabel)
                ' The TrackParts acquisition comes first, and the camera's status label must end
                ' with "1 instances found" for the one part at (100, 80).
                Program.Camera.Acquire(frmCamera.SpecializedPartTrackingFunctionValue.TrackParts)
                Assert.True(Program.Pump(30000, Function() status.Text.EndsWith("1 instances found")), status.Text)
                Assert.True(Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
                ' A plain acquisition with tracking enabled must open a frmMultiROIDIsplay child
                ' in the main window.
                Program.Camera.Acquire()
                Assert.True(Program.Pump(30000, Function() main.MdiChildren.OfType(Of Velmerel.StudioControls.frmMultiROIDIsplay).Any))
            Finally
                Program.Pump(30000, Function() AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE)
                tracker.PartTrackingEnabled = False
                ' ToList takes a copy because closing the children changes MdiChildren during the
                ' loop.
                For Each f As Form In main.MdiChildren.OfType(Of Velmerel.StudioControls.frmMultiROIDIsplay).ToList
                    f.Close()
                Next
                ' The camera driver's SourceFile property is cleared before the next test in the
                ' collection.
                DriverMgr.singleton.drv_camera.global_properties("SourceFile").set("")
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Dic_LiveAcquireAndSaveImagePair()
        Dim main As frmMain = Program.Main
        Dim engine As AnalysisEngine = AnalysisEngine.singleton
        ' DriverMgr keeps its camera in the private instance field mCamera, so reflection is used
        ' to read it and replace it.
        Dim cameraField As Reflection.FieldInfo = GetType(DriverMgr).GetField("mCamera", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim oneCamera As Object = cameraField.GetValue(DriverMgr.singleton)
        ' This two-camera simulation fits the pair of images saved below as _0 and _1.
        Dim pair As New VelmeRel.Devices.SimulatedCamera(2)
        Dim equipment As AnalysisEngine.Equipment_t = engine.Equipment
        cameraField.SetValue(DriverMgr.singleton, pair)
        ' The current equipment was saved above; the Finally block restores it and the original
        ' camera.
        engine.Equipment = AnalysisEngine.Equipment_t.AXP_DIC
        Dim cameras As frmDICcameras = Nothing
        ' The single camera keeps filling the live images it was given; they stay referenced.
        Dim liveImages() As Object = {Globals.Singleton.AtalasoftImage1, Globals.Singleton.AtalasoftImage2}
        Program.WithDialogs(Sub()
            Try
                Assert.True(Program.Pump(30000, Function() engine.state = AnalysisEngine.State_t.IDLE))
                cameras = New frmDICcameras(False)
                cameras.MdiParent = main
                cameras.Show()
                ' Showing the cameras form must start continuous grabbing on the pair.
                Assert.True(pair.GrabbingContinuously)
                Program.Invoke(cameras, "Acquire")
                Assert.True(Program.Pump(30000, Function() main.MdiChildren.OfType(Of frmDICimages).Any))
                Dim root As String = Path.Combine(Program.Temp, "DicPair")
                ' Saving under root.tif writes one file per image, with suffixes _0 and _1.
                main.MdiChildren.OfType(Of frmDICimages).First.Save(root & ".tif")
                Assert.True(File.Exists(root & "_0.tif") AndAlso File.Exists(root & "_1.tif"))
            Finally
                Program.Pump(30000, Function() engine.state = AnalysisEngine.State_t.IDLE)
                ' The pair is halted, then messages are pumped for 500 ms before the image forms
                ' are disposed.
                pair.halt()
                Program.Pump(500)
                For Each f As Form In main.MdiChildren.OfType(Of frmDICimages).ToList
                    f.Dispose()
                Next
                If cameras IsNot Nothing Then cameras.Dispose()
                cameraField.SetValue(DriverMgr.singleton, oneCamera)
                engine.Equipment = equipment
                Globals.Singleton.AtalasoftImage1 = CType(liveImages(0), Atalasoft.Imaging.AtalaImage)
                Globals.Singleton.AtalasoftImage2 = CType(liveImages(1), Atalasoft.Imaging.AtalaImage)
            End Try
        End Sub)
    End Sub

End Class

<Collection("Program")>
Public Class ThermalProfilerRules

    ''' <summary>A step may be left under TIME always, else when the controlled temperature lies within the error band.</summary>
    <Fact>
    Public Sub StepIsLeftOnlyWithinTheErrorBandOfItsCriterion()
        Dim profiler As ThermalProfiler = ThermalProfiler.singleton
        Dim result As New OutputProfileStep
        result.Setpoints.Add(New Single_w_temperature(100, units.temperature.celsius))
        For Each t As Single In {90, 99, 120}
            result.ProcessTemperatures.Add(New Single_w_temperature(t, units.temperature.celsius))
        Next
        ' The helper sets the criterion and the error band on the profiler's properties, then
        ' calls the private in_band on the step result.
        Dim inBand As Func(Of ThermalProfiler.ControlCriteria_t, Single, Boolean) =
            Function(criteria, band)
                profiler.properties(ThermalProfiler.PropertyName.CONTROL_CRITERIA).set(criteria)
                profiler.properties(ThermalProfiler.PropertyName.ERROR_BAND).set(New Single_w_temperature(band, units.temperature.celsius))
                Return CBool(Program.Invoke(profiler, "in_band", result))
            End Function
        ' Under TIME, a band of 0 still lets the step be left.
        Assert.True(inBand(ThermalProfiler.ControlCriteria_t.TIME, 0))
        ' The readings are 90, 99 and 120 against a setpoint of 100. The first is 10 away, the
        ' maximum 120 is 20 away, and the average 103 is 3 away. The expected results fit these
        ' deviations against bands of 5 and 10.
        Assert.False(inBand(ThermalProfiler.ControlCriteria_t.TEMPERATURE, 5))
        Assert.True(inBand(ThermalProfiler.ControlCriteria_t.TEMPERATURE, 10))
        Assert.False(inBand(ThermalProfiler.ControlCriteria_t.Max, 10))
        Assert.True(inBand(ThermalProfiler.ControlCriteria_t.Average_Temp, 5))
    End Sub

    ''' <summary>The number typed into the time-per-step or error-band dialog counts when OK is clicked.</summary>
    <Fact>
    Public Sub NumericalInputDialog_TakesTheTypedNumberOnOk()
        Dim dlg As New VelmeRel.Controls.frmNumericalInputDialog
        dlg.Minimum = 1
        dlg.Maximum = 5
        dlg.Value = 1
        Dim result As DialogResult
        Program.WithDialogs(Sub() result = CType(dlg, VelmeRel.Controls.IfrmNumericalInputDialog).ShowDialog(),
                            Sub(f)
                                ' The number is typed as text rather than set as Value, so it must
                                ' be taken from the edited text when OK is pressed.
                                CType(Program.Field(dlg, "nudValue"), NumericUpDown).Text = "3"
                                CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                            End Sub)
        Assert.Equal(DialogResult.OK, result)
        ' 3 lies within the range of 1 to 5, so the value becomes 3.
        Assert.Equal(3.0F, dlg.Value)
    End Sub

    ''' <summary>The output profile's text: a header, then one line per step from the first asked; 0 as the last step means the end.</summary>
    <Fact>
    Public Sub OutputProfileExport_WritesHeaderAndAskedSteps()
        Dim output As New OutputProfile
        For i As Integer = 0 To 2
            ' Step i gets an elapsed time of i + 1 s, a setpoint of 25 + i and a process reading
            ' of 24 + i.
            Dim s As New OutputProfileStep With {.StepIndex = i, .ElapsedTime = New Single_w_time(i + 1, units.time.second)}
            s.Setpoints.Add(New Single_w_temperature(25 + i, units.temperature.celsius))
            s.ProcessTemperatures.Add(New Single_w_temperature(24 + i, units.temperature.celsius))
            If i = 1 Then s.Actions.Add(InputProfileAction.ActionValue.StartMeasurement)
            output.Steps.Add(s)
        Next
        Dim file As String = Path.Combine(Program.Temp, "output.txt")
        ' Steps are exported from 1, and a last step of 0 means to the end, so steps 1 and 2 are
        ' written after the header, three lines in all.
        output.Export(file, 1, 0)
        Dim lines() As String = IO.File.ReadAllLines(file)
        Assert.Equal(3, lines.Length)
        Assert.Equal("Step" & vbTab & "Time (s)" & vbTab & "Setpoint (C)" & vbTab & "TC1 (C)" & vbTab & "Actions", lines(0))
        ' Step 1 gives "1", a time of 2 s as "2.0", a setpoint of 26.0, TC1 of 25.0 and its one
        ' action, each separated by a tab.
        Assert.Equal("1" & vbTab & "2.0" & vbTab & "26.0" & vbTab & "25.0" & vbTab & "StartMeasurement", lines(1))
    End Sub

End Class
