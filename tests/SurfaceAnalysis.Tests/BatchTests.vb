Imports SurfaceAnalysis
Imports VelmeRel.Algorithms

''' <summary>
''' The batch window's jobs, run through frmBatchProcessing's own handlers and the Batch* workers,
''' on a folder of phase files written by the program's own save code. The window is made as the
''' main window makes it (behind the licence check, which refuses).
''' </summary>
<Collection("Windows")>
Public Class BatchTests

    ''' <summary>A folder of three phase files: the sample, saved with fringe values 1, 2 and 3.</summary>
    Private Shared Function PhaseFolder() As String
        ' Each call makes a fresh folder under the redirected settings folder, named with a new
        ' GUID, so tests never share phase files or result files.
        Dim folder As String = IO.Path.Combine(SettingsFolder, "Batch " & Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(folder)
        Dim sample As String = IO.Path.Combine(folder, "sample.tmp")
        ' The sample phase is embedded in the program's assembly. It is copied out to a temporary
        ' file because the zenvetra_phase constructor takes a path, and both streams are closed
        ' before the loop reads the copy.
        Using s As IO.Stream = GetType(frmMain).Assembly.GetManifestResourceStream("SurfaceAnalysis.Sample.zenvetra_phase"), f As IO.Stream = IO.File.Create(sample)
            s.CopyTo(f)
        End Using
        ' The sample is loaded afresh for each n and only fringevalue is changed, so the three
        ' files differ in that value alone. The analysis tests rely on this: part2's Max is twice
        ' part1's, and part3 holds the largest.
        For n As Integer = 1 To 3
            Dim phase As New zenvetra_phase(sample)
            phase.phase.fringevalue = n
            phase.save(IO.Path.Combine(folder, "part" & n & ".zenvetra_phase"))
        Next
        ' The temporary copy is removed so that the folder holds only the three .zenvetra_phase
        ' files the count test expects as "Files: 3".
        IO.File.Delete(sample)
        Return folder
    End Function

    ''' <summary>The batch window inside a main window, as Tools › Batch Processing opens it.</summary>
    Private Shared Function Open(ByRef main As frmMain) As frmBatchProcessing
        ' The main window is built inside WithDialogs, so any modal dialog its constructor opens,
        ' such as the licence check, is closed unanswered instead of blocking the test.
        Dim m As frmMain = Nothing
        WithDialogs(Sub() m = New frmMain())
        ' A lambda cannot capture a ByRef parameter, so the window passes through local m. The
        ' caller gets it back so that its Finally block can dispose it.
        main = m
        main.Show()
        ' The main window's own handler is called by reflection, the same route as the menu item.
        ' DoEvents lets the new MDI child finish loading, and Last takes the most recently opened
        ' batch window.
        Run(main, "OpenBatchProcessingWindow")
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of frmBatchProcessing).Last
    End Function

    ''' <summary>Folder › Select on the current tab; the dialog, opened on the worker's last folder, is answered OK.</summary>
    Private Shared Sub SelectFolder(ByVal batch As frmBatchProcessing, ByVal worker As String, ByVal folder As String)
        ' Setting the worker's Source first makes the folder dialog open on that folder, so
        ' answering OK selects it without typing a path. The worker argument names the field, such
        ' as myBatch or myBatchMask, for the tab being driven.
        CallByName(Member(Of Object)(batch, worker), "Source", CallType.Let, folder)
        WithDialogs(Sub() Click(batch, "SelectFolderToolStripMenuItem_Click"), Sub(f) Press(f, "OK"))
    End Sub

    Private Shared Sub Press(ByVal dialog As Form, ByVal caption As String)
        ' Buttons are found at any depth, and the access-key ampersand is stripped so "&OK"
        ' matches "OK". Only the first match is pressed; if none matches, nothing happens and
        ' WithDialogs closes the dialog.
        For Each b As Button In AllControls(dialog).OfType(Of Button)()
            If b.Text.Replace("&", "") = caption Then b.PerformClick() : Return
        Next
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth-first flattening lists each control, then all of its descendants, so buttons
        ' nested in panels are reached too.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Action › Analyze on the folder; returns the captions of any message shown.</summary>
    Private Shared Function Analyze(ByVal batch As frmBatchProcessing, ByVal folder As String) As List(Of String)
        ' This always uses the myBatch worker. The returned captions come only from the Analyze
        ' click, not from the folder dialog answered just before it.
        SelectFolder(batch, "myBatch", folder)
        Return WithDialogs(Sub() Click(batch, "AnalyzeDataToolStripMenuItem_Click"))
    End Function

    Private Shared Function Table(ByVal batch As frmBatchProcessing) As ListView
        Return Member(Of ListView)(batch, "ListViewWithScrollEvent1")
    End Function

    ''' <summary>The table's cell of one file and gauge.</summary>
    Private Shared Function Cell(ByVal batch As frmBatchProcessing, ByVal file As String, ByVal gauge As String) As String
        ' The column is looked up by its key, which is taken to be the gauge name.
        ' FindItemWithText returns the first row whose text begins with the file name.
        Return Table(batch).FindItemWithText(file).SubItems(Table(batch).Columns(gauge).Index).Text
    End Function

    Private Shared Sub CheckGauge(ByVal batch As frmBatchProcessing, ByVal gauge As String)
        Dim list As CheckedListBox = Member(Of CheckedListBox)(batch, "chklstGauges")
        ' If the gauge is not listed, IndexOf returns -1 and SetItemChecked throws, so a renamed
        ' gauge fails the test here.
        list.SetItemChecked(list.Items.IndexOf(gauge), True)
    End Sub

    Private Shared Sub ShowTab(ByVal batch As frmBatchProcessing, ByVal tab As String)
        ' The selected tab decides which worker the shared Folder and Action menu items act on, as
        ' SelectFolder's summary describes.
        Member(Of TabControl)(batch, "TabControl1").SelectedTab = Member(Of TabPage)(batch, tab)
    End Sub

    <Fact>
    Public Sub SelectAndRefreshFolder_CountThePhaseFiles()
        Dim main As frmMain = Nothing
        ' The main window comes back through ByRef, so Finally can dispose it, together with its
        ' MDI batch child, even when an assertion fails.
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            SelectFolder(batch, "myBatch", folder)
            ' Selecting the folder updates both the file count and the Analyze item. After part3
            ' is deleted, the rescan handler brings the count down to 2.
            Assert.Equal("Files: 3", Member(Of ToolStripStatusLabel)(batch, "tsslFileCount").Text)
            Assert.True(Member(Of ToolStripMenuItem)(batch, "AnalyzeDataToolStripMenuItem").Enabled)
            IO.File.Delete(IO.Path.Combine(folder, "part3.zenvetra_phase"))
            Click(batch, "ScanSourceFolderToolStripMenuItem_Click")
            Assert.Equal("Files: 2", Member(Of ToolStripStatusLabel)(batch, "tsslFileCount").Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Analyze_FillsTheTableTheExtremaAndTheReport()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            ' Max is checked before analysing so that the table has a Max column for Cell to read.
            CheckGauge(batch, "Max")
            Member(Of ComboBox)(batch, "cmbRotation").SelectedItem = "LSF Low0"
            Member(Of CheckBox)(batch, "chkSmoothDisplacement").Checked = True
            ' An empty caption list means that the analysis opened no message box or other modal
            ' dialog.
            Assert.Empty(Analyze(batch, folder))
            Assert.Equal(3, Table(batch).Items.Count)
            Dim max1 As Single = Single.Parse(Cell(batch, "part1.zenvetra_phase", "Max"))
            Assert.True(max1 > 0)
            ' part2 was saved with fringevalue 2 against part1's 1, so its Max should be exactly
            ' twice part1's. Precision 0 rounds both values to whole numbers before they are
            ' compared.
            Assert.Equal(2 * max1, Single.Parse(Cell(batch, "part2.zenvetra_phase", "Max")), 0)
            Assert.True(Member(Of Boolean)(batch, "mAnalyzed"))
            Dim extrema As List(Of TextBox) = Member(Of List(Of TextBox))(batch, "ExtremaValue")
            ' ExtremaValue holds one text box per table column, indexed like the columns. The Max
            ' box shows the smallest and largest Max joined by " / ", which here are part1's and
            ' part3's values.
            Assert.Equal(Cell(batch, "part1.zenvetra_phase", "Max") & " / " & Cell(batch, "part3.zenvetra_phase", "Max"), extrema(Table(batch).Columns("Max").Index).Text)
            ' The analysis also writes "Batch Results.txt" into the source folder. The report
            ' holds the chosen rotation and a tab-separated line per file.
            Dim report As String = IO.File.ReadAllText(IO.Path.Combine(folder, "Batch Results.txt"))
            Assert.Contains("Rotation: LSF Low0", report)
            Assert.Contains("part3.zenvetra_phase" & vbTab, report)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOnARow_ReanalysesRelativeToThatFile()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            CheckGauge(batch, "Max")
            Analyze(batch, PhaseFolder())
            Dim row As Rectangle = Table(batch).FindItemWithText("part2.zenvetra_phase").Bounds
            ' A left-button event with a click count of 2, placed a few pixels inside part2's row,
            ' stands for a double-click. It is passed straight to the handler.
            Dim args As New MouseEventArgs(MouseButtons.Left, 2, row.X + 5, row.Y + 2, 0)
            ' The handler asks for confirmation, and Yes reanalyses the files relative to part2.
            ' part2's own Max then comes out as zero to 3 places, part3's stays nonzero, and the
            ' row count is unchanged.
            WithDialogs(Sub() Run(batch, "ListViewWithScrollEvent1_MouseDown", Table(batch), args), Sub(f) Press(f, "Yes"))
            Assert.Equal(3, Table(batch).Items.Count)
            Assert.Equal(0, Single.Parse(Cell(batch, "part2.zenvetra_phase", "Max")), 3)
            Assert.NotEqual(0, Single.Parse(Cell(batch, "part3.zenvetra_phase", "Max")), 3)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ColumnClicks_SortTheTableUpThenDown()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            CheckGauge(batch, "Max")
            Analyze(batch, PhaseFolder())
            Dim index As Integer = Table(batch).Columns("Max").Index
            ' After two clicks on the same column the heading carries the "< " mark, and part3,
            ' the file with the largest Max, comes first.
            Run(batch, "ListViewWithScrollEvent1_ColumnClick", Table(batch), New ColumnClickEventArgs(index))
            Run(batch, "ListViewWithScrollEvent1_ColumnClick", Table(batch), New ColumnClickEventArgs(index))
            Assert.Equal("< Max", Table(batch).Columns(index).Text)
            Assert.Equal("part3.zenvetra_phase", Table(batch).Items(0).Text)
            ' The second row's background is expected to be LightBlue after sorting.
            Assert.Equal(Color.LightBlue, Table(batch).Items(1).BackColor)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveTable_WritesTheHeadingsAndRowsAsShown()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            CheckGauge(batch, "Max")
            Analyze(batch, folder)
            Dim file As String = IO.Path.Combine(folder, "table.txt")
            ' The save handler opens a file dialog. TypeFileName puts the full path into its name
            ' box and presses its accept button.
            WithDialogs(Sub() Click(batch, "SaveTableAsToolStripMenuItem_Click"), Sub(f) TypeFileName(f, file))
            Dim lines() As String = IO.File.ReadAllLines(file)
            ' Lines may come before the heading, so it is found as the first line starting with
            ' "Filename" and a tab. Single then requires exactly one row for part1.
            Dim heading As String = lines.First(Function(l) l.StartsWith("Filename" & vbTab))
            Assert.Contains(vbTab & "Max", heading)
            Dim row As String = lines.Single(Function(l) l.StartsWith("part1.zenvetra_phase" & vbTab))
            ' The row's last field must be the same text the table shows, so the saved value must
            ' be formatted like the cell.
            Assert.EndsWith(vbTab & Cell(batch, "part1.zenvetra_phase", "Max"), row)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GenerateOutput_WritesTheGraphsAndShowsTheResults()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            Analyze(batch, folder)
            ' The Action menu's DropDownOpening handler is run first, and Generate Output must be
            ' enabled after it.
            Run(batch, "ActionToolStripMenuItem_DropDownOpening", batch, EventArgs.Empty)
            Assert.True(Member(Of ToolStripMenuItem)(batch, "GenerateOutputToolStripMenuItem").Enabled)
            Dim results As frmBatchResults = Nothing
            ' frmBatchResults is caught in the answer callback when it is shown modally. Other
            ' dialogs are passed over and closed.
            WithDialogs(Sub() Click(batch, "GenerateOutputToolStripMenuItem_Click"),
                        Sub(f) If TypeOf f Is frmBatchResults Then results = CType(f, frmBatchResults))
            Assert.NotNull(results)
            ' One results tab is expected for each of the three phase files.
            Assert.Equal(3, Member(Of TabControl)(results, "TabControl1").TabPages.Count)
            ' The 3D graph is written beside the source as its name without the extension plus
            ' "_3D.png".
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "part1_3D.png")))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GenerateOutput_SavesSurfaceDataOnlyWithAFixedScale()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            Analyze(batch, folder)
            ' Each TabPage of TabControl2 holds a frmBatchOutput as its first control. Only
            ' Surface outputs are switched to DataOnly with a fixed Z scale.
            For Each page As TabPage In Member(Of TabControl)(batch, "TabControl2").TabPages
                Dim setup As frmBatchOutput = CType(page.Controls(0), frmBatchOutput)
                If setup.OutputType = Output.OutputTypeValue.Surface Then
                    Member(Of ComboBox)(setup, "cmbSaveAction").SelectedItem = "DataOnly"
                    Member(Of CheckBox)(setup, "chkFixedZScale").Checked = True
                End If
            Next
            WithDialogs(Sub() Click(batch, "GenerateOutputToolStripMenuItem_Click"))
            ' With DataOnly, the surface output is written as a "_3D.dat" file beside the source,
            ' checked here for part3.
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "part3_3D.dat")))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpenPhaseFromTheTable_OpensItInAnImageWindow()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Analyze(batch, PhaseFolder())
            ' Selecting part2's row decides which file the Open Phase Image handler loads. Single
            ' then demands exactly one image window.
            Table(batch).FindItemWithText("part2.zenvetra_phase").Selected = True
            WithDialogs(Sub() Click(batch, "OpenPhaseImageToolStripMenuItem_Click"))
            Dim image As frmImage = main.MdiChildren.OfType(Of frmImage).Single
            ' The file name is compared by its ending only, so the folder part does not matter.
            Assert.EndsWith("part2.zenvetra_phase", Member(Of zenvetra_phase)(image, "mZenvetraPhase").filename)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BatchMask_WritesTaggedFilesWithTheMaskApplied()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            Dim maskFile As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".bmp")
            ' The mask is an 80 × 60 white bitmap whose left 10 columns are black, matching the 80
            ' × 60 sample (the rotate test expects 60 × 80 after a turn). With the left 10 columns
            ' masked, 70 × 60 = 4200 points stay unmasked.
            Using mask As New Bitmap(80, 60), g As Graphics = Graphics.FromImage(mask)
                g.Clear(Color.White)
                g.FillRectangle(Brushes.Black, 0, 0, 10, 60)
                mask.Save(maskFile, Imaging.ImageFormat.Bmp)
            End Using
            ShowTab(batch, "tabpageMask2")
            SelectFolder(batch, "myBatchMask", folder)
            Member(Of TextBox)(batch, "txtMaskToApply").Text = maskFile
            ' With tagging on, the masked file is written beside the source with " (Masked)" added
            ' to its name.
            Member(Of CheckBox)(batch, "chkMaskTagTheFiles").Checked = True
            ' A caller holding the tool as its base type hears it finish too.
            Dim unprocessed As List(Of BatchModify.UnprocessedFile) = Nothing
            ' The handler is added through the field typed as BatchModify and receives the list of
            ' unprocessed files. A non-null, empty list means every file was handled.
            AddHandler Member(Of BatchModify)(batch, "myBatchMask").Completed, Sub(u) unprocessed = u
            Assert.Empty(WithDialogs(Sub() Click(batch, "MaskToolStripMenuItem_Click")))
            Dim masked As New zenvetra_phase(IO.Path.Combine(folder, "part1 (Masked).zenvetra_phase"))
            ' The count of unmasked points in part1's masked phase must equal the 4200 points
            ' under the white part of the mask.
            Assert.Equal(70 * 60, New Displacement(masked.phase).count_unmasked)
            Assert.NotNull(unprocessed)
            Assert.Empty(unprocessed)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BatchMask_WithNoMaskAndTheBrowserCancelled_DoesNotRun()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            ShowTab(batch, "tabpageMask2")
            SelectFolder(batch, "myBatchMask", PhaseFolder())
            Member(Of CheckBox)(batch, "chkMaskTagTheFiles").Checked = True
            ' No mask path is set, so the handler shows an error and then a "Select Mask" browser.
            ' Cancel on the browser stops the run, so exactly these two captions are seen, in this
            ' order.
            Dim captions As List(Of String) = WithDialogs(Sub() Click(batch, "MaskToolStripMenuItem_Click"), Sub(f) Press(f, "Cancel"))
            Assert.Equal({"Batch Mask Error", "Select Mask"}, captions)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BatchRotate_WritesTurnedFilesInTheRotatedSubfolder()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            ShowTab(batch, "tabpageRotate")
            SelectFolder(batch, "myBatchRotate", folder)
            ' A 90-degree turn makes the 80 × 60 sample 60 × 80. The output goes to a "Rotated"
            ' folder under the source and keeps the original names.
            Member(Of NumericUpDown)(batch, "nudAngle").Value = 90
            Member(Of CheckBox)(batch, "chkSaveInRotatedSubfolder").Checked = True
            Assert.Empty(WithDialogs(Sub() Click(batch, "RotateToolStripMenuItem_Click")))
            Dim turned As New zenvetra_phase(IO.Path.Combine(folder, "Rotated", "part3.zenvetra_phase"))
            Assert.Equal(New Size(60, 80), turned.phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BatchCrop_WritesOneFilePerPartitionRegion()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Try
            Dim folder As String = PhaseFolder()
            Dim partition As New VelmeRel.Partitioning.Partition
            ' Both regions lie inside the 80 × 60 sample. Each output is sized to its region's
            ' rectangle, even for the elliptical "Top".
            partition.Add(New VelmeRel.Partitioning.RegionOfInterest("Left", New Rectangle(0, 0, 40, 60), VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular))
            partition.Add(New VelmeRel.Partitioning.RegionOfInterest("Top", New Rectangle(0, 0, 80, 30), VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Elliptical))
            Dim partitionFile As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".zenvetra_partition")
            partition.Save(partitionFile)
            ShowTab(batch, "tabpageCrop")
            SelectFolder(batch, "myBatchCrop", folder)
            Member(Of TextBox)(batch, "txtPartitionToApply").Text = partitionFile
            Assert.Empty(WithDialogs(Sub() Click(batch, "CropToolStripMenuItem_Click")))
            ' Each output is named after the source, plus "_" and the region name.
            Assert.Equal(New Size(40, 60), New zenvetra_phase(IO.Path.Combine(folder, "part2_Left.zenvetra_phase")).phase.size)
            Assert.Equal(New Size(80, 30), New zenvetra_phase(IO.Path.Combine(folder, "part2_Top.zenvetra_phase")).phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveLoadSettingsAndSetFromPreferences_FillTheOptions()
        Dim main As frmMain = Nothing
        Dim batch As frmBatchProcessing = Open(main)
        Dim rotation As ComboBox = Member(Of ComboBox)(batch, "cmbRotation")
        Dim smooth As CheckBox = Member(Of CheckBox)(batch, "chkSmoothPhase")
        Dim zUnits As ComboBox = Member(Of ComboBox)(batch, "cmbZUnits")
        ' The preferred rotation is saved and restored in Finally because
        ' UserConfiguration.Singleton is shared by other tests.
        Dim preferred = UserConfiguration.Singleton.Rotation
        Try
            rotation.SelectedItem = "FourPoint"
            smooth.Checked = True
            zUnits.SelectedItem = VelmeRel.Utility.units.length.micron.ToString
            ' The options are saved and then changed, so Load Settings must restore them rather
            ' than leave the changed values.
            Click(batch, "SaveSettingsToolStripMenuItem_Click")
            rotation.SelectedItem = "None"
            smooth.Checked = False
            zUnits.SelectedItem = VelmeRel.Utility.units.length.mil.ToString
            ' The singleton is reloaded from its file so that Load Settings reads what reached
            ' disk.
            UserConfiguration.Singleton.Load(Globals.Singleton.UserConfigurationFilename)
            Click(batch, "LoadSettingsToolStripMenuItem_Click")
            Assert.Equal("FourPoint", rotation.SelectedItem)
            Assert.True(smooth.Checked)
            Assert.Equal(VelmeRel.Utility.units.length.micron.ToString, zUnits.SelectedItem)
            ' Set From Preferences copies the preferred rotation into the combo box, where
            ' LSF_High0 is shown as "LSF High0".
            UserConfiguration.Singleton.Rotation = VelmeRel.Utility.Misc.AvailableRotation.LSF_High0
            Click(batch, "SetFromPreferencesToolStripMenuItem_Click")
            Assert.Equal("LSF High0", rotation.SelectedItem)
        Finally
            UserConfiguration.Singleton.Rotation = preferred
            main.Dispose()
        End Try
    End Sub

End Class
