Imports System.Reflection
Imports SurfaceMeasurement
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Utility

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as a user drives it: one main window, opened once, with the simulated camera. The run keeps its files and
''' settings in its own temporary folder, starts without the machine-wide gratings and MP10 reference (CommonApplicationData)
''' and the thermal profiler's folder in the home folder, and puts back at its end what stood there before.
''' </summary>
Public Class Program
    ''' <summary>
    ''' The single main window that every test in the collection shares. It is created on the first
    ''' call to Main and then reused, so window, camera and settings state carries from one test to
    ''' the next.
    ''' </summary>
    Private Shared mMain As frmMain
    ''' <summary>
    ''' Redirect runs once, when the class's shared fields are first initialized. That same run also
    ''' sets PutBack, so PutBack must stay without an initializer: one declared after Temp would run
    ''' later and overwrite the action.
    ''' </summary>
    Public Shared ReadOnly Temp As String = Redirect()
    ''' <summary>Puts back the files the run took away, as they were.</summary>
    Public Shared PutBack As Action

    ''' <summary>
    ''' Makes a folder for this run and points per-user settings at it. It then takes away the two
    ''' shared folders and returns the folder's full path.
    ''' </summary>
    Private Shared Function Redirect() As String
        ' The process id in the name keeps two runs apart. CreateDirectory also returns an
        ' existing folder of that name rather than failing.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "SurfaceMeasurement.Tests." & Process.GetCurrentProcess.Id)).FullName
        ' Set for this process and any it starts from now on. Code that finds its per-user
        ' settings through this variable reads and writes inside the run's folder.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        ' Both Keep calls run here, so both folders are gone before any test starts. Combine makes
        ' PutBack restore the common folder first and the home-folder one second.
        PutBack = CType([Delegate].Combine(Keep(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Velmerel")),
                                           Keep(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Velmerel", "Thermal Profiler"))), Action)
        Return folder
    End Function

    ''' <summary>Takes the folder away; the action puts back its files and folders as they were, and no parent folder that wasn't there.</summary>
    Private Shared Function Keep(ByVal folder As String) As Action
        ' Climbs to the highest missing ancestor, so that the restore also removes parent folders
        ' the run created. For example, if Documents exists but Documents\Velmerel does not, top
        ' becomes Documents\Velmerel. If the parent exists, top is the folder itself.
        Dim top As String = folder
        While Not IO.Directory.Exists(IO.Path.GetDirectoryName(top))
            top = IO.Path.GetDirectoryName(top)
        End While
        ' Both collections stay empty when the folder is absent. The restore then only deletes
        ' what the run left at top.
        Dim folders() As String = {}
        Dim files As New Dictionary(Of String, Byte())
        If IO.Directory.Exists(folder) Then
            ' Subfolders are listed along with files so that empty ones come back too. The folder
            ' itself is added so it returns even when it held nothing.
            folders = IO.Directory.GetDirectories(folder, "*", IO.SearchOption.AllDirectories).Concat({folder}).ToArray
            For Each file As String In IO.Directory.GetFiles(folder, "*", IO.SearchOption.AllDirectories)
                ' Only the bytes are kept, keyed by full path, and they are held in memory until
                ' the restore.
                files(file) = IO.File.ReadAllBytes(file)
            Next
            ' Deleted recursively, so the program starts as if the folder had never existed.
            IO.Directory.Delete(folder, True)
        End If
        Return Sub()
                   ' Everything the run wrote under top is cleared first. Only what stood there
                   ' before the run is then recreated.
                   If IO.Directory.Exists(top) Then IO.Directory.Delete(top, True)
                   For Each f As String In folders
                       ' CreateDirectory builds any missing parents itself, so the order of
                       ' folders does not matter.
                       IO.Directory.CreateDirectory(f)
                   Next
                   For Each file As KeyValuePair(Of String, Byte()) In files
                       IO.File.WriteAllBytes(file.Key, file.Value)
                   Next
               End Sub
    End Function

    ''' <summary>The main window with its camera window, and a grating to measure with.</summary>
    Public Shared Function Main() As frmMain
        ' The window is built and shown only on the first call. Later calls return the same
        ' instance.
        If mMain Is Nothing Then
            mMain = New frmMain
            ' Guarantees the camera has a grating to measure with: 100 per inch given as a
            ' frequency, 8 x 8 inches. AddGrating's test reads that 100 back from the first
            ' collection entry.
            If GratingCollection.Singleton.Count = 0 Then
                GratingCollection.Singleton.Add(New Grating("T100", Grating.GratingDefinition.FREQUENCY, New Single_w_length(100, units.length.inch), New SizeF_w_length(New SizeF(8, 8), units.length.inch)))
            End If
            ' Half a second of pumping lets the window and its MDI children, the camera window
            ' among them, finish loading before a test reaches for them.
            mMain.Show()
            Pump(500)
        End If
        Return mMain
    End Function

    Public Shared Function Camera() As frmCamera
        ' Goes through Main, so the window exists first. First throws InvalidOperationException if
        ' no camera window is open.
        Return Main.MdiChildren.OfType(Of frmCamera).First
    End Function

    ''' <summary>Runs the message loop until done returns True or the time runs out.</summary>
    Public Shared Function Pump(ByVal milliseconds As Integer, Optional ByVal done As Func(Of Boolean) = Nothing) As Boolean
        ' Uses a wall-clock deadline, so time spent inside DoEvents counts against the limit.
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            ' Timer ticks, including those of WithDialogs, and window messages are handled only
            ' here while a test waits.
            Application.DoEvents()
            ' The condition is checked after each pass of messages, so it sees their effects.
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(10)
        End While
        ' On timeout the result is False when a condition was given. A plain wait such as
        ' Pump(500) returns True.
        Return done Is Nothing
    End Function

    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        ' Calls a method by name, including private ones. Because no signature is given, an
        ' overloaded name throws AmbiguousMatchException and an unknown one throws
        ' NullReferenceException. Exceptions thrown by the method arrive wrapped in
        ' TargetInvocationException.
        Return target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Reads a field or, failing that, a property of the same name from the object's own type.
    ''' Private members declared in a base class are not found.
    ''' </summary>
    Public Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Const all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim f As FieldInfo = target.GetType.GetField(name, all)
        If f IsNot Nothing Then Return f.GetValue(target)
        ' In Visual Basic, controls declared WithEvents are properties backed by an
        ' underscore-prefixed field, so their lookup lands here. A name that is neither field nor
        ' property throws NullReferenceException.
        Return target.GetType.GetProperty(name, all).GetValue(target, Nothing)
    End Function

    ''' <summary>
    ''' Runs action, answering each modal dialog it opens, the last opened first: answer gets it, and it is cancelled if left
    ''' unanswered; a dialog that answer opens is answered the same way. On a dialog still being built answer throws: it is
    ''' answered on a later tick, or after ten seconds cancelled, and the failure thrown when action ends.
    ''' </summary>
    Public Shared Sub WithDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        ' Exceptions raised inside a Tick handler would surface in the message loop rather than in
        ' the test. The last one that times out is therefore held here and thrown after action
        ' returns.
        Dim failure As Exception = Nothing
        ' Records when each dialog was first seen, which is what the ten-second retry limit is
        ' measured from.
        Dim seen As New Dictionary(Of Form, Date)
        ' Declared before the lambda is assigned so that the lambda can call itself and start a
        ' nested watcher.
        Dim watch As Func(Of Timer) = Nothing
        watch = Function()
                    ' A Windows Forms timer ticks on the UI thread whenever messages are pumped,
                    ' including inside a ShowDialog loop. It therefore fires while action is
                    ' blocked in a modal dialog.
                    Dim timer As New Timer With {.Interval = 50}
                    AddHandler timer.Tick, Sub()
                                               ' OpenForms keeps the order in which forms opened,
                                               ' so the last visible modal form is the topmost
                                               ' dialog.
                                               Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                               If dialog Is Nothing Then Return
                                               If Not seen.ContainsKey(dialog) Then seen(dialog) = Date.Now
                                               ' Stopped so that no second tick enters the same
                                               ' dialog while answer is still running and pumping
                                               ' messages.
                                               timer.Stop()
                                               ' A fresh watcher exists only while answer runs. It
                                               ' handles any modal dialog that answer's clicks
                                               ' open, and it is disposed in the Finally even when
                                               ' answer throws.
                                               Dim nested As Timer = watch()
                                               Dim later As Boolean
                                               Try
                                                   If answer IsNot Nothing Then answer(dialog)
                                               Catch ex As Exception
                                                   ' Within ten seconds of first sight, a throw is
                                                   ' taken to mean the dialog is not built yet, and the
                                                   ' dialog is left for the next tick. For example, a
                                                   ' throw at 3 s is retried, while one at 11 s is
                                                   ' recorded and the dialog is cancelled.
                                                   later = Date.Now < seen(dialog).AddSeconds(10)
                                                   If Not later Then failure = ex
                                               Finally
                                                   nested.Dispose()
                                               End Try
                                               ' Cancels only a dialog that answer neither closed
                                               ' nor gave a result. A dialog still being retried is
                                               ' left open.
                                               If Not later AndAlso dialog.Visible AndAlso dialog.DialogResult = DialogResult.None Then
                                                   ' A file dialog ends its modal loop only through its own buttons.
                                                   If TypeOf dialog.CancelButton Is Button Then CType(dialog.CancelButton, Button).PerformClick() Else dialog.Close()
                                               End If
                                               ' Restarted in every case, so a retried dialog or
                                               ' the next dialog to open is handled on a later
                                               ' tick.
                                               timer.Start()
                                           End Sub
                    timer.Start()
                    Return timer
                End Function
        ' Watches for as long as action runs. The Finally disposes it, so no timer outlives the
        ' call.
        Dim outer As Timer = watch()
        Try
            action()
        Finally
            outer.Dispose()
        End Try
        ' Thrown only after action has returned and its dialogs have been cancelled, so the test
        ' fails instead of hanging.
        If failure IsNot Nothing Then Throw failure
    End Sub
End Class

''' <summary>The tests drive one program, so they form one collection; after the last of them the files kept are put back.</summary>
<CollectionDefinition("Program")>
Public Class ProgramRun
    Implements ICollectionFixture(Of ProgramRun), IDisposable

    ''' <summary>
    ''' The fixture is disposed after the last test in the collection. PutBack then restores both
    ''' folders as they stood before the run.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Program.PutBack()
    End Sub
End Class

''' <summary>
''' Shares the Program collection with Measurement, so these tests run one at a time against the
''' same window and the same restore.
''' </summary>
<Collection("Program")>
Public Class Jobs

    <Fact>
    Public Sub Acquire_OpensPhaseCompositeAndSurfaceWindows()
        Dim main As frmMain = Program.Main
        ' Acquire returns before the results exist, so the windows are waited for.
        Program.Camera.Acquire()
        ' Done once at least two image windows, the phase and the composite, and one 3D surface
        ' window are open.
        Dim shown As Func(Of Boolean) = Function() main.MdiChildren.OfType(Of frmImage).Count >= 2 _
                                                   AndAlso main.MdiChildren.Any(Function(f) TypeOf f Is VelmeRel.Graphing.frmVTK3DDisplay)
        Assert.True(Program.Pump(30000, shown))
        Dim surface As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
        ' The surface window's footer reports the height range.
        Assert.StartsWith("Max - Min = ", surface.FooterText)
    End Sub

    <Fact>
    Public Sub ResultWindow_SaveWritesThePhaseFile()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        ' Excludes the composite by its title, which leaves the phase window.
        Dim phaseWindow As Func(Of frmImage) = Function() main.MdiChildren.OfType(Of frmImage).FirstOrDefault(Function(f) Not f.Text.Contains("Composite"))
        ' Waiting for the engine to return to IDLE as well means Save sees a finished result.
        Assert.True(Program.Pump(30000, Function() phaseWindow() IsNot Nothing AndAlso AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim file As String = IO.Path.Combine(Program.Temp, "result.zenvetra_phase")
        phaseWindow().Save(file)
        Dim saved As PhaseByte = New zenvetra_phase(file).phase
        ' The saved phase has the size of the camera's region. Its fringe value, converted to the
        ' saved unit, matches the configured grating's to three decimals.
        Assert.Equal(Program.Camera.ROIbounds.Size, saved.size)
        Assert.Equal(ConfigMgr.singleton.Grating.FringeValue.val_as(saved.unit), saved.fringevalue, 3)
    End Sub

    <Fact>
    Public Sub FullFieldImage_SavedWithTheRegionBurnedIn_LiveViewGoesOn()
        Dim camera As frmCamera = Program.Camera
        ' A 200 x 150 region at (100, 100) spans x 100 to 300 and y 100 to 250.
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        Dim file As String = IO.Path.Combine(Program.Temp, "fullfield.bmp")
        ' The save method is private, so it is reached by name.
        Program.Invoke(camera, "SaveFullFieldImage", file)
        Using saved As New Bitmap(file)
            ' The whole 640 x 480 frame is saved, not just the region.
            Assert.Equal(New Size(640, 480), saved.Size)
            ' Pixel (10, 10) lies outside the region and (200, 175) inside it. They differ because
            ' the region is drawn into the saved image.
            Assert.NotEqual(saved.GetPixel(10, 10), saved.GetPixel(200, 175))
        End Using
        ' Saving must leave continuous grabbing running.
        Assert.True(DriverMgr.singleton.drv_camera.GrabbingContinuously)
    End Sub

    <Fact>
    Public Sub FullFieldImage_AFailedSave_LiveViewGoesOn()
        Dim file As String = IO.Path.Combine(Program.Temp, "no such folder", "fullfield.bmp")
        ' The folder does not exist, so the save throws. Through reflection the error arrives as
        ' TargetInvocationException.
        Assert.Throws(Of TargetInvocationException)(Sub() Program.Invoke(Program.Camera, "SaveFullFieldImage", file))
        ' Live view must survive the failed save as well.
        Assert.True(DriverMgr.singleton.drv_camera.GrabbingContinuously)
    End Sub

    <Fact>
    Public Sub RoiKeys_MoveAndGrowTheRegionAndSaveIt()
        Dim camera As frmCamera = Program.Camera
        ' The annotation object is fetched once. The assertions expect that same object to be
        ' moved by the keys.
        Dim roi As VelmeRel.dotAnnotateExtensions.RectangleAnnotation = CType(Program.Field(camera, "myRegionOfInterest"), VelmeRel.dotAnnotateExtensions.RectangleAnnotation)
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        ' The keys act on the active annotation, so the region is made active first.
        CType(Program.Field(camera, "annvwrImageDisplay"), Atalasoft.Imaging.Annotate.AnnotateViewer).Annotations.ActiveAnnotation = roi
        Program.Invoke(camera, "ProcessDialogKey", Keys.Right)
        Program.Invoke(camera, "ProcessDialogKey", Keys.Control Or Keys.Down)
        ' Right moves the region 1 pixel right and Ctrl+Down grows its height by 1: (100, 100,
        ' 200, 150) becomes (101, 100, 200, 151).
        Assert.Equal(New RectangleF(101, 100, 200, 151), roi.GetBounds)
        ' The moved location is also saved to the user settings.
        Assert.Equal(New Point(101, 100), UserConfiguration.Singleton.RegionOfInterest.Location)
    End Sub

    <Fact>
    Public Sub SquareBounds_ShrinksTheRegionToItsShorterSide()
        Dim camera As frmCamera = Program.Camera
        camera.ROIbounds = New Rectangle(100, 100, 200, 150)
        ' The click handler is called directly, with the camera as sender.
        Program.Invoke(camera, "SquareROIBoundsContextMenuItem_Click", camera, EventArgs.Empty)
        ' The longer side shrinks to the shorter while the corner stays put: 200 x 150 becomes 150
        ' x 150 at (100, 100).
        Assert.Equal(New Rectangle(100, 100, 150, 150), camera.ROIbounds)
        Assert.Equal(New Rectangle(100, 100, 150, 150), UserConfiguration.Singleton.RegionOfInterest)
    End Sub

    <Fact>
    Public Sub RoiDialog_RefusesARegionPastTheFrame_OkMovesTheRegion()
        Dim camera As frmCamera = Program.Camera
        Dim refused As Boolean
        ' Kept so that the Finally can restore the region for the tests that follow.
        Dim before As Rectangle = camera.ROIbounds
        Try
            Program.WithDialogs(Sub() Program.Invoke(camera, "tsslROI_Click", camera, EventArgs.Empty),
                                Sub(f)
                                    ' Any other dialog, such as the refusal message, is skipped
                                    ' here and then cancelled by WithDialogs.
                                    Dim dlg As IfrmROI = TryCast(f, frmRegionOfInterest)
                                    If dlg Is Nothing Then Return
                                    dlg.Size = New Size(100, 100)
                                    ' At x 600 a 100-pixel-wide region would reach x 700, past the
                                    ' 640-pixel frame.
                                    dlg.Location = New Point(600, 0)
                                    Program.Invoke(f, "OK_Button_Click", f, EventArgs.Empty)
                                    ' The first OK counts as refused if it leaves the dialog
                                    ' without an OK result.
                                    refused = f.DialogResult <> DialogResult.OK
                                    ' At x 500 the right edge is 600, which lies inside the frame,
                                    ' so the second OK is accepted.
                                    dlg.Location = New Point(500, 0)
                                    Program.Invoke(f, "OK_Button_Click", f, EventArgs.Empty)
                                End Sub)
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
        Program.WithDialogs(Sub() Program.Invoke(camera, "tsslPhaseAmplitude_Click", camera, EventArgs.Empty),
                            Sub(f)
                                Dim dlg As frmPhaseAmplitude = CType(f, frmPhaseAmplitude)
                                ' The dialog is enabled before the threshold is set.
                                dlg.Enabled = True
                                dlg.Threshold = 12.5F
                                Program.Invoke(dlg, "OK_Button_Click", dlg, EventArgs.Empty)
                            End Sub)
        Assert.True(UserConfiguration.Singleton.PhaseAmplitude)
        Assert.Equal(12.5F, UserConfiguration.Singleton.PhaseAmplitudeThreshold)
        ' The status label shows the new threshold.
        Assert.Equal("Phase Amplitude: 12.5", CType(Program.Field(camera, "tsslPhaseAmplitude"), ToolStripItem).Text)
    End Sub

    <Fact>
    Public Sub EStop_ShownWhilePressed_AcquisitionRefused_HiddenWhenCleared()
        Program.Main()
        Dim failures As New List(Of String)
        ' Collects every failure message the program raises. The handler is removed in the Finally
        ' so that later tests do not feed this list.
        Dim onFailure As EventMgr.FAILURE_delegate = Sub(e) failures.Add(e.Msg)
        AddHandler EventMgr.singleton.FAILURE, onFailure
        Try
            AnalysisEngine.singleton.set_estop(True)
            Dim estop As Func(Of Form) = Function() Application.OpenForms.OfType(Of frmEStop).FirstOrDefault
            ' The emergency-stop window must appear and become visible within three seconds.
            Assert.True(Program.Pump(3000, Function() estop() IsNot Nothing AndAlso estop().Visible))
            ' An acquire requested while stopped must be refused with a failure that names the
            ' emergency stop.
            AnalysisEngine.singleton.cmdAcquire()
            Assert.Contains(failures, Function(m) m.Contains("emergency stop"))
            AnalysisEngine.singleton.set_estop(False)
            Assert.True(Program.Pump(3000, Function() Not estop().Visible))
        Finally
            RemoveHandler EventMgr.singleton.FAILURE, onFailure
            ' Cleared again even if an assertion failed, so later tests can acquire.
            AnalysisEngine.singleton.set_estop(False)
        End Try
    End Sub

    <Fact>
    Public Sub Mp10Wizard_FinishStoresTheFringeValueAndWritesTheReference()
        Dim camera As frmCamera = Program.Camera
        Dim all As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' A copy of the current fringe value, which the Finally writes back through the wizard.
        Dim before As New Single_w_length(CType(Program.Field(camera, "myGrating"), Grating).FringeValue)
        Dim reference As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel\MP10 Surface Measurement\Reference.zenvetra_disp"
        ' Gives the camera a reference phase: a flat plane at half a fringe, built by SourceFile.
        GetType(frmCamera).GetField("myReferencePhase", all).SetValue(camera, New zenvetra_disp(Measurement.SourceFile(New Point(0, 0), "plane", Function(x, y) 0.5)).phase)
        ' Each call builds a new wizard, hands it to the camera, feeds it one block measurement
        ' that carries the given value, and clicks Finish.
        Dim finish As Action(Of Single_w_length) = Sub(value)
                                                       Dim wizard As New frmMP10Calibration
                                                       GetType(frmCamera).GetProperty("myMP10CalibrationWizard", all).SetValue(camera, wizard)
                                                       wizard.BlockMeasured(New Single_w_length(0.003, units.length.inch), New Single_w_unit(3, units.length.mil), _
                                                                            New Single_w_length(168, units.length.micron), value, New Single_w_length(168, units.length.micron))
                                                       Program.Invoke(wizard, "btnFinish_Click", wizard, EventArgs.Empty)
                                                   End Sub
        Try
            finish(New Single_w_length(150, units.length.micron))
            ' The value is read back from the stored collection, not from the camera's own copy.
            Dim stored As Grating = GratingCollection.Singleton(CType(Program.Field(camera, "myGrating"), Grating).SerialNumber)
            Assert.Equal(150, stored.FringeValue.val_as(units.length.micron), 3)
            ' Finish also writes the reference file, whose size is SourceFile's default of 200 x
            ' 150.
            Assert.Equal(New Size(200, 150), New zenvetra_disp(reference).disp.size)
        Finally
            finish(before)
            ' The reference file is removed so that later tests start without it.
            IO.File.Delete(reference)
        End Try
    End Sub

    <Fact>
    Public Sub ModeFlags_TheLicenceRefusesThem_SayItAndKeepTheLicensedEquipment()
        Program.Main()
        For Each flag As String In {"-mp10", "-dic"}
            Dim said As String = Nothing
            Dim main As frmMain = Nothing
            ' The flag arrives as a command-line argument. The refusal dialog opens during
            ' construction, and answer joins the texts of its controls.
            Program.WithDialogs(Sub() main = New frmMain({"SurfaceMeasurement.exe", flag}),
                                Sub(f) said = String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
            main.Dispose()
            Assert.Contains("mode is not licensed", said)
            ' The equipment stays the first licensed entry.
            Assert.Equal(AnalysisEngine.Licensed_Equipment(0).Equipment, AnalysisEngine.singleton.Equipment)
            Assert.Equal("Surface Measurement", main.Text)
        Next
    End Sub

    <Fact>
    Public Sub SimulationSettings_ChoosingARecentFileMakesItTheCameraSourceAndMovesItFirst()
        Program.Main()
        ' Two distinct source files at different offsets.
        Dim first As String = Measurement.SourceFile(New Point(0, 0), "first")
        Dim second As String = Measurement.SourceFile(New Point(10, 10), "second")
        Dim recent As List(Of String) = UserConfiguration.Singleton.RecentSimulatedCameraSourceFile
        recent.Clear()
        recent.AddRange({first, second})
        Dim frm As New frmSimulationSettings(False)
        Try
            frm.Show()
            ' Choosing the second entry of the combo box is what is under test.
            CType(Program.Field(frm, "cmbCameraSourceFile"), ComboBox).SelectedIndex = 1
            Assert.Equal(second, DriverMgr.singleton.drv_camera.global_properties("SourceFile").val)
            ' The chosen file becomes the camera source and moves to the front: {first, second}
            ' becomes {second, first}.
            Assert.Equal({second, first}, recent.ToArray)
        Finally
            frm.Close()
            ' Clears the source file, so later tests acquire from the simulated camera's default.
            DriverMgr.singleton.drv_camera.global_properties("SourceFile").set("")
        End Try
    End Sub

    <Fact>
    Public Sub RecentFiles_AnEntryRemovedStaysRemovedWhenTheSettingsAreLoaded()
        Program.Main()
        Dim config As UserConfiguration = UserConfiguration.Singleton
        Dim recent As List(Of String) = config.RecentSimulatedCameraSourceFile
        recent.Clear()
        recent.AddRange({"first", "second"})
        ' Saves with two entries, then saves again after removing one.
        config.Save()
        recent.RemoveAt(1)
        config.Save()
        ' Reloads from the path held in mPreviousFile. Only the remaining entry may come back.
        config.Load(CStr(Program.Field(config, "mPreviousFile")))
        Assert.Equal({"first"}, config.RecentSimulatedCameraSourceFile.ToArray)
    End Sub

    <Fact>
    Public Sub EditGrating_OkStoresTheNewFringeValueInTheCollection()
        Dim camera As frmCamera = Program.Camera
        Dim value As Decimal
        Program.WithDialogs(Sub() Program.Invoke(camera, "EditGratingToolStripMenuItem_Click", camera, EventArgs.Empty),
                            Sub(dlg)
                                Dim box As NumericUpDown = CType(Program.Field(dlg, "advnudFringeValue"), NumericUpDown)
                                ' Raises the value by one, capped at Maximum, because setting
                                ' Value above Maximum throws ArgumentOutOfRangeException.
                                box.Value = Math.Min(box.Maximum, box.Value + 1)
                                value = box.Value
                                CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                            End Sub)
        Dim grating As Grating = CType(Program.Field(camera, "myGrating"), Grating)
        Dim stored As Grating = GratingCollection.Singleton(grating.SerialNumber)
        ' The stored grating holds the entered number in its own unit.
        Assert.Equal(CSng(value), stored.FringeValue.val, 3)
        ' The configuration's grating agrees with the collection's.
        Assert.Equal(stored.FringeValue.val_as(units.length.mil), ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil), 3)
    End Sub

    ''' <summary>Picks the grating with the serial number in the camera window's grating dialog.</summary>
    Private Shared Sub SelectGrating(ByVal camera As frmCamera, ByVal serialNumber As String)
        Program.WithDialogs(Sub() Program.Invoke(camera, "tssbGrating_Click", camera, EventArgs.Empty),
                            Sub(dlg)
                                Dim list As ListBox = CType(Program.Field(dlg, "lstGratings"), ListBox)
                                ' The trailing space after the serial keeps "S-50" from matching
                                ' "S-500". FindLastIndex gives -1 when nothing matches, which
                                ' leaves no line selected.
                                list.SelectedIndex = list.Items.Cast(Of String).ToList.FindLastIndex(Function(line) line.StartsWith("S/N " & serialNumber & " "))
                                CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                            End Sub)
    End Sub

    <Fact>
    Public Sub SelectGrating_TheChosenGratingMeasuresAndIsRemembered()
        Dim camera As frmCamera = Program.Camera
        Dim first As String = ConfigMgr.singleton.Grating.SerialNumber
        ' A second grating at 50 per inch, so the selection visibly changes.
        GratingCollection.Singleton.Add(New Grating("S-50", Grating.GratingDefinition.FREQUENCY, New Single_w_length(50, units.length.inch), New SizeF_w_length(New SizeF(8, 8), units.length.inch)))
        Try
            SelectGrating(camera, "S-50")
            Assert.Equal("S-50", ConfigMgr.singleton.Grating.SerialNumber)
            Assert.Equal("S-50", UserConfiguration.Singleton.Grating)
            Assert.Equal("Grating: 50 lpi", CType(Program.Field(camera, "tssbGrating"), ToolStripItem).Text)
            ' Selecting the original grating again restores it for the tests that follow.
            SelectGrating(camera, first)
            Assert.Equal(first, ConfigMgr.singleton.Grating.SerialNumber)
        Finally
            ' The added grating is removed and the collection saved.
            GratingCollection.Singleton.RemoveAt(GratingCollection.Singleton.IndexWithSerialNumber("S-50"))
            GratingCollection.Singleton.Save()
        End Try
    End Sub

    <Fact>
    Public Sub FringeValueCalibration_AQuarterFringeStepOfFiveMilsGivesTwentyMils_NoKeepsTheGrating()
        Dim main As frmMain = Program.Main
        Dim camera As frmCamera = Program.Camera
        Dim before As Single = ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil)
        ' Loading the file then moves the region to the file's offset.
        UserConfiguration.Singleton.OnCameraFileLoadSetROI = True
        ' Rows above y 75 sit at 0.3 fringe and the rest at 0.55, a step of a quarter fringe.
        main.LoadSimulatedCameraImage(Measurement.SourceFile(New Point(100, 50), "block", Function(x, y) If(y < 75, 0.3, 0.55)), False)
        Dim question As String = Nothing
        Try
            Program.WithDialogs(Sub()
                                    Program.Invoke(camera, "CalibrateFringeValueToolStripMenuItem_Click", camera, EventArgs.Empty)
                                    camera.Acquire()
                                    Assert.True(Program.Pump(30000, Function() question IsNot Nothing))
                                End Sub,
                                Sub(f)
                                    If TypeOf f Is frmBlockStepHeight Then
                                        ' 0.005 inch is 5 mils. A quarter fringe over 5 mils gives
                                        ' 5 / 0.25 = 20 mils per fringe.
                                        CType(Program.Field(f, "nudBlockStepHeight"), NumericUpDown).Value = 0.005D
                                        CType(Program.Field(f, "OK_Button"), Button).PerformClick()
                                    Else
                                        question = f.Text
                                        ' Answering No to the confirmation must leave the
                                        ' grating's value unchanged.
                                        f.DialogResult = DialogResult.No
                                        f.Close()
                                    End If
                                End Sub)
            Assert.Equal("Confirm Calibration Results", question)
            Dim calibrated As Single_w_length = CType(Program.Field(camera, "CalibratedFringeValue"), Single_w_length)
            ' Compared without sign, because the sign follows the step's direction.
            Assert.Equal(20, Math.Abs(calibrated.val_as(units.length.mil)), 0)
            Assert.Equal(before, ConfigMgr.singleton.Grating.FringeValue.val_as(units.length.mil), 3)
        Finally
            ' Invoked a second time to undo the first call made in this test.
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
        ' At 320 pixels wide, the 640-pixel frame fits at half size.
        camera.ClientSize = New Size(320, 265)
        shrink.PerformClick()
        Assert.Equal(0.5, viewer.Zoom, 2)
        ' A second click returns to full zoom and restores the window's earlier client size.
        shrink.PerformClick()
        Assert.Equal(1.0, viewer.Zoom)
        Assert.Equal(full, camera.ClientSize)
        Dim fill As ToolStripMenuItem = CType(Program.Field(camera, "FillROIContextMenuItem"), ToolStripMenuItem)
        Dim roi As VelmeRel.dotAnnotateExtensions.RectangleAnnotation = CType(Program.Field(camera, "myRegionOfInterest"), VelmeRel.dotAnnotateExtensions.RectangleAnnotation)
        ' Unchecked first, so the first click checks it: the region gets a brush and loses its
        ' pen.
        fill.Checked = False
        fill.PerformClick()
        Assert.NotNull(roi.Brush)
        Assert.Null(roi.Pen)
        fill.PerformClick()
        Assert.Null(roi.Brush)
        Assert.NotNull(roi.Pen)
        ' The window starts with the region filled; the next tests find it so again.
        fill.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenInSurfaceAnalysis_SaysSoWhenTheProgramIsNotBesideIt()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        Dim phaseWindow As Func(Of frmImage) = Function() main.MdiChildren.OfType(Of frmImage).FirstOrDefault(Function(f) Not f.Text.Contains("Composite"))
        Assert.True(Program.Pump(30000, Function() phaseWindow() IsNot Nothing AndAlso AnalysisEngine.singleton.state = AnalysisEngine.State_t.IDLE))
        Dim said As String = Nothing
        Program.WithDialogs(Sub()
                                CType(Program.Field(phaseWindow(), "OpenInSurfaceAnalysisToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                                Assert.True(Program.Pump(5000, Function() said IsNot Nothing))
                            End Sub,
                            Sub(box) said = String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text)) & box.Text)
        Assert.Contains("Surface Measurement", said)
    End Sub

    <Fact>
    Public Sub FirstRun_WithNoGratings_OkAddsTheGratingEnteredAndMeasuresWithIt()
        Dim camera As frmCamera = Program.Camera
        ' Copies of the collection and the camera's grating, which the Finally puts back.
        Dim saved As New List(Of Grating)(GratingCollection.Singleton)
        Dim before As Grating = CType(Program.Field(camera, "myGrating"), Grating)
        Dim boxes As New List(Of String)
        ' An empty collection is the first-run case.
        GratingCollection.Singleton.Clear()
        Try
            ' The Shown handler is called directly; it opens the dialogs.
            Program.WithDialogs(Sub() Program.Invoke(camera, "frmCamera_Shown", camera, EventArgs.Empty),
                                Sub(f)
                                    If TypeOf f Is frmAddGrating Then
                                        CType(Program.Field(f, "txtSerialNumber"), TextBox).Text = "S-FIRST"
                                        CType(Program.Field(f, "cmbSize"), ComboBox).SelectedIndex = 0
                                        CType(Program.Field(f, "OK_Button"), Button).PerformClick()
                                    Else
                                        ' Every other box is recorded by title and answered OK.
                                        ' The error box must come before the program's own box.
                                        boxes.Add(f.Text)
                                        f.DialogResult = DialogResult.OK
                                        f.Close()
                                    End If
                                End Sub)
            ' Single throws unless exactly one grating is stored.
            Assert.Equal("S-FIRST", GratingCollection.Singleton.Single.SerialNumber)
            Assert.Equal("S-FIRST", ConfigMgr.singleton.Grating.SerialNumber)
            Assert.Equal({"Software Configuration Error", "Surface Measurement"}, boxes.ToArray)
        Finally
            GratingCollection.Singleton.Clear()
            GratingCollection.Singleton.AddRange(saved)
            GratingCollection.Singleton.Save()
            ' The private field, the configuration and the user settings all get the earlier
            ' grating back.
            GetType(frmCamera).GetField("myGrating", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(camera, before)
            ConfigMgr.singleton.Grating = before
            UserConfiguration.Singleton.Grating = before.SerialNumber
        End Try
    End Sub

    <Fact>
    Public Sub AddGrating_GivesTheGratingEntered_CancelGivesNothing()
        Dim main As frmMain = Program.Main
        Dim added As Grating = Nothing
        Program.WithDialogs(Sub() added = main.LaunchAddGratingDialog(),
                            Sub(dlg)
                                CType(Program.Field(dlg, "txtSerialNumber"), TextBox).Text = "S-200"
                                CType(Program.Field(dlg, "cmbSize"), ComboBox).SelectedIndex = 0
                                CType(Program.Field(dlg, "OK_Button"), Button).PerformClick()
                            End Sub)
        Assert.Equal("S-200", added.SerialNumber)
        ' The new grating uses the first size and has the frequency 100 per inch.
        Assert.Equal(100, added.Frequency.val_as(units.length.inch), 3)
        ' With no answer, WithDialogs cancels the dialog, and Cancel must return Nothing.
        Program.WithDialogs(Sub() Assert.Null(main.LaunchAddGratingDialog()))
    End Sub

End Class
