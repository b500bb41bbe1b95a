' Runs the main MDI window of the surface analysis program: it opens phase and displacement files
' from the Open dialog, drag and drop or the recent-files list, and turns each displacement into
' surface and chord graph windows according to the enabled outputs in the UserConfiguration
' singleton. Surface windows come from GenerateSurfaceGraph and chord windows from the
' GenerateChordGraph overloads. Their context menus call back here to smooth, fit, plot chords,
' subtract a sibling surface or mark a reference surface. A derived surface inherits its source
' window's appearance through a temporary zenvetra_3dConfig file, deleted once the new window is
' built. Settings are shared through the UserConfiguration singleton, and a file format saved in
' one graph window is pushed to every sibling of the same kind. Closing, from the Window menu or
' on WM_CLOSE, goes through CloseAllChildren, which offers to save modified phase windows and, on
' exit, deletes temp files and ends the process.
Imports VelmeRel.Algorithms       'Used to access Matrix Float and ByteType classes
Imports VelmeRel.Graphing
Imports VelmeRel.Graphing.Util
Imports VelmeRel.Utility
Imports VelmeRel.dotAnnotateExtensions


''' <summary>
''' MDI container that owns every image, surface and chord window; most handlers read and write the
''' UserConfiguration singleton, so a setting changed in one window affects windows created
''' afterwards.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Declared WithEvents so myRecentFiles_FileSelected receives clicks on the recent-file menu
    ''' entries; its list is exported into UserConfiguration.RecentFile whenever OpenFile runs.
    ''' </summary>
    Private WithEvents myRecentFiles As RecentFiles
    Private PreviousReference As frmImage       'Keeps track of which frmImage window had the reference checked so previous dropdowns can be unchecked
    ''' <summary>
    ''' Order matters: LaunchFileOpenDialog indexes this list with the dialog's 1-based FilterIndex
    ''' minus one, so the filter string must be built from it in the same order.
    ''' </summary>
    Dim SupportedFileType As List(Of VelmeRel.Utility.FileType)
    ''' <summary>
    ''' Initial FilterIndex of the Open dialog; the constructor sets it to 1, which selects the
    ''' first entry of SupportedFileType.
    ''' </summary>
    Dim mFileFilterIndex As Integer


#Region "Display 3D data"
    ''' <summary>
    ''' Held across calls so OpenShapeSelectorWindow configures and positions the shape selector
    ''' only the first time and just shows it afterwards.
    ''' </summary>
    Private WithEvents myShapeSelector As VelmeRel.AtalasoftSupport.IfrmShapeSelector
#End Region

#Region "Close All"
    Dim PreviousActiveChild As Form
    Public Shared mSaveChangesOnCloseAll As VelmeRel.Controls.YesNoToAllDialog.ResultValue
    Public Shared mFirstAlteredNonFileWindowToClose As Boolean
    Public Shared mFirstAlteredFileWindowToClose As Boolean
