Imports SurfaceAnalysis
Imports VelmeRel.Algorithms
Imports VelmeRel.AtalasoftSupport

''' <summary>
''' The program's jobs, run through frmMain's, frmImage's and the dialogs' own handlers, with
''' frmMain made as the application framework makes it (behind the licence check, which refuses).
''' </summary>
<Collection("Windows")>
Public Class WindowTests

    ''' <summary>A main window, as the start makes it; a missing configuration is created with defaults.</summary>
    Private Shared Function Start() As frmMain
        ' The constructor runs inside WithDialogs so that any message box it raises, such as the
        ' refused licence check, is answered and does not block the run; main is set from inside
        ' the lambda, so it is read only after WithDialogs returns.
        Dim main As frmMain = Nothing
        WithDialogs(Sub() main = New frmMain())
        ' Show comes after construction so that the window's load handling, which creates a
        ' missing configuration, runs before any test looks at the files.
        main.Show()
        ' Lets queued window messages run, so the window is fully shown before the caller clicks
        ' menus or reads its MDI children.
        Application.DoEvents()
        Return main
    End Function

    Private Shared ReadOnly Property Sample() As String
        Get
            ' The start copies the sample to this fixed path in the user's documents folder;
            ' Start_WritesDefaultConfigurationAndCopiesTheSample deletes it first and then checks
            ' that Start has written it again.
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Velmerel", "Surface Analysis", "Results", "Sample.zenvetra_phase")
        End Get
    End Property

    ''' <summary>Opens the sample phase file in a new image window.</summary>
    Private Shared Function OpenSample(ByVal main As frmMain) As frmImage
        ' A fresh Guid name gives each call its own copy, so two windows opened in one test, or
        ' files left by other tests, never share a path.
        Dim copy As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".zenvetra_phase")
        IO.Directory.CreateDirectory(SettingsFolder)
        ' The embedded resource is written out rather than opening Sample, so the test does not
        ' depend on whether the start-up copy exists.
        Using source As IO.Stream = GetType(frmMain).Assembly.GetManifestResourceStream("SurfaceAnalysis.Sample.zenvetra_phase"), target As IO.Stream = IO.File.Create(copy)
            source.CopyTo(target)
        End Using
        ' Opening can raise dialogs, so it runs under WithDialogs; the new frmImage is added to
        ' main's MDI children.
        WithDialogs(Sub() main.OpenFile(copy))
        Application.DoEvents()
        ' Last is the window just opened, because each open adds a new child after the existing
        ' ones.
        Return main.MdiChildren.OfType(Of frmImage).Last
    End Function

    Private Shared Function PhaseOf(ByVal image As frmImage) As zenvetra_phase
        ' Reads the image window's mZenvetraPhase member directly, so assertions see the phase
        ' data the window itself works on.
        Return Member(Of zenvetra_phase)(image, "mZenvetraPhase")
    End Function

    Private Shared Function DisplacementOf(ByVal image As frmImage) As Displacement
        ' The displacement is only set once an analysis has run; calling this before AnalyzePhase
        ' would find no displacement to read.
        Return Member(Of zenvetra_disp)(image, "mZenvetraDisplacement").disp
    End Function

    <Fact>
    Public Sub Start_WritesDefaultConfigurationAndCopiesTheSample()
        ' Both deletions force Start to recreate the configuration and the sample, so the asserts
        ' below prove the start writes them rather than finding old copies.
        IO.File.Delete(Globals.Singleton.UserConfigurationFilename)
        IO.File.Delete(Sample)
        Dim main As frmMain = Start()
        Try
            Assert.True(IO.File.Exists(Globals.Singleton.UserConfigurationFilename))
            Assert.True(IO.File.Exists(Sample))
            Dim phase As New zenvetra_phase(Sample)
            ' The sample is 80 by 60 pixels; every other test's counts and sizes (80 * 60, 40 by
            ' 30 crops, 60 by 80 after rotation) follow from this.
            Assert.Equal(New Size(80, 60), phase.phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpenPhaseFile_ThenAnalyze_GivesLevelledDisplacement()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Assert.Equal(80, PhaseOf(image).phase.cols)
            ' The False argument is passed straight to frmImage's AnalyzePhase; any dialogs it
            ' raises are answered by WithDialogs.
            WithDialogs(Sub() Run(image, "AnalyzePhase", False))
            Dim d As Displacement = DisplacementOf(image)
            ' With no mask every pixel takes part, so the unmasked count is 80 * 60 = 4800.
            Assert.Equal(80 * 60, d.count_unmasked)
            ' The displacement takes its unit from the user configuration, not from the phase
            ' file.
            Assert.Equal(UserConfiguration.Singleton.DisplacementUnit, d.unit)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RotationMenu_LSFLow0_PutsTheLowestPointAtZero()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim item As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "LSFLow0RotationToolStripMenuItem")
            ' Clicking the menu item runs the window's own handler, which sets the Rotation
            ' property checked next.
            item.PerformClick()
            Assert.Equal(VelmeRel.Utility.Misc.AvailableRotation.LSF_Low0, image.Rotation)
            ' Analysis reads the rotation chosen above; with LSF_Low0 the fitted result is shifted
            ' so its lowest point is zero, checked to 4 decimal places.
            Run(image, "AnalyzePhase", False)
            Assert.Equal(0, DisplacementOf(image).min, 4)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MaskTool_MaskedAreaIsLeftOutOfTheAnalysis()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim mask As MaskTool = Member(Of MaskTool)(image, "myMaskTool")
            ' A rectangle 10 columns wide and the full 60 rows high masks 600 pixels, leaving 4800
            ' - 600 = 4200 = 70 * 60 in the analysis.
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular, New Rectangle(0, 0, 10, 60))
            Run(image, "AnalyzePhase", False)
            Assert.Equal(70 * 60, DisplacementOf(image).count_unmasked)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CropTool_CropsThePhaseAndListsTheUndo()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim crop As CropTool = Member(Of CropTool)(image, "myCropTool")
            ' Sets the crop selection in code instead of with the mouse: 40 by 30 pixels starting
            ' at column 10, row 5.
            crop.InitializeSelection(New Rectangle(10, 5, 40, 30))
            ' The crop is reached by its place in the tool's menu, index 1, so reordering that
            ' menu changes which command runs here.
            crop.ContextMenuStripItem.DropDownItems(1).PerformClick()
            Assert.Equal(New Size(40, 30), PhaseOf(image).phase.size)
            Dim undo As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem")
            ' Each editing step adds an entry to the Undo drop-down with the newest at index 0;
            ' clicking it restores the phase to its full 80 by 60 size.
            Assert.Equal("Crop Area", undo.DropDownItems(0).Text)
            undo.DropDownItems(0).PerformClick()
            Assert.Equal(New Size(80, 60), PhaseOf(image).phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_MovesThePhaseByTheOffsetsGiven()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            ' PhaseBytes returns the phase's own array, so it is cloned here to keep the values
            ' from before the shift.
            Dim before As Byte() = CType(PhaseBytes(image).Clone, Byte())
            ' The first lambda opens the shift dialog; the second receives each form shown and
            ' fills in its fields before pressing OK.
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "ShiftToolStripMenuItem").PerformClick(),
                        Sub(f)
                            Member(Of NumericUpDown)(f, "nudShiftX").Value = -7
                            Member(Of NumericUpDown)(f, "nudShiftY").Value = 3
                            Member(Of Button)(f, "OK_Button").PerformClick()
                        End Sub)
            ' The undo caption records both offsets in the order X, Y.
            Assert.Equal("Shift -7, 3", Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem").DropDownItems(0).Text)
            ' The array is row-major with 80 columns, so index row * 80 + column; a shift of -7 in
            ' X and 3 in Y moves the value at row 20, column 30 to row 23, column 23.
            Assert.Equal(before(20 * 80 + 30), PhaseBytes(image)(23 * 80 + 23))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AssignSize_ResolutionFollowsTheWidthGiven()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "AssignSizeToolStripMenuItem").PerformClick(),
                        Sub(f)
                            ' A width of 2 set over the 80 pixel columns gives a lateral
                            ' resolution of 2 / 80 = 0.025 per pixel, compared to 5 decimal places
                            ' below.
                            Member(Of NumericUpDown)(f, "nudWidth").Value = 2
                            Member(Of Button)(f, "OK_Button").PerformClick()
                        End Sub)
            Assert.Equal(2.0F / 80, PhaseOf(image).phase.lres.val.Width, 5)
            ' Assert.Same checks that the unit is the shared inch instance, not just an equal
            ' value.
            Assert.Same(VelmeRel.Utility.units.length.inch, PhaseOf(image).phase.lres_unit)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OptionsDialog_OkSavesTheConfiguration()
        Dim main As frmMain = Start()
        Try
            ' Deleted after Start, so only the OK of the options dialog can have written the file
            ' checked below.
            IO.File.Delete(Globals.Singleton.UserConfigurationFilename)
            ' The handler only presses OK on frmPreferences; any other form shown during the
            ' launch is left to WithDialogs.
            WithDialogs(Sub() Run(main, "LaunchOptionsDialog"), Sub(f) If TypeOf f Is frmPreferences Then Member(Of Button)(f, "OK_Button").PerformClick())
            Assert.True(IO.File.Exists(Globals.Singleton.UserConfigurationFilename))
            ' The gauges and graphs format mil and micron values by the shared unit instances.
            Assert.Same(VelmeRel.Utility.units.length.mil, UserConfiguration.Singleton.DisplacementUnit)
        Finally
            main.Dispose()
        End Try
    End Sub

    Private Shared Sub Analyze(ByVal image As frmImage, Optional ByVal relative As Boolean = False)
        ' Only the sender differs between plain and relative analysis: the same click handler is
        ' run with the chosen menu item, and it decides from that item which analysis to do.
        Dim item As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, If(relative, "AnalyzeRelativeToolStripMenuItem", "AnalyzeToolStripMenuItem"))
        WithDialogs(Sub() Run(image, "AnalyzeToolStripMenuItem_Click", item, EventArgs.Empty))
        ' The analysis opens graph windows as MDI children; DoEvents lets them finish showing
        ' before callers look for them.
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks an item of the graph's context menu, opened over the graph as a right click opens it.</summary>
    Private Shared Function GraphMenu(ByVal graph As Form, ByVal ParamArray path() As String) As List(Of String)
        ' The graph is activated first so that commands working on the active MDI child act on
        ' this graph.
        graph.Activate()
        Application.DoEvents()
        Dim menu As ContextMenuStrip = graph.ContextMenuStrip
        ' A right click on the graph's picture makes it the menu's source control before showing it.
        Dim picture As Control = graph.Controls.Cast(Of Control).First(Function(c) c.ContextMenuStrip Is menu)
        GetType(ContextMenuStrip).GetField("source_control", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(menu, picture)
        ' Showing the menu lets its opening handlers set up the items before they are searched.
        menu.Show(graph, New Point(5, 5))
        Dim items As ToolStripItemCollection = menu.Items
        Dim item As ToolStripMenuItem = Nothing
        For Each text As String In path
            ' A path step matches either the caption or the control's name, so names such as
            ' UseAsReferenceSurfaceToolStripMenuItem can be used where the caption is not fixed;
            ' each step then goes one level down into that item's drop-down.
            item = items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = text OrElse i.Name = text)
            items = item.DropDownItems
        Next
        ' The captions of the dialogs shown while the item runs are returned, so callers can check
        ' which dialog, if any, appeared; an empty path leaves item as Nothing and the click
        ' throws.
        Dim captions As List(Of String) = WithDialogs(Sub() item.PerformClick())
        menu.Close()
        Application.DoEvents()
        Return captions
    End Function

    <Fact>
    Public Sub SurfaceGraphMenu_SmoothPlotChordsAndUseAsReference()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Analyze(image)
            ' The first analysis opens a 3D surface graph; its menu drives every step below.
            Dim graph As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
            GraphMenu(graph, "Smooth")
            ' Smoothing opens a new window whose title ends in "(Smoothed)"; its title is then
            ' used as the item to pick under Show Relative To.
            Dim smoothed As Form = main.MdiChildren.First(Function(f) f.Text.EndsWith("(Smoothed)"))
            GraphMenu(graph, "Show Relative To", smoothed.Text)
            ' The relative view's title joins the two names with two spaces before the smoothed
            ' graph's title, as written here.
            Assert.Contains(main.MdiChildren, Function(f) f.Text.EndsWith("Relative To  " & smoothed.Text))
            ' Properties shows one dialog, titled with the graph's own title after "Properties -
            ' ".
            Assert.Equal({"Properties - " & graph.Text}, GraphMenu(graph, "Properties..."))
            Dim chords As Integer = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmZedGraph2DDisplay).Count
            ' VerticalEdges under Plot Chord(s) is expected to add exactly one 2D graph window.
            GraphMenu(graph, "Plot Chord(s)", "VerticalEdges")
            Assert.Equal(chords + 1, main.MdiChildren.OfType(Of VelmeRel.Graphing.frmZedGraph2DDisplay).Count)
            ' The same item toggles: the first click stores the surface as the reference in the
            ' user configuration, the second click clears it again.
            GraphMenu(graph, "UseAsReferenceSurfaceToolStripMenuItem")
            Assert.NotNull(UserConfiguration.Singleton.Reference.Surface)
            Analyze(image, True)
            Dim relative As Displacement = DisplacementOf(image)
            ' The surface analysed relative to itself differs by almost nothing, so its range must
            ' be within 0.001.
            Assert.InRange(relative.max - relative.min, 0, 0.001)
            GraphMenu(graph, "UseAsReferenceSurfaceToolStripMenuItem")
            Assert.Null(UserConfiguration.Singleton.Reference.Surface)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpenDisplacementFile_ShowsTheEnabledOutputs()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Run(image, "AnalyzePhase", False)
            Dim file As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".zenvetra_disp")
            ' Saving the displacement gives a file that the main window opens as results instead
            ' of as a phase.
            Member(Of zenvetra_disp)(image, "mZenvetraDisplacement").save(file)
            WithDialogs(Sub() main.OpenFile(file))
            Application.DoEvents()
            Dim name As String = IO.Path.GetFileNameWithoutExtension(file)
            ' Both graph kinds are titled starting with the file name without extension, which is
            ' how each is found.
            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is VelmeRel.Graphing.frmVTK3DDisplay AndAlso f.Text.StartsWith(name))
            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is VelmeRel.Graphing.frmZedGraph2DDisplay AndAlso f.Text.StartsWith(name))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ViewsRotateAndDuplicate_WorkOnTheImageWindow()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim view As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "ViewToolStripMenuItem")
            ' The menu item is found by caption; "Intensity 2" selects the Intensity view and
            ' "Surface" selects the Brightness view.
            view.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Intensity 2").PerformClick()
            Assert.Equal(frmImage.ViewValue.Intensity, image.View)
            view.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Surface").PerformClick()
            Assert.Equal(frmImage.ViewValue.Brightness, image.View)
            Member(Of ToolStripMenuItem)(image, "Rotate90CWToolStripMenuItem").PerformClick()
            Assert.Equal(New Size(60, 80), PhaseOf(image).phase.size)
            ' Rotating keeps the phase, turned to 60 by 80, but drops the intensity images.
            Assert.Null(PhaseOf(image).intensity)
            Member(Of ToolStripMenuItem)(image, "DuplicateToolStripMenuItem").PerformClick()
            Dim copy As frmImage = main.MdiChildren.OfType(Of frmImage).Last
            Assert.NotSame(image, copy)
            ' The duplicate is a new window carrying the rotated phase, not a re-read of the file.
            Assert.Equal(New Size(60, 80), PhaseOf(copy).phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PartitionExtractAndCloseArchive_OpenTheRegionAndKeepTheTools()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim partition As PartitionTool = Member(Of PartitionTool)(image, "myPartitionTool")
            ' The first item of the partition menu gives the partition a region; the second opens
            ' that region in its own image window.
            partition.ContextMenuStripItem.DropDownItems(0).PerformClick()
            partition.ContextMenuStripItem.DropDownItems(1).PerformClick()
            Application.DoEvents()
            Dim region As frmImage = main.MdiChildren.OfType(Of frmImage).Last
            Assert.Equal("Region 1", region.Text)
            ' The extracted region is a 40 by 30 part of the 80 by 60 phase.
            Assert.Equal(New Size(40, 30), PhaseOf(region).phase.size)
            Dim archive As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Velmerel", "Surface Analysis")
            ' Closing an image window archives its tools into a new folder here, so the folder
            ' count before is kept for comparison.
            Dim before As Integer = IO.Directory.GetDirectories(archive).Length
            Member(Of MaskTool)(image, "myMaskTool").AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Elliptical, New Rectangle(5, 5, 10, 10))
            ' The mask added just before makes the archive include a mask bitmap next to the
            ' partition file.
            image.CloseAndIgnoreChanges()
            ' The newest folder by creation time is taken to be the one this close wrote.
            Dim folder As String = IO.Directory.GetDirectories(archive).OrderBy(Function(d) IO.Directory.GetCreationTime(d)).Last
            Assert.Equal(before + 1, IO.Directory.GetDirectories(archive).Length)
            Assert.Contains(IO.Directory.GetFiles(folder), Function(f) f.EndsWith("Mask.bmp"))
            Assert.Contains(IO.Directory.GetFiles(folder), Function(f) f.EndsWith("Partition.zenvetra_partition"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CommandLine_TemporaryFileOpensUnsavedAndIsDeleted()
        ' A fixed name is used because the window title is checked against it, without extension.
        Dim file As String = IO.Path.Combine(SettingsFolder, "Measured part.zenvetra_phase")
        IO.Directory.CreateDirectory(SettingsFolder)
        Using source As IO.Stream = GetType(frmMain).Assembly.GetManifestResourceStream("SurfaceAnalysis.Sample.zenvetra_phase"), target As IO.Stream = IO.File.Create(file)
            source.CopyTo(target)
        End Using
        ' The framework's application class is created with its non-public constructor, so its
        ' command-line parsing can be run without starting the program.
        Dim application As Object = Activator.CreateInstance(GetType(frmMain).Assembly.GetType("SurfaceAnalysis.My.MyApplication"), True)
        Dim main As frmMain = Nothing
        ' "-t" marks the file as temporary; the asserts expect it to be opened as an unsaved
        ' window titled with the name alone and the file itself deleted.
        WithDialogs(Sub() Run(application, "ParseCommandLineArguments", New ObjectModel.ReadOnlyCollection(Of String)({"-t", file})))
        ' The main window is the one the application framework created on its Forms object, not
        ' one made by Start.
        main = Member(Of frmMain)(GetType(frmMain).Assembly.GetType("SurfaceAnalysis.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Nothing), "frmMain")
        Try
            Assert.False(IO.File.Exists(file))
            Dim image As frmImage = main.MdiChildren.OfType(Of frmImage).Single
            Assert.Equal("Measured part", image.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DragDrop_OpensTheDroppedPhaseFilesAndListsThemAsRecent()
        Dim main As frmMain = Start()
        Try
            ' ChangeExtension replaces only the final extension, giving
            ' "<guid>.dropped.zenvetra_phase" next to the opened copy.
            Dim file As String = IO.Path.ChangeExtension(OpenSample(main).FileName, "dropped.zenvetra_phase")
            IO.File.Copy(main.MdiChildren.OfType(Of frmImage).Last.FileName, file)
            ' The drop holds a phase file and a .txt path that does not exist; only the phase file
            ' adds a window, so the count rises by exactly one.
            Dim data As New DataObject(DataFormats.FileDrop, New String() {file, IO.Path.ChangeExtension(file, "txt")})
            Dim images As Integer = main.MdiChildren.OfType(Of frmImage).Count
            ' The drop handler is run with main as the sender and a copy drop effect, as a real
            ' drop would raise it.
            WithDialogs(Sub() Run(main, "frmMain_DragDrop", main, New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
            Assert.Equal(images + 1, main.MdiChildren.OfType(Of frmImage).Count)
            ' The file opened last becomes the first entry of the recent-file list.
            Assert.Equal(file, UserConfiguration.Singleton.RecentFile(0))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Exit_AnsweringNoKeepsTheProgramOpen()
        Dim main As frmMain = Start()
        Try
            ' The handler presses the button whose text is "No" once access-key ampersands are
            ' removed; exactly one dialog must have appeared.
            Dim captions As List(Of String) = WithDialogs(Sub() main.Close(), Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "No").PerformClick())
            Assert.Equal(1, captions.Count)
            Assert.False(main.IsDisposed)
            Assert.True(main.Visible)
        Finally
            main.Dispose()
        End Try
    End Sub

    ''' <summary>The test assembly run as a program: Exit > Yes, which ends the process with End.</summary>
    Public Shared Sub Main()
        Dim main As frmMain = Start()
        ' Answering Yes makes the program end, so nothing after this call runs.
        WithDialogs(Sub() main.Close(), Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick())
    End Sub

    <Fact>
    Public Sub Exit_DeletesTheTemporaryGraphFiles()
        ' An empty file with the graph configuration extension in the temp folder stands for a
        ' file left by a graph; the exit must remove it.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".zenvetra_3dConfig")
        IO.File.WriteAllText(file, "")
        ' The assembly is run under Mono with its path in quotes so spaces in the path do not
        ' split it.
        Using program As Process = Process.Start("mono", """" & GetType(WindowTests).Assembly.Location & """")
            ' Waits at most 60 seconds; a process still running is killed so it does not outlive
            ' the test, and the test then fails.
            Dim ended As Boolean = program.WaitForExit(60000)
            If Not ended Then program.Kill()
            Assert.True(ended)
        End Using
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub ShapeSelector_GivesTheToolsItsShape()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            ' Runs the main window's click handler directly, which shows the shared shape
            ' selector.
            Click(main, "ShapeSelectorToolStripMenuItem_Click")
            Assert.True(frmShapeSelector.thefrmShapeSelector.Visible)
            ' The selector is shared by all windows; setting its shape is passed on to the mask
            ' tool of the open image.
            frmShapeSelector.thefrmShapeSelector.Shape = frmShapeSelector.ShapeValue.Elliptical
            Assert.Equal(frmShapeSelector.ShapeValue.Elliptical, Member(Of MaskTool)(image, "myMaskTool").Shape)
            ' Put back to Rectangular so later tests using the shared selector start from the same
            ' shape.
            frmShapeSelector.thefrmShapeSelector.Shape = frmShapeSelector.ShapeValue.Rectangular
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ChordTool_PlotsADrawnChord()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim chords As ChordTool = Member(Of ChordTool)(image, "myChordTool")
            Dim add As ToolStripMenuItem = CType(chords.ContextMenuStripItem.DropDownItems(0), ToolStripMenuItem)
            ' Custom adds a chord to the chord tool's set, which the count of one below checks.
            add.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Custom").PerformClick()
            Dim before As Integer = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmZedGraph2DDisplay).Count
            ' Plotting the chord opens one more 2D graph window.
            WithDialogs(Sub() chords.ContextMenuStripItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Plot Chord").PerformClick())
            Assert.Equal(before + 1, main.MdiChildren.OfType(Of VelmeRel.Graphing.frmZedGraph2DDisplay).Count)
            Assert.Equal(1, chords.SetCount)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SmoothPhase_ChangesThePhaseAndCanBeUndone()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            ' Raising the centre byte by 128 makes a spike for smoothing to change; (x + 128) Mod
            ' 255 + 1 stays in 1 to 255, so CByte cannot overflow, and it never equals x, e.g. 10
            ' becomes 139 and 127 becomes 1.
            PhaseBytes(image)(30 * 80 + 40) = CByte((PhaseBytes(image)(30 * 80 + 40) + 128) Mod 255 + 1)
            ' Taken after the spike, so the undo must bring back the spiked value, not the file's.
            Dim before As Byte() = CType(PhaseBytes(image).Clone, Byte())
            Click(image, "SmoothToolStripMenuItem_Click")
            Assert.NotEqual(before(30 * 80 + 40), PhaseBytes(image)(30 * 80 + 40))
            Dim undo As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem")
            Assert.Equal("Smooth Phase", undo.DropDownItems(0).Text)
            undo.DropDownItems(0).PerformClick()
            ' Assert.Equal compares the arrays element by element, so every byte must match.
            Assert.Equal(before, PhaseBytes(image))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Undo_TakesTheNewestStepFirst()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim mask As MaskTool = Member(Of MaskTool)(image, "myMaskTool")
            ' The mask is placed at (20, 20) in the uncropped phase.
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular, New Rectangle(20, 20, 10, 10))
            Dim crop As CropTool = Member(Of CropTool)(image, "myCropTool")
            crop.InitializeSelection(New Rectangle(10, 5, 40, 30))
            crop.ContextMenuStripItem.DropDownItems(1).PerformClick()
            ' Three steps, mask, crop and smooth, are on the undo list; the first undo removes
            ' only the smooth.
            Click(image, "SmoothToolStripMenuItem_Click")
            Dim undo As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem")
            undo.DropDownItems(0).PerformClick()
            Assert.Equal(New Size(40, 30), PhaseOf(image).phase.size)
            ' After the crop at (10, 5) the mask sits at (20 - 10, 20 - 5) = (10, 15), and the
            ' crop selection is used up.
            Assert.Equal(New PointF(10, 15), mask.Layer(0).Location)
            Assert.Equal(0, crop.Layer.Count)
            ' The second undo reverses the crop, putting the mask back at (20, 20) and the crop
            ' selection back on its layer.
            undo.DropDownItems(0).PerformClick()
            Assert.Equal(New PointF(20, 20), mask.Layer(0).Location)
            Assert.Equal(1, crop.Layer.Count)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Rotate_LeavesOnlyThePhaseViewUntilUndone()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim view As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "ViewToolStripMenuItem")
            Dim intensity As ToolStripMenuItem = view.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Intensity 2")
            Member(Of ToolStripMenuItem)(image, "Rotate90CWToolStripMenuItem").PerformClick()
            ' With the intensities gone after rotation, choosing Intensity 2 leaves the window in
            ' the Phase view.
            intensity.PerformClick()
            Assert.Equal(frmImage.ViewValue.Phase, image.View)
            Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem").DropDownItems(0).PerformClick()
            ' Undoing the rotation brings the intensities back, so the same item now gives the
            ' Intensity view.
            intensity.PerformClick()
            Assert.Equal(frmImage.ViewValue.Intensity, image.View)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Close_CancellingTheSaveKeepsTheWindowOpen()
        Dim main As frmMain = Start()
        Try
            OpenSample(main)
            ' A duplicate is used so that the smoothing below makes an unsaved window that asks to
            ' be saved on close.
            Member(Of ToolStripMenuItem)(main.MdiChildren.OfType(Of frmImage).Last, "DuplicateToolStripMenuItem").PerformClick()
            Dim copy As frmImage = main.MdiChildren.OfType(Of frmImage).Last
            Click(copy, "SmoothToolStripMenuItem_Click")
            Dim captions As List(Of String) = WithDialogs(Sub() copy.Close(),
                                                          Sub(f)
                                                              If f.Text = "Close Window" Then
                                                                  ' Yes on "Close Window" asks to save, which opens
                                                                  ' the save dialog; that dialog's cancel button is
                                                                  ' pressed.
                                                                  f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                                                              Else
                                                                  CType(f.CancelButton, Button).PerformClick()
                                                              End If
                                                          End Sub)
            ' The captions show both dialogs in the order shown; cancelling the save stops the
            ' close, so the window stays.
            Assert.Equal({"Close Window", "Save Phase"}, captions)
            Assert.False(copy.IsDisposed)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ChordTool_PlotSetShowsAFailedAnalysis()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim mask As MaskTool = Member(Of MaskTool)(image, "myMaskTool")
            ' The two rectangles cover rows 0 to 58 fully and row 59 from column 1, leaving only
            ' the pixel at column 0, row 59 unmasked.
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular, New Rectangle(0, 0, 80, 59))
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular, New Rectangle(1, 59, 79, 1))
            Dim chords As ChordTool = Member(Of ChordTool)(image, "myChordTool")
            Dim add As ToolStripMenuItem = CType(chords.ContextMenuStripItem.DropDownItems(0), ToolStripMenuItem)
            add.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Custom").PerformClick()
            ' With a single pixel left the analysis of the chord set fails and only an "Error"
            ' dialog is shown.
            Assert.Equal({"Error"}, WithDialogs(Sub() chords.ContextMenuStripItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Plot Set").PerformClick()))
        Finally
            main.Dispose()
        End Try
    End Sub

    Private Shared Function PhaseBytes(ByVal image As frmImage) As Byte()
        ' Reads MatrixByte's non-public data field; an array is a reference, so writes into the
        ' result change the phase itself.
        Return CType(GetType(MatrixByte).GetField("data", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(PhaseOf(image).phase), Byte())
    End Function

    <Fact>
    Public Sub SurfaceGraphMenu_FitDataOpensTheFittedSurface()
        Dim main As frmMain = Start()
        Try
            Analyze(OpenSample(main))
            Dim graph As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
            graph.Activate()
            Application.DoEvents()
            ' The Fit Data dialog is accepted with its defaults, which opens a window whose title
            ' contains "Order Surface Fit".
            WithDialogs(Sub() GraphMenu(graph, "Fit Data..."), Sub(f) If TypeOf f Is frmFitData Then Member(Of Button)(f, "OK_Button").PerformClick())
            Assert.Contains(main.MdiChildren, Function(f) f.Text.Contains("Order Surface Fit"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CloseAllWindows_SavesTheCheckedModifiedPhases()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim file As String = image.FileName
            Click(image, "SmoothToolStripMenuItem_Click")
            ' The file is deleted so that its reappearance proves Close All saved the modified
            ' phase.
            IO.File.Delete(file)
            Dim captions As List(Of String) = WithDialogs(Sub() Click(main, "CloseAllWindowsToolStripMenuItem_Click"),
                                                          Sub(f) If TypeOf f Is VelmeRel.Controls.CloseMultipleWindowsDialog Then CType(f.AcceptButton, Button).PerformClick())
            Assert.Equal({"Close All Windows"}, captions)
            Assert.True(IO.File.Exists(file))
            Assert.Empty(main.MdiChildren)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Duplicate_ThenFileOpen_OpensTheFile()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim file As String = image.FileName
            Member(Of ToolStripMenuItem)(image, "DuplicateToolStripMenuItem").PerformClick()
            ' The original is closed while the duplicate stays open, so the file is opened again
            ' into a new window.
            image.CloseAndIgnoreChanges()
            ' TypeFileName fills the open dialog with the path; the new window is titled with the
            ' file name only.
            WithDialogs(Sub() Click(main, "OpenToolStripMenuItem_Click"), Sub(f) TypeFileName(f, file))
            Assert.Equal(IO.Path.GetFileName(file), main.MdiChildren.OfType(Of frmImage).Last.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpenDialogAndRecentList_OpenTheChosenPhaseFile()
        Dim main As frmMain = Start()
        Try
            Dim file As String = OpenSample(main).FileName
            ' Closing the only window leaves the file in the recent list used later.
            main.MdiChildren.OfType(Of frmImage).Single.CloseAndIgnoreChanges()
            WithDialogs(Sub() Click(main, "OpenToolStripMenuItem_Click"), Sub(f) TypeFileName(f, file))
            Assert.Equal(IO.Path.GetFileName(file), main.MdiChildren.OfType(Of frmImage).Single.Text)
            main.MdiChildren.OfType(Of frmImage).Single.CloseAndIgnoreChanges()
            Dim menu As ToolStripMenuItem = Member(Of ToolStripMenuItem)(main, "FileToolStripMenuItem")
            ' Recent entries in the File menu end with the full path, which is how the item is
            ' found.
            menu.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text.EndsWith(file)).PerformClick()
            Assert.Equal(IO.Path.GetFileName(file), main.MdiChildren.OfType(Of frmImage).Single.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveAndSaveImage_WriteThePhaseAndTheImageNamedInTheDialogs()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim phase As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".zenvetra_phase")
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "SaveToolStripMenuItem").PerformClick(), Sub(f) TypeFileName(f, phase))
            ' Reading the saved file back checks the data was written, and the window now takes
            ' the new file name as its title.
            Assert.Equal(New Size(80, 60), New zenvetra_phase(phase).phase.size)
            Assert.Equal(IO.Path.GetFileName(phase), image.Text)
            Dim picture As String = IO.Path.ChangeExtension(phase, "bmp")
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "SaveImageToolStripMenuItem").PerformClick(), Sub(f) TypeFileName(f, picture))
            ' The Using block releases the bitmap file once its size is read.
            Using saved As New Bitmap(picture)
                Assert.Equal(New Size(80, 60), saved.Size)
            End Using
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GraphSaveImageAndData_WriteTheFilesAndEveryGraphTakesTheImageFormat()
        Dim main As frmMain = Start()
        Try
            Analyze(OpenSample(main))
            Dim surface As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
            Dim chord As VelmeRel.Graphing.frmZedGraph2DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmZedGraph2DDisplay).First
            Dim picture As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".bmp")
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(surface, "mnuSaveImage").PerformClick(), Sub(f) TypeFileName(f, picture))
            Using saved As New Bitmap(picture)
                ' The saved surface image has the graph's own size, not the phase's.
                Assert.Equal(surface.GraphSize, saved.Size)
            End Using
            ' Saving one graph's image as bmp sets the format that the other graphs use too.
            Assert.Equal(VelmeRel.Graphing.Utility.ImageFileFormatValue.bmp, chord.ImageFileFormat)
            Dim data As String = IO.Path.ChangeExtension(picture, "txt")
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(chord, "mnuSaveData").PerformClick(), Sub(f) TypeFileName(f, data))
            ' Saved chord data is text, and its length shows more than a few rows were written.
            Assert.True(IO.File.ReadAllLines(data).Length > 10)
        Finally
            main.Dispose()
        End Try
    End Sub

    ''' <summary>Opens the image window's context menu and clicks its Paste item; returns the item's text.</summary>
    Private Shared Function Paste(ByVal image As frmImage) As String
        Dim menu As ContextMenuStrip = Member(Of ContextMenuStrip)(image, "myContextMenuStrip")
        ' Shown over the image display so the menu's opening handlers name the Paste item after
        ' what is on the clipboard.
        menu.Show(Member(Of Control)(image, "wvrDisplay"), New Point(5, 5))
        ' The item is found by the start of its caption, since its full text changes with what was
        ' copied.
        Dim item As ToolStripMenuItem = menu.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text.StartsWith("Paste"))
        item.PerformClick()
        menu.Close()
        Return item.Text
    End Function

    <Fact>
    Public Sub PasteMaskAndRegion_AddTheShapesCopiedInAnotherWindow()
        Dim main As frmMain = Start()
        Try
            Dim source As frmImage = OpenSample(main)
            Dim target As frmImage = OpenSample(main)
            Dim mask As MaskTool = Member(Of MaskTool)(source, "myMaskTool")
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Elliptical, New Rectangle(5, 5, 10, 10))
            ' Copying in one window and pasting in another checks the shapes pass between windows.
            mask.ContextMenuStripItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Copy Masks").PerformClick()
            Assert.Equal("Paste Mask", Paste(target))
            Assert.Equal(1, Member(Of MaskTool)(target, "myMaskTool").Layer.Count)
            Dim partition As PartitionTool = Member(Of PartitionTool)(source, "myPartitionTool")
            ' The first partition item gives the source its region before it is copied.
            partition.ContextMenuStripItem.DropDownItems(0).PerformClick()
            partition.ContextMenuStripItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Copy Regions").PerformClick()
            Assert.Equal("Paste Partition Region", Paste(target))
            Assert.Equal(1, Member(Of PartitionTool)(target, "myPartitionTool").Layer.Count)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ImageProperties_ShowTheIntensitiesAndThePhase()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim tabs As New List(Of String)
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "PropertiesToolStripMenuItem").PerformClick(),
                        Sub(f) tabs.AddRange(f.Controls.OfType(Of TabControl).Single.TabPages.Cast(Of TabPage).Select(Function(t) t.Text)))
            Assert.Equal({"Intensity 0", "Intensity 1", "Intensity 2", "Intensity 3", "Phase"}, tabs)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RotateArbitrary_TurnsThePhaseByTheAngleGiven()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            WithDialogs(Sub() Member(Of ToolStripMenuItem)(image, "RotateArbitraryToolStripMenuItem").PerformClick(),
                        Sub(f)
                            ' An angle of 90 turns the 80 by 60 phase to 60 by 80, and the undo
                            ' caption names it as a clockwise turn.
                            Member(Of VelmeRel.Controls.AdvancedNumericUpDown)(f, "advnudAngle").Value = 90
                            Member(Of Button)(f, "OK_Button").PerformClick()
                        End Sub)
            Assert.Equal(New Size(60, 80), PhaseOf(image).phase.size)
            Assert.Equal("Rotate 90 deg CW", Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem").DropDownItems(0).Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UserManual_ReportsTheMissingPdf()
        Dim main As frmMain = Start()
        Try
            ' With no manual PDF present, the handler shows only a "Help Error" dialog.
            Assert.Equal({"Help Error"}, WithDialogs(Sub() Click(main, "UserGuideToolStripMenuItem_Click")))
        Finally
            main.Dispose()
        End Try
    End Sub

End Class