#End Region

    Private FalseClose As Boolean

    ''' <summary>
    ''' Prepares the results folder, loads the user configuration (recreating the file when it is
    ''' missing or corrupted), seeds a sample phase file, restores the recent-files menu and
    ''' registers the two supported file types.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Must exist before the configuration is loaded, because the recent-file list read from
        ' that configuration is imported into it further down.
        myRecentFiles = New RecentFiles(FileToolStripMenuItem, ExitToolStripMenuItem, False)

        ' The results folder sits under the user's Documents folder and is created on first run;
        ' CreateDirectory also builds any missing parent folders.
        Dim ResultsPath As String = _
            Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velmerel\Surface Analysis\Results"
        If Not IO.Directory.Exists(ResultsPath) Then
            IO.Directory.CreateDirectory(ResultsPath)
        End If

        ' Only the two exceptions below are handled; any other failure while loading propagates
        ' out of the constructor.
        Try
            UserConfiguration.Singleton().Load(Globals.Singleton().UserConfigurationFilename)
        Catch ex As IO.FileNotFoundException
            MessageBox.Show( _
                "The Surface Analysis user configuration file is missing." & vbCr & _
                "A new file with default settings has been created.", _
              "", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation)
            ' Writes whatever the singleton currently holds to the expected path, so the next
            ' start finds a readable file instead of failing again.
            CreateNewUserConfigurationFile(Globals.Singleton().UserConfigurationFilename)
        Catch ex As UserConfiguration.UserConfigurationXMLCorruptedException
            MessageBox.Show( _
                "The Surface Analysis user configuration file is corrupted." & vbCr & _
                "A new file with default settings has been created.", _
              "", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation)
            CreateNewUserConfigurationFile(Globals.Singleton().UserConfigurationFilename)
        End Try

        ' The sample is copied only when absent, so an existing Sample.zenvetra_phase in the results
        ' folder is never overwritten.
        If Not IO.File.Exists(ResultsPath & "\Sample.zenvetra_phase") Then
            'Copy the sample zenvetra_phase file from the resource so it is saved in the 
            '    results folder
            Dim s As String() = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceNames()
            Dim i As Integer
            ' Scans the embedded resource names case-insensitively and copies only the first one
            ' ending in sample.zenvetra_phase; Exit For stops after that copy.
            For i = 0 To s.Length - 1
                If s(i).ToLower.EndsWith("sample.zenvetra_phase") Then
                    VelmeRel.Utility.Misc.SaveEmbeddedResourceToFile( _
                        System.Reflection.Assembly.GetExecutingAssembly, _
                        s(i), _
                        ResultsPath & "\Sample.zenvetra_phase")
                    Exit For
                End If
            Next
        End If

        ' An empty recent-file list is skipped, leaving the menu untouched.
        If UserConfiguration.Singleton.RecentFile.Count > 0 Then
            myRecentFiles.Import(UserConfiguration.Singleton.RecentFile, False)
        End If

        mFileFilterIndex = 1
        ' Type 1 is phase and type 2 is displacement, matching filter indexes 1 and 2 in the Open
        ' dialog.
        SupportedFileType = New List(Of VelmeRel.Utility.FileType)
        SupportedFileType.Add(New VelmeRel.Utility.FileType("zenvetra_phase", "Velmerel Phase"))
        SupportedFileType.Add(New VelmeRel.Utility.FileType("zenvetra_disp", "Velmerel Displacement"))


    End Sub

    ''' <summary>
    ''' Delegates to LaunchFileOpenDialog, which checks extensions against the chosen filter before
    ''' calling OpenFile.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        LaunchFileOpenDialog()
    End Sub

    Private Sub CloseAllWindowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllWindowsToolStripMenuItem.Click
        ' False means the program is not exiting, so the save dialog shows Cancel and the process
        ' keeps running.
        CloseAllChildren(False)
    End Sub

    ''' <summary>
    ''' Rebuilds the window list of the Window menu each time it opens, so it always matches the
    ''' current MDI children.
    ''' </summary>
    Private Sub WindowToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowToolStripMenuItem.DropDownOpening
        Dim I As Integer
        Dim mdiWindowItem As ToolStripMenuItem
        Dim mdiChild As Form

        ' The Close All item and both separators are shown only when at least one child window is
        ' open.
        If MdiChildren.Length > 0 Then
            'Show Window menu items
            CloseAllWindowsToolStripMenuItem.Visible = True
            tssCloseAllWindowsSeparator.Visible = True
            tssMDIChildWindowListSeparator.Visible = True
        Else
            'Don't show Window menu items
            CloseAllWindowsToolStripMenuItem.Visible = False
            tssCloseAllWindowsSeparator.Visible = False
            tssMDIChildWindowListSeparator.Visible = False
        End If

        'Remove the last toolstripmenuitem object until there are as many toolstripmenuitem objects 
        ' as Forms that are tool windows
        I = WindowToolStripMenuItem.DropDownItems.Count - 1
        ' Removes items from the end until the last remaining item is the list separator. Example:
        ' with the separator at index 5 and 8 items, indexes 7 and 6 are removed, leaving 6 items.
        While WindowToolStripMenuItem.DropDownItems.Count <> WindowToolStripMenuItem.DropDownItems.IndexOf( _
                tssMDIChildWindowListSeparator) + 1
            WindowToolStripMenuItem.DropDownItems.RemoveAt(I)
            I -= 1
        End While

        If MdiChildren.Length = 0 Then Exit Sub

        ' Tool windows (FixedToolWindow border, such as the shape selector) are left out of the
        ' list; the accelerator number is I + 1, the child's position among all MDI children.
        For I = 0 To MdiChildren.Length - 1
            mdiChild = MdiChildren(I)
            If mdiChild.FormBorderStyle <> Windows.Forms.FormBorderStyle.FixedToolWindow Then
                'Add the toolstripmenuitem object
                mdiWindowItem = New ToolStripMenuItem( _
                    "&" & (I + 1).ToString & " " & mdiChild.Text, _
                    mdiChild.Icon.ToBitmap, _
                    New EventHandler(AddressOf MDIchildWindowItem_Click))
                ' Tag holds the form itself, so MDIchildWindowItem_Click can activate it without
                ' searching.
                mdiWindowItem.Tag = mdiChild
                WindowToolStripMenuItem.DropDownItems.Add(mdiWindowItem)

                'Highlight active window
                If mdiChild Is Me.ActiveMdiChild Then
                    mdiWindowItem.Font = New Font(mdiWindowItem.Font, FontStyle.Bold)
                End If
            End If
        Next I
    End Sub
    ''' <summary>
    ''' Handles clicks on the entries added by WindowToolStripMenuItem_DropDownOpening, activating
    ''' the form stored in the item's Tag.
    ''' </summary>
    Private Sub MDIchildWindowItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdiWindowItem As ToolStripMenuItem
        Dim mdiChild As Form
        mdiWindowItem = sender
        mdiChild = mdiWindowItem.Tag
        mdiChild.Activate()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ' LaunchOptionsDialog pushes changed rotation and grating compensation to open phase
        ' windows when the dialog returns OK.
        LaunchOptionsDialog()
    End Sub

    Private Sub BatchProcessingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchProcessingToolStripMenuItem.Click
        OpenBatchProcessingWindow()
    End Sub

    Private Sub ShapeSelectorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShapeSelectorToolStripMenuItem.Click
        OpenShapeSelectorWindow()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        ' RearrangeWindows also resizes each surface graph to its new client area after the
        ' layout.
        RearrangeWindows(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        RearrangeWindows(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        RearrangeWindows(MdiLayout.TileVertical)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        OpenAboutWindow()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the main form raises WM_CLOSE, which WndProc intercepts to confirm the exit and
        ' run CloseAllChildren(True).
        Me.Close()
    End Sub

#Region "Load Configuration, UserConfiguration"
    ''' <summary>
    ''' Creates the configuration's folder if needed before saving, since Save alone would fail on a
    ''' missing directory.
    ''' </summary>
    Private Sub CreateNewUserConfigurationFile( _
        ByVal Filename As String)
        'Ensure user configuration folder exists
        If Not IO.Directory.Exists(IO.Path.GetDirectoryName(Filename)) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Filename))
        End If

        UserConfiguration.Singleton.Save(Filename)
    End Sub

#End Region

#Region "Open File or zenvetra_obj"
    ''' <summary>
    ''' Shows an already loaded phase object in a new image window; FileSaved is wired so saving it
    ''' adds the file to the recent list.
    ''' </summary>
    Public Sub Open(ByVal zenvetraPhase As zenvetra_phase, ByVal Name As String)
        Dim Image As frmImage = New frmImage(zenvetraPhase, Name)
        AddHandler Image.FileSaved, AddressOf FileSavedHandler
        Image.MdiParent = Me
        Image.Show()
    End Sub
    ''' <summary>
    ''' Shows a displacement as graph windows, one per enabled output in UserConfiguration.Output;
    ''' nothing is shown when the list is empty or nothing in it is enabled.
    ''' </summary>
    Public Sub Open(ByVal zenvetraDisplacement As zenvetra_disp, ByVal Name As String)

        ' The configured displacement unit overrides whatever unit the data carried; when that
        ' unit is none, the user is asked for the physical size so a lateral resolution can be
        ' set.
        zenvetraDisplacement.disp.unit = CType(UserConfiguration.Singleton.DisplacementUnit, units.unit)
        If zenvetraDisplacement.disp.unit.is_none Then
            Dim Size As New SizeF(1, 1)

            ' The dialog is seeded with a 1 by 1 size in the configured lateral unit; lres is set
            ' only if the user presses OK, otherwise the data keeps its current resolution.
            Dim SizeArgument As New VelmeRel.Utility.SizeF_w_length(Size, UserConfiguration.Singleton.LateralUnit)
            Dim frmBox As IPhysicalSize = New frmPhysicalSize(zenvetraDisplacement.disp.size, SizeArgument, UserConfiguration.Singleton.LateralUnit)
            If frmBox.ShowDialog(FormStartPosition.CenterScreen) = DialogResult.OK Then
                zenvetraDisplacement.disp.lres = frmBox.LateralResolution
            End If
        End If

        ' Each output object's runtime type name chooses the graph kind: a SurfaceOutput yields a
        ' surface window and a ChordOutput yields a chord window.
        If UserConfiguration.Singleton.Output.Count > 0 Then
            Dim PredefinedChord As ChordOutput.PredefinedChordValue
            Dim ResultString As String
            Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
            Dim Caption As String = Name
            ' Infinities mean no fixed limit; GenerateSurfaceGraph applies a custom Z range only
            ' for finite values, taken from the configuration when FixedSurfaceZScale is set.
            Dim Zmax As Single = Single.PositiveInfinity
            Dim Zmin As Single = Single.NegativeInfinity
            If UserConfiguration.Singleton.FixedSurfaceZScale Then
                Zmax = UserConfiguration.Singleton.FixedSurfaceZmaximum
                Zmin = UserConfiguration.Singleton.FixedSurfaceZminimum
            End If
            ' Walks the outputs from last to first, so the window for the first enabled output is
            ' created, and shown, last.
            For I As Integer = UserConfiguration.Singleton.Output.Count - 1 To 0 Step -1
                If UserConfiguration.Singleton.Output(I).Enabled Then
                    Select Case UserConfiguration.Singleton.Output(I).GetType.Name.ToLower
                        Case "surfaceoutput"
                            ' Gauges are computed once, by the first surface output that needs
                            ' them, and the same footer string is reused for every later surface
                            ' output; with no gauges configured, ResultString stays Nothing.
                            If UserConfiguration.Singleton.Gauge.Count > 0 _
                             And GaugeResult Is Nothing Then
                                GaugeResult = Utility.CalculateSurfaceGauges(zenvetraDisplacement.disp, UserConfiguration.Singleton.Gauge)
                                ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
                            End If
                            ' An output whose name contains "contour" in any case becomes a
                            ' contour graph with no view passed; every other surface output is a
                            ' wireframe graph using the stored 3D view.
                            If UserConfiguration.Singleton.Output(I).Name.ToLower.Contains("contour") Then
                                GenerateSurfaceGraph(zenvetraDisplacement, _
                                        Caption, _
                                        True, _
                                        UserConfiguration.Singleton.Output(I).ConfigurationFile, _
                                        ResultString, _
                                        True, _
                                        UserConfiguration.Singleton.Output(I).Name, _
                                        UserConfiguration.Singleton.Output(I).GraphImageFilenameSuffix, _
                                        UserConfiguration.Singleton.DisplacementUnit, _
                                        Zmax, _
                                        Zmin, _
                                        Nothing)
                            Else
                                GenerateSurfaceGraph(zenvetraDisplacement, _
                                        Caption, _
                                        False, _
                                        UserConfiguration.Singleton.Output(I).ConfigurationFile, _
                                        ResultString, _
                                        True, _
                                        UserConfiguration.Singleton.Output(I).Name, _
                                        UserConfiguration.Singleton.Output(I).GraphImageFilenameSuffix, _
                                        UserConfiguration.Singleton.DisplacementUnit, _
                                        Zmax, _
                                        Zmin, _
                                        UserConfiguration.Singleton._3DView)
                            End If
                        Case "chordoutput"
                            Try
                                ' The output name gets a leading underscore to match the enum's
                                ' member names, e.g. an output named "Diagonals" parses as
                                ' _Diagonals.
                                PredefinedChord = [Enum].Parse( _
                                        GetType(ChordOutput.PredefinedChordValue), _
                                        "_" & UserConfiguration.Singleton.Output(I).Name)
                            Catch ex As Exception
                            End Try
                            ' The chord graph works on the displacement matrix, not the
                            ' zenvetra_disp wrapper, and always shows lateral axes in pixels here.
                            GenerateChordGraph(zenvetraDisplacement.disp, _
                                    Caption, _
                                    PredefinedChord, _
                                    UserConfiguration.Singleton.Output(I).ConfigurationFile, _
                                    True)
                    End Select
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Opens a file by extension and then records it at the top of the recent-files list, saving
    ''' the configuration so the list survives a restart.
    ''' </summary>
    Public Sub OpenFile(ByVal Filename As String)

        Dim CurrentFormName As String
        ' Repaints the main window first so the dialogs and windows created below appear over an
        ' up-to-date frame.
        Me.Refresh()
        CurrentFormName = IO.Path.GetFileNameWithoutExtension(Filename)
        ' Only .zenvetra_phase and .zenvetra_disp are handled. Any other name falls through both branches
        ' and is still added to the recent files.
        If Filename.ToLower.EndsWith(".zenvetra_phase") Then

            Dim Image As frmImage
            Dim SiblingPhase As Collections.Generic.List(Of frmImage)
            ' An already open phase file is detected by comparing the full path case-insensitively
            ' with every open image window.
            SiblingPhase = PhaseSibling()
            For Each Image In SiblingPhase
                If Image.FileName.ToLower = Filename.ToLower Then
                    Dim dialog As New VelmeRel.Controls.FileAlreadyOpenedDialog()
                    ' Raises the main window and then the dialog so the prompt appears above other
                    ' windows; DoEvents lets the z-order change take effect before the modal
                    ' dialog starts.
                    Me.TopMost = True
                    Application.DoEvents()
                    DirectCast(dialog, Form).TopMost = True
                    Select Case dialog.ShowDialog(Filename, VelmeRel.Controls.FileAlreadyOpenedDialog.DefaultActionValue.IncrementVersion)
                        Case VelmeRel.Controls.FileAlreadyOpenedDialog.ResultValue.Close
                            ' Closes the existing window discarding its edits; Exit For then leads
                            ' to the normal open below, so the file is loaded fresh.
                            Image.CloseAndIgnoreChanges()
                        Case VelmeRel.Controls.FileAlreadyOpenedDialog.ResultValue.IncrementVersion
                            'Open a new phase item
                            Dim ZenvetraPhase As New zenvetra_phase(Filename)
                            ' Clearing the filename makes the loaded copy unsaved, so saving it
                            ' goes to a new file instead of overwriting the original; its caption
                            ' gets the next free " (n)" suffix.
                            ZenvetraPhase.clear_filename()
                            Dim NewImage As frmImage = New frmImage(ZenvetraPhase, UniquePhaseWindowName(IO.Path.GetFileNameWithoutExtension(Filename)))
                            AddHandler NewImage.FileSaved, AddressOf FileSavedHandler
                            NewImage.MdiParent = Me
                            NewImage.Show()
                            ' This Return, like those for GoToAlreadyOpened and Cancel, skips the
                            ' recent-files update at the end of the method.
                            Return
                        Case VelmeRel.Controls.FileAlreadyOpenedDialog.ResultValue.GoToAlreadyOpened
                            Image.BringToFront()
                            Return
                        Case Is = VelmeRel.Controls.FileAlreadyOpenedDialog.ResultValue.Cancel
                            Return
                    End Select
                    Exit For
                End If
            Next

            ' Reached when the file is not open yet, or after the Close choice shut the old
            ' window.
            Dim ImageFrame As frmImage = New frmImage(Filename)
            AddHandler ImageFrame.FileSaved, AddressOf FileSavedHandler
            ImageFrame.MdiParent = Me
            ImageFrame.Show()
        ElseIf Filename.ToLower.EndsWith(".zenvetra_disp") Then
            ' Displacement files skip the already-open check: each open builds a fresh set of
            ' graph windows.
            Dim zenvetraDisp As zenvetra_disp = New zenvetra_disp(Filename)
            Open(zenvetraDisp, IO.Path.GetFileNameWithoutExtension(Filename))
        End If

        ' Runs for any extension that reached this point, including names handled by neither
        ' branch above.
        myRecentFiles.AddMostRecent(Filename)

        UserConfiguration.Singleton.RecentFile = myRecentFiles.Export()
        UserConfiguration.Singleton.Save(Globals.Singleton.UserConfigurationFilename)
    End Sub
    ''' <summary>
    ''' Finds the MDI container among the application's open forms and returns its children whose
    ''' exact type is frmZedGraph2DDisplay; the list is empty when no container is found.
    ''' </summary>
    Private Shared Function ChordGraphSibling() As Collections.Generic.List(Of frmZedGraph2DDisplay)
        Dim mdiContainer As frmMain
        ' Being Shared, the method cannot use Me, so it takes the first open form flagged as an
        ' MDI container.
        For Each frm As Form In System.Windows.Forms.Application.OpenForms
            If frm.IsMdiContainer Then
                mdiContainer = frm
                Exit For
            End If
        Next

        Dim SiblingChord As frmZedGraph2DDisplay
        Dim SiblingChords As New Collections.Generic.List(Of frmZedGraph2DDisplay)
        If Not mdiContainer Is Nothing Then
            Dim ALoopVariable As System.Windows.Forms.Form
            For Each ALoopVariable In mdiContainer.MdiChildren
                ' GetType Is compares exact types, so a form derived from frmZedGraph2DDisplay
                ' would not be included.
                If ALoopVariable.GetType Is GetType(frmZedGraph2DDisplay) Then
                    SiblingChord = ALoopVariable
                    SiblingChords.Add(SiblingChord)
                End If
            Next
        End If
        Return SiblingChords

    End Function
    ''' <summary>
    ''' Same search as ChordGraphSibling, returning the children whose exact type is
    ''' frmVTK3DDisplay.
    ''' </summary>
    Private Shared Function SurfaceGraphSibling() As Collections.Generic.List(Of frmVTK3DDisplay)
        Dim mdiContainer As frmMain
        For Each frm As Form In System.Windows.Forms.Application.OpenForms
            If frm.IsMdiContainer Then
                mdiContainer = frm
                Exit For
            End If
        Next

        Dim SiblingSurface As frmVTK3DDisplay
        Dim SiblingSurfaces As New Collections.Generic.List(Of frmVTK3DDisplay)
        If Not mdiContainer Is Nothing Then
            Dim ALoopVariable As System.Windows.Forms.Form
            For Each ALoopVariable In mdiContainer.MdiChildren
                If ALoopVariable.GetType Is GetType(frmVTK3DDisplay) Then
                    SiblingSurface = ALoopVariable
                    SiblingSurfaces.Add(SiblingSurface)
                End If
            Next
        End If
        Return SiblingSurfaces
    End Function
    ''' <summary>
    ''' Same search as ChordGraphSibling, returning the open image windows; OpenFile and
    ''' UniquePhaseWindowName rely on it.
    ''' </summary>
    Private Shared Function PhaseSibling() As Collections.Generic.List(Of frmImage)
        Dim mdiContainer As frmMain
        For Each frm As Form In System.Windows.Forms.Application.OpenForms
            If frm.IsMdiContainer Then
                mdiContainer = frm
                Exit For
            End If
        Next

        Dim SiblingImage As frmImage
        Dim SiblingImages As New Collections.Generic.List(Of frmImage)
        If Not mdiContainer Is Nothing Then
            Dim ALoopVariable As System.Windows.Forms.Form
            For Each ALoopVariable In mdiContainer.MdiChildren
                If ALoopVariable.GetType Is GetType(frmImage) Then
                    SiblingImage = ALoopVariable
                    SiblingImages.Add(SiblingImage)
                End If
            Next
        End If
        Return SiblingImages
    End Function
    ''' <summary>
    ''' Returns BaseName with the smallest numeric suffix, starting at 2, that no open image window
    ''' already uses as its caption. Example: with "Part (2)" open, "Part" yields "Part (3)"; with
    ''' none open it yields "Part (2)".
    ''' </summary>
    Public Shared Function UniquePhaseWindowName(ByVal BaseName As String) As String
        Dim Image As frmImage
        Dim I As Integer
        Dim SiblingImages As Collections.Generic.List(Of frmImage)
        Dim SiblingNames As New Collections.Generic.List(Of String)

        SiblingImages = PhaseSibling()
        For Each Image In SiblingImages
            SiblingNames.Add(Image.Text)
        Next
        ' Numbering starts at 2 even when no window is titled BaseName itself, so a copy is always
        ' visibly numbered.
        I = 2
        Do While SiblingNames.Contains(BaseName & " (" & I & ")")
            I += 1
        Loop
        Return BaseName & " (" & I & ")"
    End Function

    ''' <summary>
    ''' Shows a multi-select Open dialog for the supported types and opens each selected file whose
    ''' extension matches the filter chosen in the dialog.
    ''' </summary>
    Private Sub LaunchFileOpenDialog()
        Dim fileFt As FileType
        Dim Filter As String
        Dim Dlg As New OpenFileDialog
        Dim I As Integer
        Dim fileNames() As String
        Dim FilesNotOpened As String

        Dlg.Title = "Open"
        Dlg.FileName = ""
        ' FilterIndex is 1-based; the extension checks below subtract one to index
        ' SupportedFileType.
        Dlg.FilterIndex = mFileFilterIndex
        Dlg.Multiselect = True

        'Set filter
        For Each fileFt In SupportedFileType
            ' Filter starts as Nothing, which &= treats as empty. For the two types, after the
            ' trailing "|" is removed it reads "Velmerel Phase Files
            ' (*.zenvetra_phase)|*.zenvetra_phase|Velmerel Displacement Files (*.zenvetra_disp)|*.zenvetra_disp".
            Filter &= fileFt.Description & " Files (*." & fileFt.Extension & ")|*." & fileFt.Extension & "|"
        Next
        'Remove extra "|" at end
        Filter = Filter.Remove(Filter.Length - 1, 1)
        Dlg.Filter = Filter

        ' Nothing happens if the dialog is cancelled.
        If Dlg.ShowDialog() = DialogResult.OK Then
            ' A single selection reports a rejected file on its own; a multiple selection collects
            ' every rejected name into one message after the accepted files are opened.
            fileNames = Dlg.FileNames
            ' Only files matching the filter chosen in the dialog are opened. The extension is
            ' compared exactly against the lower-case type extension, so "Part.ZENVETRA_PHASE" is
            ' rejected.
            If fileNames.Length = 1 Then
                'Open file
                If IO.Path.GetExtension(fileNames(0)) = "." & SupportedFileType(Dlg.FilterIndex - 1).Extension.ToLower Then
                    'Allowable item
                    OpenFile(fileNames(0))
                Else
                    MessageBox.Show("The selected file " & IO.Path.GetFileName(fileNames(0)) & " cannot be opened by Surface Analysis.", "Open File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' Files are opened in the order the dialog returns them, each through OpenFile, so
                ' an already open phase file still triggers its prompt.
                For I = 0 To fileNames.GetUpperBound(0)
                    'Ensure extension of selected file matches the type selected in the file dialog
                    If IO.Path.GetExtension(fileNames(I)) = "." & SupportedFileType(Dlg.FilterIndex - 1).Extension.ToLower Then
                        'Allowable item
                        OpenFile(fileNames(I))
                    Else
                        ' FilesNotOpened starts as Nothing; &= treats that as empty, and the
                        ' comparison with "" below is True for Nothing too.
                        FilesNotOpened &= IO.Path.GetFileName(fileNames(I)) & vbCr
                    End If
                Next

                If FilesNotOpened <> "" Then
                    FilesNotOpened = "The following file(s) could not be opened:" & vbCr & vbCr & FilesNotOpened
                    MessageBox.Show(FilesNotOpened, "Open File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' After OK, applies the new rotation and grating-compensation settings to every open image
    ''' window holding phase content; other windows are left alone.
    ''' </summary>
    Private Sub LaunchOptionsDialog()
        Dim dialog As New frmPreferences()
        If dialog.ShowDialog() = DialogResult.OK Then
            'Smooth checkbox, rotation setting change or grating compensation change
            Dim I As Integer
            For I = 0 To MdiChildren.GetUpperBound(0)
                If MdiChildren(I).GetType Is GetType(frmImage) Then
                    Dim Image As frmImage = CType(MdiChildren(I), frmImage)
                    ' Only windows whose Content is ZenvetraPhase are updated.
                    If Image.Content = frmImage.ContentValue.ZenvetraPhase Then
                        Image.Rotation = UserConfiguration.Singleton.Rotation
                        ' With compensation enabled it is made available and switched on; with it
                        ' disabled it is made unavailable and CompensationActive is left as it
                        ' was.
                        If UserConfiguration.Singleton.GratingCompensation Then
                            Image.CompensationAvailable = True
                            Image.CompensationActive = UserConfiguration.Singleton.GratingCompensation
                        Else
                            Image.CompensationAvailable = False
                        End If
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region "Window Manipulation"
    ''' <summary>
    ''' Applies the chosen MDI layout and then fits each surface graph to its resized window.
    ''' </summary>
    Private Sub RearrangeWindows(ByVal value As Windows.Forms.MdiLayout)

        Select Case value
            Case MdiLayout.Cascade
                Me.LayoutMdi(MdiLayout.Cascade)
            Case MdiLayout.TileHorizontal
                Me.LayoutMdi(MdiLayout.TileHorizontal)
            Case MdiLayout.TileVertical
                Me.LayoutMdi(MdiLayout.TileVertical)
        End Select
        Dim I As Integer
        ' CType to frmVTK3DDisplay throws for any other window type, and the empty Catch skips
        ' that window, so only surface graphs are resized.
        For I = 0 To MdiChildren.Length - 1
            Try
                Dim Graph As frmVTK3DDisplay = CType(MdiChildren(I), frmVTK3DDisplay)
                Graph.SizeGraphToClient()

            Catch ex As Exception
            End Try
            Try
                Dim ChordGraph As frmZedGraph2DDisplay = CType(MdiChildren(I), frmZedGraph2DDisplay)

            Catch ex As Exception
            End Try
        Next

    End Sub
    ''' <summary>
    ''' Opens a thumbnail viewer as an MDI child whose file filter is limited to the 3D type.
    ''' </summary>
    Private Sub OpenThumbnailViewerWindow()
        Dim fs As frmThumbnailView.FileFilter
        Dim Window As IThumbnails = New frmThumbnailView
        Window.MdiParent = Me
        ' The filter starts from the False state and only _3D is switched on.
        fs = New frmThumbnailView.FileFilter(False)
        fs._3D = True
        Window.FileFilterSettings = fs
        Window.Show(True)
    End Sub

    ''' <summary>
    ''' Opens the batch processing window as an MDI child of this form.
    ''' </summary>
    Private Sub OpenBatchProcessingWindow()
        Dim Window As IBatchProcessing = New frmBatchProcessing
        Window.MdiParent = Me
        Window.Show(False)
    End Sub

    ''' <summary>
    ''' Closes every child window; modified image windows are first listed in a dialog where the
    ''' user picks which to save. With ClosingProgram True the Cancel button is hidden, and
    ''' afterwards temp files are deleted and the process ends.
    ''' </summary>
    Private Sub CloseAllChildren(ByVal ClosingProgram As Boolean)
        Dim Frm As Form
        Dim Image As frmImage
        Dim Node As TreeNode
        Dim CloseMultipleDialog As VelmeRel.Controls.ICloseMultipleWindowsDialog = New VelmeRel.Controls.CloseMultipleWindowsDialog
        Dim Filenames As New List(Of String)
        Dim WindowHandleAndShowCheckBox As VelmeRel.Controls.WindowHandleAndShowCheckBox
        Dim Result As DialogResult
        ' The tree view is only a container for the nodes passed to the dialog and is never shown
        ' on this form.
        Dim tvw As New TreeView
        Dim FileSelectionDialogTitle As String
        tvw.ShowNodeToolTips = True
        ' Only image windows with unsaved edits are listed; graph windows are closed later without
        ' any prompt.
        For Each Frm In Me.MdiChildren
            If Frm.GetType Is GetType(frmImage) Then
                Image = Frm
                ' Each node is titled by the window caption and starts checked, so saving is the
                ' default for every modified window.
                If Image.Modified Then
                    Node = tvw.Nodes.Add(Image.Text)
                    ' The window handle stored in the node's Tag lets the Yes branch find the same
                    ' form again after the dialog.
                    WindowHandleAndShowCheckBox = New VelmeRel.Controls.WindowHandleAndShowCheckBox(Image.Handle, True)
                    WindowHandleAndShowCheckBox.ShowCheckBox = True
                    If Not String.IsNullOrEmpty(Image.FileName) Then
                        Node.ToolTipText = IO.Path.GetDirectoryName(Image.FileName)
                    End If
                    Node.Checked = True
                    ' When the image has a file name, its tooltip shows the folder, which tells
                    ' apart windows with the same caption.
                    Node.Tag = WindowHandleAndShowCheckBox
                End If
            End If
        Next
        'Display modified phase windows
        If tvw.Nodes.Count > 0 Then
            CloseMultipleDialog.CancelVisible = Not ClosingProgram
            If ClosingProgram Then
                FileSelectionDialogTitle = "Exiting " & Application.ProductName
            Else
                FileSelectionDialogTitle = "Close All Windows"
            End If
            ' Cancel leaves every window open; Yes saves the checked windows and discards the
            ' unchecked ones; any other result saves nothing, and the windows are closed below
            ' with edits discarded.
            Result = CloseMultipleDialog.ShowDialog("Save changes to the following PHASE items?", FileSelectionDialogTitle, MessageBoxDefaultButton.Button1, tvw.Nodes)
            Select Case Result
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
                Case Windows.Forms.DialogResult.Yes
                    ' AllItems is read from the dialog, so the check marks reflect the user's
                    ' choices in the dialog.
                    For Each Node In CloseMultipleDialog.AllItems
                        If Node.Tag IsNot Nothing Then
                            'Is there a windowhandle for this node?
                            If Node.Tag.GetType Is GetType(VelmeRel.Controls.WindowHandleAndShowCheckBox) Then
                                WindowHandleAndShowCheckBox = CType(Node.Tag, VelmeRel.Controls.WindowHandleAndShowCheckBox)
                                For Each Frm In Me.MdiChildren
                                    ' Matches by window handle; the CType to frmImage holds
                                    ' because only image windows were added as nodes.
                                    If Frm.Handle = WindowHandleAndShowCheckBox.WindowHandle Then
                                        Image = CType(Frm, frmImage)
                                        If Node.Checked Then
                                            Image.CloseAndSaveChangesWithoutPrompt()
                                        Else
                                            Image.CloseAndIgnoreChanges()
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    Next
            End Select
        End If

        ' Any image window still open, whether it was listed or not, is closed discarding edits,
        ' so no further save prompt appears during the loop below.
        For Each Frm In Me.MdiChildren
            If Frm.GetType Is GetType(frmImage) Then
                Image = CType(Frm, frmImage)
                Image.CloseAndIgnoreChanges()
            End If
        Next
        ' Closes the remaining windows, graph windows included, with their normal Close.
        For Each Frm In Me.MdiChildren
            Frm.Close()
        Next

        ' End stops the process at once; no further form events, Dispose or Finally code run after
        ' it, so the temporary files that FormClosed deletes are deleted here first.
        If ClosingProgram Then
            ' The FormClosed handler reads neither of its arguments, so passing Nothing for e is
            ' enough to run the temp-file cleanup.
            frmMain_FormClosed(Me, Nothing)
            End
        End If
    End Sub

    ''' <summary>
    ''' Deletes every file with these extensions in the user's temp folder, not only those made in
    ''' this session. This includes the zenvetra_3dConfig files written by the Fit Data, Smooth and Show
    ''' Relative To commands.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim I As Integer
        Dim Files As List(Of String)
        ' The final False is passed to the directory search; each match is checked for existence
        ' before deletion in case it has already gone.
        Files = VelmeRel.Utility.Directory.GetFiles(IO.Path.GetTempPath, "*.zenvetra_phase;*.zenvetra_2dConfig;*.zenvetra_3dConfig", False)
        For I = 0 To Files.Count - 1
            If IO.File.Exists(Files.Item(I)) Then
                IO.File.Delete(Files.Item(I))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the recent file that was clicked; if it no longer exists, the user is warned and its
    ''' entry is dropped from the menu.
    ''' </summary>
    Private Sub myRecentFiles_FileSelected(ByVal Filename As String, ByVal FileItemIndex As Integer) Handles myRecentFiles.FileSelected
        Dim FoundFile As Boolean
        Dim ValidFile As Boolean
        Dim Message As String
        ValidFile = True
        'Find file, if not there, alert user and remove entry
        FoundFile = IO.File.Exists(Filename)
        ' The message box title is the file name alone, so the user can see which entry was
        ' removed.
        If Not FoundFile Then
            Message = "The file name or path is not valid."
            MessageBox.Show(Message, IO.Path.GetFileName(Filename), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myRecentFiles.Remove(FileItemIndex)
        Else
            ' ValidFile is always True here, so every file that exists is opened.
            If FoundFile = ValidFile Then
                'Open the file
                OpenFile(Filename)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens each dropped file whose extension FileTypeSupported accepts; other dropped files are
    ''' ignored silently.
    ''' </summary>
    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim dragged_file As String

        ' DataFormats.FileDrop delivers an array of full paths, iterated here as an IEnumerable.
        For Each dragged_file In CType(e.Data.GetData(DataFormats.FileDrop), System.Collections.IEnumerable)
            If FileTypeSupported(dragged_file) Then
                OpenFile(dragged_file)
            End If
        Next


        ' Setting the effect after the drop does not change which files were opened.
        e.Effect = DragDropEffects.Copy

    End Sub
    ''' <summary>
    ''' A single dragged file shows the copy cursor only if it exists and has a supported extension;
    ''' several files always show it, and filtering is left to DragDrop.
    ''' </summary>
    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        Dim Filenames() As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Filenames = e.Data.GetData(DataFormats.FileDrop)
            If Filenames.Length = 1 Then
                If IO.File.Exists(Filenames(0)) And FileTypeSupported(Filenames(0)) Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.None
                End If
            Else
                e.Effect = DragDropEffects.Copy
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
    End Sub
    ''' <summary>
    ''' Adds a saved file to the top of the in-memory recent list; the configuration file is written
    ''' the next time OpenFile runs.
    ''' </summary>
    Private Sub FileSavedHandler(ByVal Filename As String)
        myRecentFiles.AddMostRecent(Filename)
    End Sub
    ''' <summary>
    ''' The shape selector is a single shared instance: the first call makes it a tool-window MDI
    ''' child pinned to the top-right of the workspace, later calls only show it again.
    ''' </summary>
    Private Sub OpenShapeSelectorWindow()
        If myShapeSelector Is Nothing Then
            ' The instance comes from a shared member of frmShapeSelector rather than a new form,
            ' so the same window is reused.
            myShapeSelector = VelmeRel.AtalasoftSupport.frmShapeSelector.thefrmShapeSelector

            ' Set style for tool window.
            myShapeSelector.FormBorderStyle = FormBorderStyle.FixedToolWindow

            ' Set MDIParent in order to be an MDI child.
            myShapeSelector.MDIParent = Me

            myShapeSelector.Text = "Shape Selector"
            ' The MdiClient control is the area that hosts the child windows; its client width is
            ' used to place the selector against the right edge.
            Dim workSpaceRect As New Rectangle
            For Each Ctrl As Control In Me.Controls
                If TypeOf Ctrl Is MdiClient Then
                    workSpaceRect = Ctrl.ClientRectangle
                End If
            Next
            ' Example: a 1000-pixel-wide workspace and a 200-pixel-wide selector put its left edge
            ' at x = 800, y = 0.
            myShapeSelector.Location = New Point(workSpaceRect.Right - myShapeSelector.Size.Width, 0)
        End If
        myShapeSelector.Show()
        ' TopMost is set after Show so the selector stays above the other windows.
        myShapeSelector.TopMost = True
    End Sub

    Private Sub OpenAboutWindow()
        Dim VelmeRelSplash As VelmeRel.Controls.IfrmSplash = New VelmeRel.Controls.frmSplash(FormBorderStyle.FixedDialog, Me)
        Dim SurfaceAnalysisVersion As Version = Reflection.Assembly.GetExecutingAssembly.GetName.Version
        Dim AppNameString As String
        If My.Application.Info.Title <> "" Then
            AppNameString = My.Application.Info.Title
        Else
            'If the AssemblyInfo 'Title' value is not set, use the EXE name.
            AppNameString = IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        VelmeRelSplash.Application = AppNameString
        VelmeRelSplash.Version = "Version " & SurfaceAnalysisVersion.ToString.Replace(",", ".")
        VelmeRelSplash.Copyright = My.Application.Info.Copyright
        VelmeRelSplash.Icon = Me.Icon

        VelmeRelSplash.ShowDialog()
    End Sub

#End Region

#Region "Surface Graph"
    ''' <summary>
    ''' Builds the Show Relative To submenu each time a surface graph's context menu opens, listing
    ''' only other surface windows whose displacement has the same size.
    ''' </summary>
    Private Sub mySurfaceGraphContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'This method keeps a list of compatible surface windows relative to which this new surface window can be displayed
        Dim Surface As Ifrm3DDisplay
        Dim SiblingSurfaces As Collections.Generic.List(Of Ifrm3DDisplay)
        Dim SameSizeSurfaces As Collections.Generic.List(Of Ifrm3DDisplay)
        Dim CMenuStrip As ContextMenuStrip = CType(sender, ContextMenuStrip)
        Dim Graph As Ifrm3DDisplay
        Dim Submenu As ToolStripMenuItem
        Dim SurfaceMenuItem As ToolStripMenuItem
        ' SourceControl is the control that was right-clicked; when it has a parent, that parent
        ' is taken to be the graph form.
        If CMenuStrip.SourceControl.Parent Is Nothing Then
            Graph = CType(CMenuStrip.SourceControl, Ifrm3DDisplay)
        Else
            Graph = CType(CMenuStrip.SourceControl.Parent, Ifrm3DDisplay)
        End If
        ' Found by the Name given in AddApplicationSpecificItemsToSurfaceGraphContextMenu, so
        ' renaming that item breaks this lookup.
        Submenu = CMenuStrip.Items("ShowRelativeToToolStripMenuItem")

        ' The graph itself is excluded, so a window can never be shown relative to itself.
        SiblingSurfaces = SiblingI3Dforms(Graph)
        SameSizeSurfaces = New Collections.Generic.List(Of Ifrm3DDisplay)
        For Each Surface In SiblingSurfaces
            ' Surfaces can only be subtracted when their matrices match; e.g. a 640 by 480 surface
            ' is never offered for a 320 by 240 one.
            If Surface.Data(0).disp.size = Graph.Data(0).disp.size Then
                SameSizeSurfaces.Add(Surface)
            End If
        Next
        Submenu.Enabled = SameSizeSurfaces.Count <> 0

        If Submenu.Enabled Then
            ' The old entries are cleared before rebuilding, so closed windows drop out of the
            ' submenu.
            Submenu.DropDownItems.Clear()
            For Each Surface In SameSizeSurfaces
                SurfaceMenuItem = New ToolStripMenuItem(Surface.WindowCaption, Surface.Icon.ToBitmap, New EventHandler(AddressOf SelectSurfaceWindow))

                ' The window currently stored as the reference surface is shown in bold, matched
                ' by its window handle.
                If UserConfiguration.Singleton.Reference IsNot Nothing AndAlso UserConfiguration.Singleton.Reference.WindowHandle = Surface.Handle Then
                    SurfaceMenuItem.Font = New Font(SurfaceMenuItem.Font, FontStyle.Bold)
                End If
                Submenu.DropDownItems.Add(SurfaceMenuItem)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Inserts the program's own commands into a new surface graph's context menu, right after its
    ''' first existing item; the item names set here are what other handlers use to find them again.
    ''' </summary>
    Private Sub AddApplicationSpecificItemsToSurfaceGraphContextMenu(ByVal Graph As Ifrm3DDisplay)
        Dim SmoothMenuItem As New ToolStripMenuItem("Smooth")
        ' Items go in at indexes 1 to 6, giving Smooth, Fit Data, Plot Chord(s), Show Relative To,
        ' Use As Reference and a separator in that order.
        Graph.ContextMenuStrip.Items.Insert(1, SmoothMenuItem)
        AddHandler SmoothMenuItem.Click, AddressOf SmoothDisplacementToolStripMenuItem_Click


        Dim FitDataToolStripMenuItem As New ToolStripMenuItem("Fit Data...")
        Graph.ContextMenuStrip.Items.Insert(2, FitDataToolStripMenuItem)
        AddHandler FitDataToolStripMenuItem.Click, AddressOf FitDataToolStripMenuItem_Click

        Dim PlotChordToolStripMenuItem As New ToolStripMenuItem("Plot Chord(s)")
        Dim ChordMenuItem As ToolStripMenuItem
        Dim ChordNames() As String
        Dim I As Integer
        Graph.ContextMenuStrip.Items.Insert(3, PlotChordToolStripMenuItem)
        ' One submenu entry per PredefinedChordValue member; PlotChord_Click parses the entry's
        ' text back into the enum.
        ChordNames = [Enum].GetNames(GetType(ChordOutput.PredefinedChordValue))
        For I = 0 To ChordNames.GetUpperBound(0)
            ' Remove(0, 1) drops the enum name's leading underscore, so _Diagonals is shown as
            ' "Diagonals".
            ChordMenuItem = CType(PlotChordToolStripMenuItem.DropDownItems.Add(ChordNames(I).Remove(0, 1), Nothing, New EventHandler(AddressOf PlotChord_Click)), ToolStripMenuItem)
            ' The Diagonals entry is bolded among the chord choices.
            If ChordNames(I) = ChordOutput.PredefinedChordValue._Diagonals.ToString Then
                ChordMenuItem.Font = New Font(ChordMenuItem.Font, FontStyle.Bold)
            End If
        Next

        Dim RelationMenuItem As ToolStripMenuItem
        RelationMenuItem = New ToolStripMenuItem("Show Relative To")
        ' Its drop-down is filled on demand by mySurfaceGraphContextMenuStrip_Opening.
        RelationMenuItem.Name = "ShowRelativeToToolStripMenuItem"
        Graph.ContextMenuStrip.Items.Insert(4, RelationMenuItem)

        Dim UseAsReferenceSurface As New ToolStripMenuItem("Use As Reference", Nothing, New EventHandler(AddressOf UseAsReferenceSurfaceToolStripMenuItem_Click))
        UseAsReferenceSurface.Name = "UseAsReferenceSurfaceToolStripMenuItem"
        ' CheckOnClick toggles Checked before Click fires, so
        ' UseAsReferenceSurfaceToolStripMenuItem_Click reads the new state.
        UseAsReferenceSurface.CheckOnClick = True
        Graph.ContextMenuStrip.Items.Insert(5, UseAsReferenceSurface)
        Graph.ContextMenuStrip.Items.Insert(6, New ToolStripSeparator)

        ' Wired here so the Show Relative To list is rebuilt on every opening of this graph's
        ' menu.
        AddHandler Graph.ContextMenuStrip.Opening, AddressOf mySurfaceGraphContextMenuStrip_Opening

        ' The separator and Properties are appended, so they end up below any items the graph
        ' already had.
        Graph.ContextMenuStrip.Items.Add(New ToolStripSeparator)

        Dim Properties As New ToolStripMenuItem("Properties...", Nothing, New EventHandler(AddressOf PropertiesToolStripMenuItem_Click))
        Graph.ContextMenuStrip.Items.Add(Properties)

    End Sub
    ''' <summary>
    ''' Shows the metadata of the surface whose context menu was used, locating the form the same
    ''' way as the menu Opening handler.
    ''' </summary>
    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Graph As frmVTK3DDisplay
        Dim MenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim CMenuStrip As ContextMenuStrip = CType(MenuItem.Owner, ContextMenuStrip)
        If CMenuStrip.SourceControl.Parent Is Nothing Then
            Graph = CType(CMenuStrip.SourceControl, frmVTK3DDisplay)
        Else
            Graph = CType(CMenuStrip.SourceControl.Parent, frmVTK3DDisplay)
        End If

        ShowPropertiesDialog(CType(Graph, Form).Text, Graph.Data(0))
    End Sub
    ''' <summary>
    ''' Builds a read-only, alphabetically sorted property dialog with one tab per data layer
    ''' present in the displacement, opening on the Displacement tab.
    ''' </summary>
    Private Sub ShowPropertiesDialog(ByVal Title As String, ByVal Disp As zenvetra_disp)
        Dim dialog As VelmeRel.Controls.frmProperties = New VelmeRel.Controls.frmProperties
        dialog = New VelmeRel.Controls.frmProperties
        DirectCast(dialog, Form).Text = "Properties - " & Title
        dialog.AutoAdjustHeight = False
        DirectCast(dialog, Form).FormBorderStyle = FormBorderStyle.SizableToolWindow
        dialog.DialogButtons = VelmeRel.Controls.frmProperties.DialogButtonsValue.CloseOnly
        'Phase
        Dim PropertySet As New List(Of VelmeRel.Utility.property_set)
        If Disp.grating IsNot Nothing Then
            PropertySet.Add(Disp.grating.properties())
            ' Each set is named right after it is added, by writing to the last element of the
            ' list.
            PropertySet(PropertySet.Count - 1).name = "Grating"
        End If
        Dim I As Integer
        If Disp.intensity IsNot Nothing Then
            For Each Intensity As IntensityByte In Disp.intensity
                PropertySet.Add(Intensity.metadata)
                PropertySet(PropertySet.Count - 1).name = "Intensity " & I
                I += 1
            Next
        End If
        PropertySet.Add(Disp.phase.metadata)
        PropertySet(PropertySet.Count - 1).name = "Phase"

        If Disp.reference IsNot Nothing Then
            PropertySet.Add(Disp.reference.metadata)
            PropertySet(PropertySet.Count - 1).name = "Reference"
        End If

        PropertySet.Add(Disp.disp.metadata)
        PropertySet(PropertySet.Count - 1).name = "Displacement"

        dialog.AutoAdjustHeight = True
        ' The tab is picked by name, which must equal the name given to the displacement set
        ' above.
        dialog.SelectedTabName = "Displacement"
        dialog.PropertySet = PropertySet
        dialog.PropertyGridEnabled = False
        dialog.PropertySort = PropertySort.Alphabetical

        DirectCast(dialog, Form).Size = New Size(350, 500)
        dialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns every MDI child of exact type frmVTK3DDisplay, except Exclude, as Ifrm3DDisplay;
    ''' with no children an empty list is returned straight away.
    ''' </summary>
    Private Function SiblingI3Dforms(Optional ByVal Exclude As Ifrm3DDisplay = Nothing) As Collections.Generic.List(Of Ifrm3DDisplay)
        If Me.MdiChildren.Length < 1 Then Return New Collections.Generic.List(Of Ifrm3DDisplay)

        Dim I As Integer
        Dim frm As Form
        Dim t As Type
        Dim Frms As New Collections.Generic.List(Of Ifrm3DDisplay)
        For I = 0 To MdiChildren.Length - 1
            frm = Me.MdiChildren(I)
            t = frm.GetType
            ' Select Case True picks the first Case whose condition is True; only the
            ' surface-window type is matched here.
            Select Case True
                Case t Is GetType(frmVTK3DDisplay)
                    If frm IsNot Exclude Then
                        Frms.Add(CType(frm, Ifrm3DDisplay))
                    End If
            End Select
        Next
        Return Frms
    End Function
    ''' <summary>
    ''' Finds a surface window by its caption, ignoring case, and returns Nothing when none matches;
    ''' with two equal captions the first in MdiChildren order wins.
    ''' </summary>
    Private Function SiblingI3Dform(ByVal Name As String) As Ifrm3DDisplay
        Dim I As Integer
        Dim frm As Form
        Dim t As Type
        For I = 0 To MdiChildren.Length - 1
            frm = Me.MdiChildren(I)
            t = frm.GetType
            Select Case True
                Case t Is GetType(frmVTK3DDisplay)
                    If frm.Text.ToLower = Name.ToLower Then
                        Return CType(Me.MdiChildren(I), Ifrm3DDisplay)
                    End If
            End Select
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Creates a new surface window holding the active surface minus the surface named by the
    ''' clicked menu entry, with gauges recomputed for the difference.
    ''' </summary>
    Private Sub SelectSurfaceWindow(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ComparisonSurface As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The active MDI child is taken as the window whose context menu was used.
        Dim Surface1 As frmVTK3DDisplay = CType(Me.ActiveMdiChild, frmVTK3DDisplay)

        ' GetTempFileName creates an empty, uniquely named .tmp file, which is renamed to
        ' .zenvetra_3dConfig. The current window's settings are saved there so the new window starts
        ' with the same appearance.
        Dim ConfigurationFile As String = IO.Path.GetTempFileName
        IO.File.Move(ConfigurationFile, IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig"))
        ConfigurationFile = IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig")
        ' The active window's settings are written into the renamed temp file and reloaded by
        ' GenerateSurfaceGraph, so the new window looks like its source.
        Surface1.SaveConfiguration(ConfigurationFile)

        ' Works on a copy built from the source data, so the subtraction does not alter the window
        ' being compared.
        Dim Disp As New zenvetra_disp(Surface1.Data(0))
        ' The comparison window is found by the menu entry's text, which is the other window's
        ' caption.
        Disp.disp.subtract(CType(SiblingI3Dform(ComparisonSurface.Text).Data(0).disp, MatrixFloat))

        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
        Dim ResultString As String

        GaugeResult = Utility.CalculateSurfaceGauges(Disp.disp, UserConfiguration.Singleton.Gauge)
        ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)


        Dim Contour As Boolean
        Dim Caption As String
        ' Example: "Part" shown relative to "Base" is captioned "Part  Relative To  Base", with
        ' two spaces on each side.
        Caption = Surface1.WindowCaption & "  Relative To  " & ComparisonSurface.Text

        ' Z limits come from the configuration's fixed Z scale when set; otherwise the infinities
        ' leave the range automatic.
        Dim Zmax As Single = Single.PositiveInfinity
        Dim Zmin As Single = Single.NegativeInfinity
        If UserConfiguration.Singleton.FixedSurfaceZScale Then
            Zmax = UserConfiguration.Singleton.FixedSurfaceZmaximum
            Zmin = UserConfiguration.Singleton.FixedSurfaceZminimum
        End If

        ' Any style other than wireframe makes the new window a contour graph.
        If Surface1.DataAppearance.Item(0).Style <> SurfaceAppearance.StyleValue.WireFrame Then
            Contour = True
        End If
        ' No View is passed, so GenerateSurfaceGraph takes the stored 3D view or the one loaded
        ' from the configuration file.
        GenerateSurfaceGraph(Disp, _
            Caption, _
            Contour, _
            ConfigurationFile, _
            ResultString, _
            Surface1.ShowLateralAxesInPixels, _
            Surface1.ImageDescription, _
            Surface1.ImageFilenameSuffix, _
            Surface1.zUnit, _
            Zmax, _
            Zmin)

        ' The temp file can be deleted here because GenerateSurfaceGraph has finished loading it.
        If IO.File.Exists(ConfigurationFile) Then
            IO.File.Delete(ConfigurationFile)
        End If


    End Sub
    ''' <summary>
    ''' Marks or unmarks the graph behind this context menu as the reference surface, according to
    ''' the item's new check state.
    ''' </summary>
    Private Sub UseAsReferenceSurfaceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Graph As Ifrm3DDisplay
        Dim MenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim CMenuStrip As ContextMenuStrip = CType(MenuItem.Owner, ContextMenuStrip)
        If CMenuStrip.SourceControl.Parent Is Nothing Then
            Graph = CType(CMenuStrip.SourceControl, Ifrm3DDisplay)
        Else
            Graph = CType(CMenuStrip.SourceControl.Parent, Ifrm3DDisplay)
        End If

        If MenuItem.Checked Then
            SetAsReferenceSurface(Graph)
        Else
            ClearAsReferenceSurface(Graph)
        End If
    End Sub
    ''' <summary>
    ''' Only one reference surface exists: any window currently holding it is unchecked and cleared
    ''' first, then this window is marked with a grey background and recorded with its data and
    ''' window handle.
    ''' </summary>
    Private Sub SetAsReferenceSurface(ByVal Window As Ifrm3DDisplay)
        Dim frmI As Ifrm3DDisplay
        Dim MenuItem As ToolStripMenuItem
        ' A missing reference, or one with a zero handle, means no window currently holds it, so
        ' the search is skipped.
        If UserConfiguration.Singleton.Reference IsNot Nothing _
            AndAlso UserConfiguration.Singleton.Reference.WindowHandle <> IntPtr.Zero Then
            For I As Integer = 0 To MdiChildren.Length - 1
                Select Case True
                    Case MdiChildren(I).GetType() Is GetType(frmVTK3DDisplay)
                        frmI = CType(MdiChildren(I), Ifrm3DDisplay)
                        If frmI.Handle = UserConfiguration.Singleton.Reference.WindowHandle Then
                            ' Unchecking the old window's menu item keeps its check mark in step
                            ' with the stored reference.
                            MenuItem = CType(frmI.ContextMenuStrip.Items("UseAsReferenceSurfaceToolStripMenuItem"), ToolStripMenuItem)
                            MenuItem.Checked = False
                            ClearAsReferenceSurface(frmI)
                        End If
                End Select

            Next
        End If
        ' Light grey (192, 192, 192) marks the reference window; ClearAsReferenceSurface restores
        ' white.
        Window.BackColor = Color.FromArgb(192, 192, 192)
        ' The reference keeps this window's displacement together with its handle; other methods
        ' find the window again by comparing handles.
        UserConfiguration.Singleton.Reference = New UserConfiguration.ReferenceInfo(Window.Data(0).disp, Window.Handle)
    End Sub
    ''' <summary>
    ''' Resets the window's background to white and removes the stored reference, whichever window
    ''' held it.
    ''' </summary>
    Private Sub ClearAsReferenceSurface(ByVal Window As Ifrm3DDisplay)
        Window.BackColor = Color.White
        UserConfiguration.Singleton.Reference = Nothing
    End Sub
    ''' <summary>
    ''' Attached to every surface graph; closing the reference window asks for confirmation, and
    ''' answering Yes drops the stored reference.
    ''' </summary>
    Private Sub mySurfaceGraph_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Dim Graph As Ifrm3DDisplay = CType(sender, Ifrm3DDisplay)
        ' Looked up by the Name given in AddApplicationSpecificItemsToSurfaceGraphContextMenu.
        Dim ReferenceDataMenu As ToolStripMenuItem = CType(Graph.ContextMenuStrip.Items("UseAsReferenceSurfaceToolStripMenuItem"), ToolStripMenuItem)
        If ReferenceDataMenu.Checked Then
            If MessageBox.Show("Closing this window will clear the stored reference surface data from memory. Continue?", "Surface Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                ' Cancelling the close keeps the window and its reference intact.
                e.Cancel = True
            Else
                UserConfiguration.Singleton.Reference = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plots the predefined chord chosen from the active surface's Plot Chord(s) submenu, using the
    ''' matching output's configuration file when one exists.
    ''' </summary>
    Private Sub PlotChord_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Surface As Ifrm3DDisplay
        Dim MenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The clicked entry's OwnerItem is the Plot Chord(s) item, whose Owner is the surface's
        ' context menu.
        Dim TopMostToolStripMenuItem As ToolStripMenuItem = CType(MenuItem.OwnerItem, ToolStripMenuItem)
        Dim CMenuStrip As ContextMenuStrip = CType(TopMostToolStripMenuItem.Owner, ContextMenuStrip)
        Surface = CType(Me.ActiveMdiChild, Ifrm3DDisplay)

        Dim PredefinedChord As ChordOutput.PredefinedChordValue
        Try
            ' The leading underscore stripped when the menu was built is added back, e.g.
            ' "Diagonals" parses as _Diagonals.
            PredefinedChord = [Enum].Parse( _
                    GetType(ChordOutput.PredefinedChordValue), _
                    "_" & MenuItem.Text)
        Catch ex As Exception
            MessageBox.Show("The selected chord is not predefined.")
            Exit Sub
        End Try

        Dim ConfigurationFilename As String
        Dim I As Integer
        ' The first output whose name matches the chord name, ignoring case, supplies the
        ' configuration file; with no match the name stays Nothing, File.Exists returns False for
        ' it, and the chord graph falls back to defaults.
        For I = 0 To UserConfiguration.Singleton.Output.Count - 1
            If UserConfiguration.Singleton.Output(I).Name.ToLower = MenuItem.Text.ToLower Then
                ConfigurationFilename = UserConfiguration.Singleton.Output(I).ConfigurationFile
                Exit For
            End If
        Next


        ' The surface window's Header becomes the chord window's caption and header, and its
        ' lateral axis setting carries over.
        GenerateChordGraph( _
            Surface.Data(0).disp, _
            Surface.Header, _
            PredefinedChord, _
            ConfigurationFilename, _
            Surface.ShowLateralAxesInPixels)


    End Sub

#Region "Chord and Surface graph close"
    ''' <summary>
    ''' Stores the image format last used to save a graph and applies it to every open surface and
    ''' chord window, so all of them offer the same format next time.
    ''' </summary>
    Private Sub SetGraphImageFileFormat(ByVal ImageFileFormat As VelmeRel.Graphing.Utility.ImageFileFormatValue)
        ' Saved as the enum member name; GenerateSurfaceGraph and GenerateChordGraph parse it back
        ' with Enum.Parse.
        UserConfiguration.Singleton.GraphFileFormat = ImageFileFormat.ToString
        Dim frm2d As Ifrm2DDisplay
        Dim frm3d As Ifrm3DDisplay
        Dim Frm3Ds As List(Of frmVTK3DDisplay)
        Dim Frm2Ds As List(Of frmZedGraph2DDisplay)
        ' The loop variables are typed as the display interfaces and take each concrete window
        ' from these lists.
        Frm3Ds = SurfaceGraphSibling()
        For Each frm3d In Frm3Ds
            frm3d.ImageFileFormat = ImageFileFormat
        Next
        Frm2Ds = ChordGraphSibling()
        For Each frm2d In Frm2Ds
            frm2d.ImageFileFormat = ImageFileFormat
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Builds and shows one surface window for Disp. Settings are applied in a fixed order:
    ''' configuration file first, then the view, graph size, formats, event handlers and menu items,
    ''' then data, units, captions and Z range, and Populate last.
    ''' </summary>
    Public Sub GenerateSurfaceGraph( _
        ByVal Disp As zenvetra_disp, _
        ByVal CaptionAndHeader As String, _
        ByVal IsContour As Boolean, _
        ByVal ConfigurationFile As String, _
        ByVal Footer As String, _
        ByVal LateralAxesInPixels As Boolean, _
        ByVal ImageDescription As String, _
        ByVal ImageFilenameSuffix As String, _
        ByVal ZUnit As units.length, _
        ByVal Zmax As Single, _
        ByVal ZMin As Single, _
        Optional ByVal View As VelmeRel.Graphing.Util.View = Nothing)

        Dim dispArray As List(Of zenvetra_disp)
        ' The trailing 1 is passed to the constructor; the window receives a single displacement
        ' through Data below.
        Dim SurfaceGraph As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
        Dim hasConfiguration As Boolean
        ' A missing or Nothing ConfigurationFile just leaves hasConfiguration False, which selects
        ' the defaults further down.
        If IO.File.Exists(ConfigurationFile) Then
            SurfaceGraph.LoadConfiguration(ConfigurationFile)
            hasConfiguration = True
        End If

        ' View precedence: an explicit View (copied, so windows don't share one object), then the
        ' stored 3D view from the configuration, then the view in the configuration file, and only
        ' when none exist altitude 45 and rotation 30.
        If View IsNot Nothing Then
            'Override any settings in the standard configuration file
            SurfaceGraph.View = New VelmeRel.Graphing.Util.View(View)
        Else
            If UserConfiguration.Singleton._3DView IsNot Nothing Then
                'Override any settings in the standard configuration file
                SurfaceGraph.View = UserConfiguration.Singleton._3DView
            Else
                If Not hasConfiguration Then
                    'Use the SurfaceGraph defaults
                    SurfaceGraph.View.Altitude = 45
                    SurfaceGraph.View.Rotation = 30
                End If
            End If
        End If

        ' The configured graph size is used when there is no configuration file, or always when
        ' OverrideConfigurationGraphSize is set.
        If Not hasConfiguration Or UserConfiguration.Singleton.OverrideConfigurationGraphSize Then
            SurfaceGraph.GraphSize = UserConfiguration.Singleton.GraphSize
        End If
        If IsContour Then
            ' Clears the ShowAsWireFrame bit from the menu filter, so a contour graph cannot be
            ' switched to wireframe from its menu.
            SurfaceGraph.ContextMenuFilter = SurfaceGraph.ContextMenuFilter And Not CInt(Ifrm3DDisplay.ContextMenuItemsValue.ShowAsWireFrame)
            ' The contour icon is an embedded resource of the assembly that defines
            ' frmVTK3DDisplay.
            SurfaceGraph.Icon = New Drawing.Icon(Reflection.Assembly.GetAssembly(GetType(frmVTK3DDisplay)).GetManifestResourceStream("VelmeRel.Graphing.Contour.ico"))
        End If

        ' Both formats are stored as enum member names; Enum.Parse throws if the stored text is
        ' not a member name.
        SurfaceGraph.ImageFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), UserConfiguration.Singleton.GraphFileFormat), VelmeRel.Graphing.Utility.ImageFileFormatValue)
        SurfaceGraph.DataFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.SurfaceDataFileFormatValue), UserConfiguration.Singleton.SurfaceDataFileFormat), VelmeRel.Graphing.Utility.SurfaceDataFileFormatValue)
        ' These handlers keep formats in step across windows, rebuild the gauge footer on unit
        ' changes, guard the reference surface on close and record the 3D view when the window
        ' loses focus.
        AddHandler SurfaceGraph.DataSaved, AddressOf mySurfaceGraph_DataSaved
        AddHandler SurfaceGraph.ImageSaved, AddressOf mySurfaceGraph_ImageSaved
        AddHandler SurfaceGraph.ZUnitsChanged, AddressOf mySurfaceGraph_ZUnitsChanged
        AddHandler SurfaceGraph.FormClosing, AddressOf mySurfaceGraph_FormClosing
        AddHandler SurfaceGraph.Deactivate, AddressOf mySurfaceGraph_Deactivate
        ' Must run before the window is shown, since the added items are found later by their
        ' names.
        AddApplicationSpecificItemsToSurfaceGraphContextMenu(SurfaceGraph)
        SurfaceGraph.ImageFilenameSuffix = ImageFilenameSuffix
        SurfaceGraph.ImageDescription = ImageDescription

        SurfaceGraph.MdiParent = Me
        SurfaceGraph.ReduceData = UserConfiguration.Singleton.ReduceDisplayedSurfaceData

        ' The window takes a one-element list; other handlers read the source data back as
        ' Data(0).
        dispArray = New List(Of zenvetra_disp)
        dispArray.Add(Disp)
        SurfaceGraph.Data = dispArray
        SurfaceGraph.zUnit = ZUnit
        ' Decimal places follow the Z unit: mil gets 1 and micron 0; any other unit keeps the
        ' window's default.
        If ZUnit Is units.length.mil Then
            SurfaceGraph.zDecimalPlaces = 1
        ElseIf ZUnit Is units.length.micron Then
            SurfaceGraph.zDecimalPlaces = 0
        End If
        SurfaceGraph.WindowCaption = CaptionAndHeader
        SurfaceGraph.HeaderText = CaptionAndHeader
        ' The window's style records the contour or wireframe choice; SelectSurfaceWindow and the
        ' Fit Data and Smooth handlers read it back.
        If IsContour Then
            SurfaceGraph.DataAppearance(0).Style = SurfaceAppearance.StyleValue.Contour
        Else
            SurfaceGraph.DataAppearance(0).Style = SurfaceAppearance.StyleValue.WireFrame
        End If
        SurfaceGraph.FooterText = Footer

        SurfaceGraph.ShowLateralAxesInPixels = LateralAxesInPixels
        ' Lateral decimal places are set only for physical axes: inch gets 2 and millimeter 1.
        If Not SurfaceGraph.ShowLateralAxesInPixels Then
            If dispArray(0).disp.lres_unit Is units.length.inch Then
                SurfaceGraph.xyDecimalPlaces = 2
            ElseIf dispArray(0).disp.lres_unit Is units.length.millimeter Then
                SurfaceGraph.xyDecimalPlaces = 1
            End If
        End If

        ' Only finite limits turn off the automatic range; the values are paired with ZUnit.
        If Zmax < Single.PositiveInfinity Then
            SurfaceGraph.UseDefaultZMaximum = False
            SurfaceGraph.CustomZMaximum = New VelmeRel.Utility.Single_w_unit(Zmax, CType(ZUnit, units.unit))
        End If
        If ZMin > Single.NegativeInfinity Then
            SurfaceGraph.UseDefaultZMinimum = False
            SurfaceGraph.CustomZMinimum = New VelmeRel.Utility.Single_w_unit(ZMin, CType(ZUnit, units.unit))
        End If
        ' Populate runs after every setting is in place and before Show, so the window is
        ' displayed with its data already drawn.
        SurfaceGraph.Populate()

        SurfaceGraph.Show()
        ' DoEvents and Refresh let the new window and the main form finish painting before the
        ' caller continues.
        System.Windows.Forms.Application.DoEvents()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Saving an image from any surface window makes its format the default for all graph windows.
    ''' </summary>
    Private Sub mySurfaceGraph_ImageSaved(ByVal sender As Ifrm3DDisplay, ByVal ImageFileFormat As VelmeRel.Graphing.Utility.ImageFileFormatValue)
        SetGraphImageFileFormat(ImageFileFormat)
    End Sub
    ''' <summary>
    ''' Stores the surface data format that was just used and applies it to every open surface
    ''' window.
    ''' </summary>
    Private Sub mySurfaceGraph_DataSaved(ByVal sender As Ifrm3DDisplay, ByVal DataFileFormat As VelmeRel.Graphing.Utility.SurfaceDataFileFormatValue)
        UserConfiguration.Singleton.SurfaceDataFileFormat = DataFileFormat.ToString
        Dim Frm3Ds As List(Of frmVTK3DDisplay)
        Dim frm3d As Ifrm3DDisplay
        Frm3Ds = SurfaceGraphSibling()
        For Each frm3d In Frm3Ds
            frm3d.DataFileFormat = DataFileFormat
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the surface footer when the Z unit changes: gauges are recomputed from Data, and
    ''' every gauge with a value whose unit is a length is relabelled with CurrentUnits.
    ''' </summary>
    Private Sub mySurfaceGraph_ZUnitsChanged(ByVal sender As Ifrm3DDisplay, ByVal PreviousUnits As units.length, ByVal CurrentUnits As units.length, ByVal Data As VelmeRel.Algorithms.Displacement)
        Dim Gauge As VelmeRel.Utility.GaugeValue

        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)

        GaugeResult = Utility.CalculateSurfaceGauges(Data, UserConfiguration.Singleton.Gauge)
        For Each Gauge In GaugeResult
            ' Gauges with no value, or with a unit outside the length category, keep their unit.
            If Not Gauge.Value Is Nothing AndAlso Gauge.Unit.is_category(units.unit.unit_category.length) Then
                Gauge.Unit = CurrentUnits
            End If
        Next
        sender.Footer = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)

    End Sub
    ''' <summary>
    ''' With UseLatest3DView on, leaving a surface window stores its view so GenerateSurfaceGraph
    ''' reuses it for later windows; with it off, the stored view is cleared.
    ''' </summary>
    Private Sub mySurfaceGraph_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If UserConfiguration.Singleton.UseLatest3DView Then
            Dim Window As frmVTK3DDisplay = CType(sender, frmVTK3DDisplay)
            UserConfiguration.Singleton._3DView = Window.View
        Else
            UserConfiguration.Singleton._3DView = Nothing
        End If

    End Sub


#End Region

#Region "Display 2D grid data"

#Region "Chord zedGraph"
    ''' <summary>
    ''' Builds and shows a chord window for a predefined chord type of Disp, with gauges, axis
    ''' titles, decimal places and colors derived from the configuration and the data.
    ''' </summary>
    Public Sub GenerateChordGraph( _
        ByVal Disp As VelmeRel.Algorithms.Displacement, _
        ByVal Header As String, _
        ByVal ChordType As ChordOutput.PredefinedChordValue, _
        ByVal ConfigurationFile As String, _
        ByVal LateralAxesInPixels As Boolean)


        Dim hasConfiguration As Boolean

        'Get the calculated data for the graphs
        Dim dispArray As List(Of VelmeRel.Algorithms.Displacement)
        Dim ChordGraph As New frmZedGraph2DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)

        ' Both formats are stored as enum member names and parsed back here; Enum.Parse throws on
        ' an unknown name.
        ChordGraph.DataFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ChordDataFileFormatValue), UserConfiguration.Singleton.ChordDataFileFormat), VelmeRel.Graphing.Utility.ChordDataFileFormatValue)
        ChordGraph.ImageFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), UserConfiguration.Singleton.GraphFileFormat), VelmeRel.Graphing.Utility.ImageFileFormatValue)

        AddHandler ChordGraph.ImageSaved, AddressOf myChordGraph_ImageSaved
        AddHandler ChordGraph.DataSaved, AddressOf myChordGraph_DataSaved
        AddHandler ChordGraph.YUnitsChanged, AddressOf myChordGraph_YUnitsChanged
        AddHandler ChordGraph.NormalizedChanged, AddressOf myChordGraph_NormalizedChanged

        ' The window becomes an MDI child before its data and settings are applied.
        ChordGraph.MdiParent = Me

        ' AssembleChordData returns one displacement per chord line; the unit checks below read
        ' the first one.
        dispArray = Utility.AssembleChordData(ChordType, Disp)

        'Are gauges requested?
        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
        Dim ResultString As String
        Dim ChordExtremum As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
        ' The ChordMin and ChordMax gauges combine into one setting: neither gives None, only
        ' ChordMin gives Minimum, only ChordMax gives Maximum, both give Both.
        If UserConfiguration.Singleton.Gauge.Contains("ChordMin") Then
            ChordExtremum = Utility.ChordExtremaValue.Minimum
        End If
        If UserConfiguration.Singleton.Gauge.Contains("ChordMax") Then
            If ChordExtremum = Utility.ChordExtremaValue.Minimum Then
                ChordExtremum = Utility.ChordExtremaValue.Both
            Else
                ChordExtremum = Utility.ChordExtremaValue.Maximum
            End If
        End If

        ' Without chord gauges the footer is an empty string.
        If Not ChordExtremum = Utility.ChordExtremaValue.None Then
            GaugeResult = Utility.ChordGauges(dispArray, ChordExtremum)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
        Else
            ResultString = ""
        End If

        'Pass the data to the chord graphs and overlay the chord graphs
        ChordGraph.Data = dispArray
        ' The configuration file is loaded after Data is set, so its settings apply to data
        ' already present.
        If IO.File.Exists(ConfigurationFile) Then
            ChordGraph.LoadConfiguration(ConfigurationFile)
            hasConfiguration = True
        End If

        ' The configured graph size is used when there is no configuration file, or always when
        ' OverrideConfigurationGraphSize is set.
        If Not hasConfiguration Or UserConfiguration.Singleton.OverrideConfigurationGraphSize Then
            ChordGraph.GraphSize = UserConfiguration.Singleton.GraphSize
        End If

        ChordGraph.Normalized = UserConfiguration.Singleton.NormalizeChords
        ' ImageDescription is the enum name with every underscore removed, e.g. _Diagonals gives
        ' "Diagonals".
        ChordGraph.ImageFilenameSuffix = ChordOutput.FilenameSuffix(ChordType)
        ChordGraph.ImageDescription = ChordType.ToString.Replace("_", "")

        ChordGraph.ShowLengthInPixels = LateralAxesInPixels
        ' In pixels the x axis shows whole numbers; otherwise the lateral unit decides: none 0,
        ' inch 2, millimeter 1, any other unit the default.
        If ChordGraph.ShowLengthInPixels Then
            ChordGraph.xDecimalPlaces = 0
        Else
            Select Case dispArray(0).lres_unit.name
                Case units.length.none.name
                    ChordGraph.xDecimalPlaces = 0
                Case units.length.inch.name
                    ChordGraph.xDecimalPlaces = 2
                Case units.length.millimeter.name
                    ChordGraph.xDecimalPlaces = 1
            End Select
        End If
        ' The y decimal places follow the displacement unit: mil 1, micron 0, any other unit the
        ' default.
        Select Case dispArray(0).unit.name
            Case units.length.mil.name
                ChordGraph.yDecimalPlaces = 1
            Case units.length.micron.name
                ChordGraph.yDecimalPlaces = 0
        End Select

        ChordGraph.WindowCaption = Header
        ' Drops only the first character of the enum name, e.g. _Diagonals gives "Position Along
        ' Diagonals".
        ChordGraph.xAxisTitle = "Position Along " & ChordType.ToString.Remove(0, 1)
        ChordGraph.yAxisTitle = "Displacement"
        ChordGraph.Header.Text = ChordGraph.WindowCaption
        ChordGraph.Footer.Text = ResultString
        ChordGraph.Footer.Size = 8
        ' With a fixed chord scale, both y limits come from the configuration in the displacement
        ' unit.
        If UserConfiguration.Singleton.FixedChordZScale Then
            ChordGraph.UseDefaultYMaximum = False
            ChordGraph.CustomYMaximum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZmaximum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
            ChordGraph.UseDefaultYMinimum = False
            ChordGraph.CustomYMinimum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZminimum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
        End If

        'Set defaults for colors
        If Not hasConfiguration Then
            ' Default colors apply only when no configuration file was loaded: series 0 to 4 get
            ' the listed colors, and any series beyond 4 keeps the color assigned to series 4,
            ' because no Case matches and nextColor is unchanged.
            Dim I As Integer
            Dim nextColor As Drawing.Color
            For I = 0 To ChordGraph.DataAppearance.Count - 1
                Select Case I
                    Case 0
                        nextColor = System.Drawing.Color.Red
                    Case 1
                        nextColor = System.Drawing.Color.Blue
                    Case 2
                        nextColor = System.Drawing.Color.FromArgb(29, 224, 31)
                    Case 3
                        nextColor = System.Drawing.Color.FromArgb(60, 213, 43)
                    Case 4
                        nextColor = System.Drawing.Color.FromArgb(142, 128, 113)
                End Select
                ChordGraph.DataAppearance.Item(I).LineColor = nextColor
                ChordGraph.DataAppearance.Item(I).LineWidth = 2
            Next
        End If

        ' Populate runs after all settings are applied and before Show.
        ChordGraph.Populate()

        ChordGraph.Show()
        System.Windows.Forms.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Builds a chord window for one line drawn on an image: the displacement is sampled between
    ''' the line's rounded end points and the series is labelled with the line's text.
    ''' </summary>
    Public Sub GenerateChordGraph( _
        ByVal Chord As LineAnnotation, _
        ByVal Displacement As VelmeRel.Algorithms.Displacement, _
        ByVal Header As String, _
        ByVal LateralAxisInPixels As Boolean)

        Dim I As Integer
        Dim ChordGraph As New frmZedGraph2DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
        ' No configuration file is used, so the configured graph size always applies and the
        ' default colors are always set.
        ChordGraph.GraphSize = UserConfiguration.Singleton.GraphSize
        ChordGraph.DataFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ChordDataFileFormatValue), UserConfiguration.Singleton.ChordDataFileFormat), VelmeRel.Graphing.Utility.ChordDataFileFormatValue)
        ChordGraph.ImageFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), UserConfiguration.Singleton.GraphFileFormat), VelmeRel.Graphing.Utility.ImageFileFormatValue)
        AddHandler ChordGraph.ImageSaved, AddressOf myChordGraph_ImageSaved
        AddHandler ChordGraph.DataSaved, AddressOf myChordGraph_DataSaved
        AddHandler ChordGraph.YUnitsChanged, AddressOf myChordGraph_YUnitsChanged
        AddHandler ChordGraph.NormalizedChanged, AddressOf myChordGraph_NormalizedChanged
        ChordGraph.MdiParent = Me

        'Air chord
        Dim dispArray As New List(Of VelmeRel.Algorithms.Displacement)
        ' End points are rounded to whole pixels before sampling, e.g. (10.6, 3.2) becomes (11,
        ' 3).
        dispArray.Add(New VelmeRel.Algorithms.Displacement(Displacement.chord(Point.Round(Chord.StartPoint), Point.Round(Chord.EndPoint))))
        ' The series Tag carries the line's label text.
        dispArray(0).Tag = Chord.LineLabel.Text
        ChordGraph.Data = dispArray

        'Are gauges requested?
        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
        Dim ResultString As String
        ' Chord gauges are chosen from ChordMin and ChordMax in the same way as in the
        ' predefined-chord overload.
        Dim ChordExtremum As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
        If UserConfiguration.Singleton.Gauge.Contains("ChordMin") Then
            ChordExtremum = Utility.ChordExtremaValue.Minimum
        End If
        If UserConfiguration.Singleton.Gauge.Contains("ChordMax") Then
            If ChordExtremum = Utility.ChordExtremaValue.Minimum Then
                ChordExtremum = Utility.ChordExtremaValue.Both
            Else
                ChordExtremum = Utility.ChordExtremaValue.Maximum
            End If
        End If

        If Not ChordExtremum = Utility.ChordExtremaValue.None Then
            GaugeResult = Utility.ChordGauges(dispArray, ChordExtremum)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
        Else
            ResultString = ""
        End If

        ChordGraph.Data = dispArray
        ChordGraph.Footer.Text = ResultString
        ChordGraph.Footer.Size = 8
        ' User-drawn chords always use the "_crd" file suffix and a generic x-axis title.
        ChordGraph.ImageFilenameSuffix = "_crd"
        ChordGraph.xAxisTitle = "Position Along Chord"
        ChordGraph.yAxisTitle = "Displacement"
        ChordGraph.WindowCaption = Header
        ChordGraph.Header.Text = ChordGraph.WindowCaption
        ChordGraph.Normalized = UserConfiguration.Singleton.NormalizeChords
        ChordGraph.ShowLengthInPixels = LateralAxisInPixels
        If ChordGraph.ShowLengthInPixels Then
            ChordGraph.xDecimalPlaces = 0
        Else
            Select Case dispArray(0).lres_unit.name
                Case units.length.none.name
                    ChordGraph.xDecimalPlaces = 0
                Case units.length.inch.name
                    ChordGraph.xDecimalPlaces = 2
                Case units.length.millimeter.name
                    ChordGraph.xDecimalPlaces = 1
            End Select
        End If
        Select Case dispArray(0).unit.name
            Case units.length.mil.name
                ChordGraph.yDecimalPlaces = 1
            Case units.length.micron.name
                ChordGraph.yDecimalPlaces = 0
        End Select
        If UserConfiguration.Singleton.FixedChordZScale Then
            ChordGraph.UseDefaultYMaximum = False
            ChordGraph.CustomYMaximum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZmaximum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
            ChordGraph.UseDefaultYMinimum = False
            ChordGraph.CustomYMinimum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZminimum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
        End If

        Dim nextColor As Drawing.Color
        ' Only one series is added here, so it is drawn red, 2 pixels wide.
        For I = 0 To ChordGraph.DataAppearance.Count - 1
            Select Case I
                Case 0
                    nextColor = System.Drawing.Color.Red
                Case 1
                    nextColor = System.Drawing.Color.Blue
                Case 2
                    nextColor = System.Drawing.Color.FromArgb(29, 224, 31)
                Case 3
                    nextColor = System.Drawing.Color.FromArgb(60, 213, 43)
                Case 4
                    nextColor = System.Drawing.Color.FromArgb(142, 128, 113)
            End Select
            ChordGraph.DataAppearance.Item(I).LineColor = nextColor
            ChordGraph.DataAppearance.Item(I).LineWidth = 2
        Next

        ChordGraph.Populate()

        ChordGraph.Show()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Builds one chord window with a series for each line in the list, each sampled between its
    ''' rounded end points and labelled with its text.
    ''' </summary>
    Public Sub GenerateChordGraph( _
        ByVal Chord As List(Of LineAnnotation), _
        ByVal Displacement As VelmeRel.Algorithms.Displacement, _
        ByVal Header As String, _
        ByVal LateralAxisInPixels As Boolean)

        Dim I As Integer
        Dim ChordGraph As New frmZedGraph2DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
        ChordGraph.GraphSize = UserConfiguration.Singleton.GraphSize
        ChordGraph.DataFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ChordDataFileFormatValue), UserConfiguration.Singleton.ChordDataFileFormat), VelmeRel.Graphing.Utility.ChordDataFileFormatValue)
        ChordGraph.ImageFileFormat = CType(System.Enum.Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), UserConfiguration.Singleton.GraphFileFormat), VelmeRel.Graphing.Utility.ImageFileFormatValue)
        AddHandler ChordGraph.ImageSaved, AddressOf myChordGraph_ImageSaved
        AddHandler ChordGraph.DataSaved, AddressOf myChordGraph_DataSaved
        AddHandler ChordGraph.YUnitsChanged, AddressOf myChordGraph_YUnitsChanged
        AddHandler ChordGraph.NormalizedChanged, AddressOf myChordGraph_NormalizedChanged
        ChordGraph.MdiParent = Me

        'Air chord
        Dim dispArray As New List(Of VelmeRel.Algorithms.Displacement)
        For I = 0 To Chord.Count - 1

            dispArray.Add(New VelmeRel.Algorithms.Displacement(Displacement.chord(Point.Round(Chord.Item(I).StartPoint), Point.Round(Chord.Item(I).EndPoint))))
            ' Each Tag is the label text of the line it came from.
            dispArray(I).Tag = Chord.Item(I).LineLabel.Text
        Next
        ChordGraph.Data = dispArray

        'Are gauges requested?
        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
        Dim ResultString As String
        Dim ChordExtremum As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
        If UserConfiguration.Singleton.Gauge.Contains("ChordMin") Then
            ChordExtremum = Utility.ChordExtremaValue.Minimum
        End If
        If UserConfiguration.Singleton.Gauge.Contains("ChordMax") Then
            If ChordExtremum = Utility.ChordExtremaValue.Minimum Then
                ChordExtremum = Utility.ChordExtremaValue.Both
            Else
                ChordExtremum = Utility.ChordExtremaValue.Maximum
            End If
        End If

        If Not ChordExtremum = Utility.ChordExtremaValue.None Then
            GaugeResult = Utility.ChordGauges(dispArray, ChordExtremum)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
        Else
            ResultString = ""
        End If

        ChordGraph.Data = dispArray
        ChordGraph.Footer.Text = ResultString
        ChordGraph.Footer.Size = 8
        ChordGraph.ImageFilenameSuffix = "_crd"
        ChordGraph.xAxisTitle = "Position Along Chord"
        ChordGraph.yAxisTitle = "Displacement"
        ChordGraph.WindowCaption = Header
        ChordGraph.Header.Text = ChordGraph.WindowCaption
        ChordGraph.Normalized = UserConfiguration.Singleton.NormalizeChords
        If UserConfiguration.Singleton.FixedChordZScale Then
            ChordGraph.UseDefaultYMaximum = False
            ChordGraph.CustomYMaximum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZmaximum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
            ChordGraph.UseDefaultYMinimum = False
            ChordGraph.CustomYMinimum = New VelmeRel.Utility.Single_w_unit(UserConfiguration.Singleton.FixedChordZminimum, CType(UserConfiguration.Singleton.DisplacementUnit, units.unit))
        End If

        ChordGraph.ShowLengthInPixels = LateralAxisInPixels
        If ChordGraph.ShowLengthInPixels Then
            ChordGraph.xDecimalPlaces = 0
        Else
            Select Case dispArray(0).lres_unit.name
                Case units.length.none.name
                    ChordGraph.xDecimalPlaces = 0
                Case units.length.inch.name
                    ChordGraph.xDecimalPlaces = 2
                Case units.length.millimeter.name
                    ChordGraph.xDecimalPlaces = 1
            End Select
        End If
        ' Matched by unit name text: "mil" gives 1 decimal place and "micron" 0.
        Select Case dispArray(0).unit.name
            Case "mil"
                ChordGraph.yDecimalPlaces = 1
            Case "micron"
                ChordGraph.yDecimalPlaces = 0
        End Select

        Dim nextColor As Drawing.Color
        ' Series 0 to 4 get the listed colors; series 5 and later keep the color of series 4.
        For I = 0 To ChordGraph.DataAppearance.Count - 1
            Select Case I
                Case 0
                    nextColor = System.Drawing.Color.Red
                Case 1
                    nextColor = System.Drawing.Color.Blue
                Case 2
                    nextColor = System.Drawing.Color.FromArgb(29, 224, 31)
                Case 3
                    nextColor = System.Drawing.Color.FromArgb(60, 213, 43)
                Case 4
                    nextColor = System.Drawing.Color.FromArgb(142, 128, 113)
            End Select
            ChordGraph.DataAppearance.Item(I).LineColor = nextColor
            ChordGraph.DataAppearance.Item(I).LineWidth = 2
        Next

        ChordGraph.Populate()

        ChordGraph.Show()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Saving an image from any chord window makes its format the default for all graph windows.
    ''' </summary>
    Private Sub myChordGraph_ImageSaved(ByVal sender As Ifrm2DDisplay, ByVal ImageFileFormat As VelmeRel.Graphing.Utility.ImageFileFormatValue)
        SetGraphImageFileFormat(ImageFileFormat)
    End Sub

    ''' <summary>
    ''' Stores the chord data format that was just used and applies it to every open chord window.
    ''' </summary>
    Private Sub myChordGraph_DataSaved(ByVal sender As Ifrm2DDisplay, ByVal DataFileFormat As VelmeRel.Graphing.Utility.ChordDataFileFormatValue)
        UserConfiguration.Singleton.ChordDataFileFormat = DataFileFormat.ToString
        Dim frm As Ifrm2DDisplay
        Dim Frms As List(Of frmZedGraph2DDisplay)
        Frms = ChordGraphSibling()
        For Each frm In Frms
            frm.DataFileFormat = DataFileFormat
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the chord footer from the data passed in by the window when its y unit changes;
    ''' with no chord gauges configured the footer is cleared.
    ''' </summary>
    Private Sub myChordGraph_YUnitsChanged(ByVal sender As Ifrm2DDisplay, ByVal PreviousUnits As units.length, ByVal CurrentUnits As units.length, ByVal Data As Collections.Generic.List(Of VelmeRel.Algorithms.Displacement))

        Dim ChordExtremum As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
        If UserConfiguration.Singleton.Gauge.Contains("ChordMin") Then
            ChordExtremum = Utility.ChordExtremaValue.Minimum
        End If
        If UserConfiguration.Singleton.Gauge.Contains("ChordMax") Then
            If ChordExtremum = Utility.ChordExtremaValue.Minimum Then
                ChordExtremum = Utility.ChordExtremaValue.Both
            Else
                ChordExtremum = Utility.ChordExtremaValue.Maximum
            End If
        End If

        Dim ResultString As String
        If Not ChordExtremum = Utility.ChordExtremaValue.None Then
            Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
            GaugeResult = Utility.ChordGauges(Data, ChordExtremum)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
        Else
            ResultString = ""
        End If
        Dim myChordGraph As frmZedGraph2DDisplay
        myChordGraph = CType(sender, frmZedGraph2DDisplay)

        ' FooterText is set on the concrete window type the sender is cast to.
        myChordGraph.FooterText = ResultString
    End Sub
    ''' <summary>
    ''' Rebuilds the chord footer from the currently displayed data when normalization is toggled,
    ''' so the gauges match what is plotted.
    ''' </summary>
    Private Sub myChordGraph_NormalizedChanged(ByVal sender As Ifrm2DDisplay, ByVal DisplayedData As Collections.Generic.List(Of VelmeRel.Algorithms.Displacement))
        Dim ChordExtremum As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
        If UserConfiguration.Singleton.Gauge.Contains("ChordMin") Then
            ChordExtremum = Utility.ChordExtremaValue.Minimum
        End If
        If UserConfiguration.Singleton.Gauge.Contains("ChordMax") Then
            If ChordExtremum = Utility.ChordExtremaValue.Minimum Then
                ChordExtremum = Utility.ChordExtremaValue.Both
            Else
                ChordExtremum = Utility.ChordExtremaValue.Maximum
            End If
        End If

        Dim ResultString As String
        If Not ChordExtremum = Utility.ChordExtremaValue.None Then
            Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
            ' Gauges are taken from DisplayedData, so they reflect the normalized or raw values
            ' currently shown.
            GaugeResult = Utility.ChordGauges(DisplayedData, ChordExtremum)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)
        Else
            ResultString = ""
        End If
        Dim myChordGraph As frmZedGraph2DDisplay
        myChordGraph = CType(sender, frmZedGraph2DDisplay)

        myChordGraph.FooterText = ResultString

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Asks for fit settings, removes a polynomial or sphere fit from a copy of the active surface,
    ''' and shows the result in a new surface window that inherits the source's appearance and Z
    ''' range.
    ''' </summary>
    Private Sub FitDataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The active MDI child is taken as the window whose context menu was used.
        Dim Surface1 As frmVTK3DDisplay = CType(Me.ActiveMdiChild, frmVTK3DDisplay)

        Dim dialog As IfrmFitData = New frmFitData()
        dialog.FitMethod = UserConfiguration.Singleton.FitDataMethod
        dialog.PolynomialOrder = UserConfiguration.Singleton.FitDataPolynomialOrder
        dialog.RetainMaskedPoints = UserConfiguration.Singleton.FitDataRetainMaskedPoints
        ' Sphere fitting is offered only when the surface has a lateral unit, since it needs a
        ' physical scale.
        dialog.AllowSphereFit = Not Surface1.Data(0).disp.lres_unit.is_none

        ' On OK the chosen method, order and masking option are stored and the configuration is
        ' saved at once, so they survive a restart.
        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            UserConfiguration.Singleton.FitDataMethod = dialog.FitMethod
            UserConfiguration.Singleton.FitDataPolynomialOrder = dialog.PolynomialOrder
            UserConfiguration.Singleton.FitDataRetainMaskedPoints = dialog.RetainMaskedPoints
            UserConfiguration.Singleton.Save(Globals.Singleton.UserConfigurationFilename)

            ' The filter works on a copy, so the source window's data is unchanged.
            Dim Disp As New zenvetra_disp(Surface1.Data(0))
            Select Case dialog.FitMethod
                Case frmFitData.FitMethodValue.Polynomial
                    Dim polynomialFilter As New VelmeRel.Algorithms.Filters.FitPlaneFilter(dialog.PolynomialOrder)
                    polynomialFilter.keep_mask_points = dialog.RetainMaskedPoints
                    ' Both fits go through the IFilter interface's apply, which works on the
                    ' copy's displacement matrix.
                    CType(polynomialFilter, VelmeRel.Algorithms.Filters.IFilter).apply(Disp.disp)
                Case frmFitData.FitMethodValue.Sphere
                    Dim SphereFilter As New VelmeRel.Algorithms.Filters.FitSphereFilter
                    SphereFilter.keep_mask_points = dialog.RetainMaskedPoints
                    CType(SphereFilter, VelmeRel.Algorithms.Filters.IFilter).apply(Disp.disp)

            End Select

            ' GetTempFileName creates a uniquely named .tmp file; it is renamed to
            ' .zenvetra_3dConfig and filled with the source window's settings for
            ' GenerateSurfaceGraph to load.
            Dim ConfigurationFile As String = IO.Path.GetTempFileName
            IO.File.Move(ConfigurationFile, IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig"))
            ConfigurationFile = IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig")
            Surface1.SaveConfiguration(ConfigurationFile)

            Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
            Dim ResultString As String
            ' Gauges are recomputed for the fitted data, so the footer describes the new surface.
            GaugeResult = Utility.CalculateSurfaceGauges(Disp.disp, UserConfiguration.Singleton.Gauge)
            ResultString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)


            Dim CaptionString As String
            ' The caption suffix is chosen from the polynomial order, e.g. order 2 gives "(2nd
            ' Order Surface Fit)".
            Select Case dialog.PolynomialOrder
                Case 1
                    CaptionString = Surface1.WindowCaption & " (1st Order Surface Fit)"
                Case 2
                    CaptionString = Surface1.WindowCaption & " (2nd Order Surface Fit)"
                Case 3
                    CaptionString = Surface1.WindowCaption & " (3rd Order Surface Fit)"
            End Select

            ' The source window's Z range carries over: an automatic limit, or a custom one with
            ' no unit, becomes an infinity (automatic), otherwise the custom value is converted
            ' into the window's Z unit.
            Dim Zmax As Single
            Dim Zmin As Single
            If Surface1.UseDefaultZMaximum Then
                Zmax = Single.PositiveInfinity
            Else
                If Surface1.CustomZMaximum IsNot Nothing AndAlso Not Surface1.CustomZMaximum.unit.is_none Then
                    Zmax = Surface1.CustomZMaximum.val_as(Surface1.zUnit)
                Else
                    Zmax = Single.PositiveInfinity
                End If
            End If

            If Surface1.UseDefaultZMinimum Then
                Zmin = Single.NegativeInfinity
            Else
                If Surface1.CustomZMinimum IsNot Nothing AndAlso Not Surface1.CustomZMinimum.unit.is_none Then
                    Zmin = Surface1.CustomZMinimum.val_as(Surface1.zUnit)
                Else
                    Zmin = Single.NegativeInfinity
                End If
            End If

            ' A wireframe source passes its view so the new window opens at the same camera angle;
            ' a contour source passes none, and the stored or configured view is used instead.
            If Surface1.DataAppearance.Item(0).Style = SurfaceAppearance.StyleValue.WireFrame Then
                GenerateSurfaceGraph(Disp, _
                    CaptionString, _
                    False, _
                    ConfigurationFile, _
                    ResultString, _
                    Surface1.ShowLateralAxesInPixels, _
                    Surface1.ImageDescription, _
                    Surface1.ImageFilenameSuffix, _
                    Surface1.zUnit, _
                    Zmax, _
                    Zmin, _
                    Surface1.View)
            Else
                GenerateSurfaceGraph(Disp, _
                    CaptionString, _
                    True, _
                    ConfigurationFile, _
                    ResultString, _
                    Surface1.ShowLateralAxesInPixels, _
                    Surface1.ImageDescription, _
                    Surface1.ImageFilenameSuffix, _
                    Surface1.zUnit, _
                    Zmax, _
                    Zmin)
            End If

            ' The temp configuration file is no longer needed once the new window has loaded it.
            If IO.File.Exists(ConfigurationFile) Then
                IO.File.Delete(ConfigurationFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Smooths a copy of the active surface with the shared smoothing filter and shows it in a new
    ''' window captioned "(Smoothed)", carrying over the source's appearance, Z range and, for
    ''' wireframe, its view.
    ''' </summary>
    Private Sub SmoothDisplacementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim CaptionString As String
        Dim GaugeString As String
        Dim Surface1 As frmVTK3DDisplay = CType(Me.ActiveMdiChild, frmVTK3DDisplay)

        ' Copying first keeps the source window's data unchanged.
        Dim Disp As New zenvetra_disp(Surface1.Data(0))
        ' The filter object comes from the Globals singleton, so every smoothing uses the same
        ' settings.
        Globals.Singleton.DisplacementSmoothingFilter.apply(Disp.disp)
        ' Same temp-file hand-off as Fit Data: the file is renamed to .zenvetra_3dConfig, filled
        ' from the source window and deleted after the new window is built.
        Dim ConfigurationFile As String = IO.Path.GetTempFileName
        IO.File.Move(ConfigurationFile, IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig"))
        ConfigurationFile = IO.Path.ChangeExtension(ConfigurationFile, "zenvetra_3dConfig")
        Surface1.SaveConfiguration(ConfigurationFile)

        Dim GaugeResult As Collections.Generic.List(Of VelmeRel.Utility.GaugeValue)
        GaugeResult = Utility.CalculateSurfaceGauges(Disp.disp, UserConfiguration.Singleton.Gauge)
        GaugeString = Utility.GaugeResultsToString(GaugeResult, UserConfiguration.Singleton.GaugeDisplayOrientation)

        ' Custom Z limits are converted to the source window's Z unit; automatic or unitless
        ' limits become infinities so the new window picks its own range.
        Dim Zmax As Single
        Dim Zmin As Single
        CaptionString = Surface1.WindowCaption & " (Smoothed)"
        If Surface1.UseDefaultZMaximum Then
            Zmax = Single.PositiveInfinity
        Else
            If Surface1.CustomZMaximum IsNot Nothing AndAlso Not Surface1.CustomZMaximum.unit.is_none Then
                Zmax = Surface1.CustomZMaximum.val_as(Surface1.zUnit)
            Else
                Zmax = Single.PositiveInfinity
            End If
        End If

        If Surface1.UseDefaultZMinimum Then
            Zmin = Single.NegativeInfinity
        Else
            If Surface1.CustomZMinimum IsNot Nothing AndAlso Not Surface1.CustomZMinimum.unit.is_none Then
                Zmin = Surface1.CustomZMinimum.val_as(Surface1.zUnit)
            Else
                Zmin = Single.NegativeInfinity
            End If
        End If

        ' Wireframe sources pass their view and become wireframe graphs; every other style becomes
        ' a contour graph.
        If Surface1.DataAppearance.Item(0).Style = SurfaceAppearance.StyleValue.WireFrame Then
            GenerateSurfaceGraph(Disp, _
                CaptionString, _
                False, _
                ConfigurationFile, _
                GaugeString, _
                Surface1.ShowLateralAxesInPixels, _
                Surface1.ImageDescription, _
                Surface1.ImageFilenameSuffix, _
                Surface1.zUnit, _
                Zmax, _
                Zmin, _
                Surface1.View)
        Else
            GenerateSurfaceGraph(Disp, _
                CaptionString, _
                True, _
                ConfigurationFile, _
                GaugeString, _
                Surface1.ShowLateralAxesInPixels, _
                Surface1.ImageDescription, _
                Surface1.ImageFilenameSuffix, _
                Surface1.zUnit, _
                Zmax, _
                Zmin)
        End If

        ' The new window has already read the configuration file, so it can be deleted here.
        If IO.File.Exists(ConfigurationFile) Then
            IO.File.Delete(ConfigurationFile)
        End If

    End Sub

    ''' <summary>
    ''' The extension must match exactly, including case, so a dragged "Part.ZENVETRA_DISP" counts as
    ''' unsupported.
    ''' </summary>
    Private Function FileTypeSupported(ByVal Filename) As Boolean
        Dim fileFt As VelmeRel.Utility.FileType
        ' Every supported type is tried; the first exact extension match returns True.
        For Each fileFt In SupportedFileType
            'Make sure extension has correct prefix (.zenvetra_phase or .zenvetra_disp)
            If IO.Path.GetExtension(Filename) = "." & fileFt.Extension Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Shows the user manual PDF from the Program Files folder inside a web browser control in an
    ''' MDI child window, or reports an error if the file is absent.
    ''' </summary>
    Private Sub UserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManualToolStripMenuItem.Click
        Dim UserGuidePath As String
        Dim Browser As System.Windows.Forms.WebBrowser
        Dim Window As Form
        ' The path is fixed under the Program Files special folder; no other location is searched.
        UserGuidePath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Velmerel\User Manuals\Surface Analysis User Manual.pdf"
        If IO.File.Exists(UserGuidePath) Then
            Window = New Form
            Window.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
            Window.Size = New Size(650, 844)
            Window.Text = "User Manual"
            Browser = New System.Windows.Forms.WebBrowser
            Browser.Dock = DockStyle.Fill
            Browser.Navigate(UserGuidePath)
            Window.Controls.Add(Browser)
            ' The manual window is an MDI child, so CloseAllChildren closes it along with the
            ' rest.
            Window.MdiParent = Me
            Window.Show()
        Else
            MessageBox.Show("User Manual PDF document not found.", "Help Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    'The ISimpleTreeView class has a hard time processing a close mdi child event
    'A frmMain_FormClosing event is not passed to this event
    'A WM_CLOSE event message is received by this method
    'The CloseAllChildren() method does not catch this close event so we need to catch it here.
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The exit question, asked when ConfirmProgramExit is set, comes before CloseAllChildren runs, so answering No leaves every
        ' child window and its unsaved changes as they were.
        Const wm_Close As Integer = &H10
        ' Only WM_CLOSE (&H10) is intercepted; every other message goes straight to the base
        ' WndProc.
        Select Case m.Msg
            Case wm_Close
                ' With ConfirmProgramExit off, the question is skipped and treated as Yes.
                Select Case If(UserConfiguration.Singleton.ConfirmProgramExit, MessageBox.Show("Are you sure you want to Exit?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question), DialogResult.Yes)
                    Case Windows.Forms.DialogResult.Yes
                        ' CloseAllChildren(True) ends the process with End once it finishes, so
                        ' the base call after it runs only if that method returns.
                        CloseAllChildren(True)
                        MyBase.WndProc(m)
                    Case Windows.Forms.DialogResult.No
                        Exit Sub
                End Select

            ' All other messages get the default Form handling.
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

End Class
