' Runs the thermal profiler form's lifetime, its menus and its save dialogs. On each activation
' the form switches the shared ROI viewer between part-tracking mode and single-ROI mode. On
' closing it asks for confirmation, stores the recent profile list and calls CleanUp to detach the
' engine events and the shared viewers. Each save dialog returns a chosen filename or directory,
' and the matching save routine writes the image through a file stream; the dialogs share the
' form-level message box fields. The View menu items, their shortcut keys and Ctrl+Tab resize the
' cells of TableLayoutPanel1 to show one quadrant, and Split sets the cells back to equal sizes.
Imports System.IO
Imports Path = System.IO.Path
Imports Directory = System.IO.Directory
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Threading

Imports Velmerel.StudioControls.ROIViewer

Imports VelmeRel.Utility
Imports VelmeRel.Utility.Misc
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Graphing

Imports Atalasoft.Imaging.Annotate

Imports ZedGraph

Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

#Region " Flags "

#End Region ' Flags

#Region " Helpers "


#Region " Part Tracking "

    ' zenvetraKey <-> zenvetraKey

    ' {tp index, tp ref} <-> Roi
#End Region ' Part Tracking

#End Region ' Helpers



#Region " Form Methods "

    ''' <summary>
    ''' Called on every activation. It picks the ROI viewer mode from the part-tracking state and
    ''' compares that state with the one seen last time, so the switch-over work runs only when the
    ''' state changes.
    ''' </summary>
    Private Sub frmThermalProfiler_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' While a profile is running, the viewer and the tabs are left as they are.
        If ThermalProfiler.singleton.IsRunning Then
            Exit Sub
        End If

        ' Wire bonder metrology equipment skips all ROI viewer setup.
        If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.WireBonderMetrology Then
            Exit Sub
        End If

        ' The viewer shows ROI names only while tracking is enabled. With tracking on, the method
        ' sets tracking mode and returns early, so the single-ROI setup below runs only when
        ' tracking is off or unavailable.
        If PartTrackingAvailable Then
            Globals.Singleton.ROIViewer.ROInamesVisible = Globals.Singleton.PartTrackingForm.PartTrackingEnabled
            If Globals.Singleton.PartTrackingForm.PartTrackingEnabled Then
                ' Tabs are cleared only on the change from untracked to tracked, so tracked tabs
                ' survive repeated activations.
                If PartTrackingEnabledAtLastFormActivation = False Then
                    TabControl1.TabPages.Clear()
                End If
                PartTrackingEnabledAtLastFormActivation = True

                ' A null or empty tracked list leaves the viewer with no ROI data rather than
                ' stale single-ROI data.
                If TrackedROIs Is Nothing OrElse TrackedROIs.Count < 1 Then
                    Globals.Singleton.ROIViewer.ROIData = Nothing
                End If

                ' Filter value 7 is set in tracking mode, and 3 in the untracked path below.
                Globals.Singleton.ROIViewer.ContextMenuFilter = 7
                Exit Sub
            End If
        End If

        ' Part tracking is turned off or the Part tracking App is not present

        If PartTrackingEnabledAtLastFormActivation Then
            ' Part tracking must have just been turned off
            zenvetraPhaseFileLookup.Clear()
            ' The tabs and the tracked ROIs are cleared together with the lookup, so the untracked
            ' mode starts with no tracked state.
            TabControl1.TabPages.Clear()
            TrackedROIs.Clear()
        End If
        ' Recording False here makes the next activation with tracking enabled clear the tabs
        ' again.
        PartTrackingEnabledAtLastFormActivation = False

        Globals.Singleton.ROIViewer.ContextMenuFilter = 3
        Globals.Singleton.ROIViewer.PhaseVisible = False
        Globals.Singleton.ROIViewer.ROInamesVisible = False
        ' Rebuilds the untracked single-ROI display after the viewer is set to hide phase and
        ' names.
        UpdateSingleROI()
    End Sub


    ''' <summary>
    ''' Closing is refused while a profile runs, and otherwise needs a Yes answer. Only a confirmed
    ''' close saves the recent list and calls CleanUp.
    ''' </summary>
    Private Sub frmThermalProfiler_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ThermalProfiler.singleton.IsRunning Then
            ' Cancelling keeps the form open, so the profiler's event handlers stay attached while
            ' it runs.
            e.Cancel = True
            MessageBox.Show("App cant be closed while profiling")
            Exit Sub
        End If

        Dim myMessageBoxButtons As MessageBoxButtons
        Dim myMessageBoxTitle As String
        Dim myMessageBoxMessage As String
        Dim myMessageBoxIcon As MessageBoxIcon

        myMessageBoxMessage = "Are you sure you want to exit?"
        myMessageBoxTitle = Me.Text
        myMessageBoxButtons = MessageBoxButtons.YesNo
        myMessageBoxIcon = MessageBoxIcon.Question

        If MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon) = Windows.Forms.DialogResult.Yes Then

            'Export the Recent Profile List
            If myRecentProfile.Count > 0 Then
                ' When the list is empty the stored RecentProfile value is not overwritten.
                UserConfiguration.Singleton.RecentProfile = myRecentProfile.Export()
            End If

            CleanUp()

        Else
            ' Answering No cancels the close, and CleanUp is not called.
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Removes every engine and profiler handler this form added to the EventMgr singleton, so the
    ''' shared manager no longer calls into the closed form. It then takes the shared Globals
    ''' viewers out of this form's layout, so they are not disposed along with the form's controls.
    ''' Finally it resets the thermal source and clears the tabs.
    ''' </summary>
    Public Sub CleanUp()
        ' Unhitch Events

        RemoveHandler EventMgr.singleton().ANALYSIS_END, AddressOf Me.Engine_ANALYSIS_END
        RemoveHandler EventMgr.singleton().CAMERA_IMAGE, AddressOf Me.Engine_CAMERA_IMAGE
        RemoveHandler EventMgr.singleton().DAQ_RESULT, AddressOf Me.Engine_DAQ_RESULT
        RemoveHandler EventMgr.singleton().ENGINE_STATE_CHANGED, AddressOf Me.Engine_ENGINE_STATE_CHANGED
        RemoveHandler EventMgr.singleton().PROFILE_COMPLETE, AddressOf Me.ThermalProfiler_COMPLETE
        RemoveHandler EventMgr.singleton().PROFILE_ERROR, AddressOf Me.ThermalProfiler_ERROR
        RemoveHandler EventMgr.singleton().PROFILE_STEP, AddressOf Me.ThermalProfiler_STEP
        RemoveHandler EventMgr.singleton().PROFILE_STOP, AddressOf Me.ThermalProfiler_STOP
        RemoveHandler EventMgr.singleton().PROFILER_STATE_CHANGED, AddressOf Me.ThermalProfiler_STATE_CHANGED

        ' When the DIC camera panel exists, both annotate viewers are taken out of it and the
        ' panel itself is removed. Otherwise only the single ROI viewer is hosted here.
        If Not tlpDICcameras Is Nothing Then
            tlpDICcameras.Controls.Remove(Globals.Singleton.AnnotateViewer1)
            tlpDICcameras.Controls.Remove(Globals.Singleton.AnnotateViewer2)
            Me.TableLayoutPanel1.Controls.Remove(tlpDICcameras)
        Else
            Me.TableLayoutPanel1.Controls.Remove(Globals.Singleton.ROIViewer)

        End If

        ' Lets pending window messages from the control removals run before the configuration is
        ' changed.
        Application.DoEvents()


        ' Leaves the stored thermal source set to temperature profile for the next user of the
        ' configuration.
        UserConfiguration.Singleton.ThermalSource = AnalysisEngine.ThermalSource_t.Temperature_Profile

        clear_tabs()
    End Sub

    Private Sub frmThermalProfiler_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub


    Private Sub Table_Loading(ByVal PercentComplete As Integer)
    End Sub

    Private Sub Table_Loaded()
    End Sub

    Private Sub Graph_Loading(ByVal PercentComplete As Integer)
    End Sub

    Private Sub Graph_Loaded()
    End Sub

#End Region ' Form Methods

#Region " CircularProfileRecentFileList "

    ''' <summary>
    ''' Opens the profile picked from the recent list. On success it returns at once. A missing file
    ''' or any exception from OpenProfile shows an error and removes that entry from the list.
    ''' </summary>
    Private Sub mRecentProfiles_FileSelected(ByVal Filename As String, _
                                           ByVal FileItemIndex As Integer) Handles myRecentProfile.FileSelected
        If File.Exists(Filename) Then

            Try
                OpenProfile(Filename)
                Exit Sub

            Catch ex As Exception
                ' Every exception is reported as a corrupt profile, whatever its cause.
                myMessageBoxMessage = "Cannot open" & ControlChars.Cr & ControlChars.Cr & Filename & ControlChars.Cr & ControlChars.Cr & "The profile is corrupt."
            End Try

        Else
            myMessageBoxMessage = "Cannot open" & ControlChars.Cr & ControlChars.Cr & Filename & ControlChars.Cr & ControlChars.Cr & "The profile name or path is not valid."
        End If


        ' Reached only on failure. The entry is removed by its index after the message is closed.
        MessageBox.Show(myMessageBoxMessage, "Thermal Profiler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Remove this Filename from myRecentProfile
        myRecentProfile.Remove(FileItemIndex)

    End Sub

    ''' <summary>
    ''' Exports the output profile to the chosen .txt file and returns that file's directory. The
    ''' suggested name is the loaded input profile's name without extension, then " - ", then the
    ''' first recent prefix name, for example "PartA - Run1" for PartA.txt and prefix Run1.
    ''' </summary>
    Private Function LaunchSaveOutputProfileDialog(Optional ByVal InitialDirectory As String = "") As String
        'Procedure : LaunchSaveOutputProfileDialog
        'Purpose   : This procedure launches a new save file dialog.
        'Inputs    : InitialDirectory     [String]
        'Outputs   : Directory of the saved profile

        Dim mySaveFileDialog As New SaveFileDialog
        ' The dialog itself asks before replacing an existing file.
        mySaveFileDialog.OverwritePrompt = True
        mySaveFileDialog.Filter = "Output Temperature Profiles (*.txt)|*.txt"
        mySaveFileDialog.Title = "Save Output Profile"

        ' An initial directory that is empty or does not exist is ignored, and the dialog uses its
        ' default location.
        If Not String.IsNullOrEmpty(InitialDirectory) AndAlso Directory.Exists(InitialDirectory) Then
            mySaveFileDialog.InitialDirectory = InitialDirectory
        End If

        ' Needs a loaded input profile and at least one entry in RecentPrefixName, because Item(0)
        ' is read.
        mySaveFileDialog.FileName = Path.GetFileNameWithoutExtension(myLoadedInputProfile.SourceFilename) & " - " & UserConfiguration.Singleton.RecentPrefixName.Item(0)

        If mySaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The extension check ignores case, so "Result.TXT" passes.
            If Not Path.GetExtension(mySaveFileDialog.FileName).ToLower = ".txt" Then
                myMessageBoxMessage = "The file cannot be saved." & ControlChars.Cr & "Invalid filename specified."
                myMessageBoxTitle = "Save Profile Error"
                myMessageBoxButtons = MessageBoxButtons.RetryCancel
                myMessageBoxIcon = MessageBoxIcon.Error

                Select Case MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon)
                    Case Windows.Forms.DialogResult.Retry
                        ' Retry opens a fresh dialog with no initial directory. The caller gets
                        ' String.Empty whatever the retry does.
                        LaunchSaveOutputProfileDialog("")
                        Return String.Empty
                    Case Windows.Forms.DialogResult.Cancel
                        Return String.Empty
                End Select
            End If

            ' The file is written with the export arguments fixed at 0 and 0.
            myOutputProfile.Export(mySaveFileDialog.FileName, 0, 0)
            Return Path.GetDirectoryName(mySaveFileDialog.FileName)
        End If
    End Function

    ''' <summary>
    ''' Saves the whole ZedGraph master pane as a bitmap or JPEG and returns the folder it was
    ''' written to.
    ''' </summary>
    Private Function LaunchGraphSaveDialog(Optional ByVal InitialDirectory As String = "") As String
        'Procedure : LaunchGraphSaveDialog
        'Purpose   : This procedure launches a new save file dialog.
        'Inputs    : InitialDirectory     [String]
        'Outputs   : Directory of the saved graph

        Dim mySaveFileDialog As New SaveFileDialog
        mySaveFileDialog.Title = "Save Profile Graph"

        ' The list order must match the filter order, because FilterIndex is used below to pick an
        ' entry from this list.
        Dim mySupportedImageFileType As New List(Of FileType)

        mySupportedImageFileType.Add(New FileType("bmp", "Bitmap"))
        mySupportedImageFileType.Add(New FileType("jpg", "JPEG"))

        Dim myFileTypeFilter As String

        ' **** INPUT FILE TYPE DIALOG FILTER ****

        For Each myFileType In mySupportedImageFileType
            ' Each type adds "Description Files (*.ext)|*.ext|", which gives "Bitmap Files
            ' (*.bmp)|*.bmp|JPEG Files (*.jpg)|*.jpg|" for the two types.
            myFileTypeFilter &= myFileType.Description & " Files (*." & myFileType.Extension & ")|*." & myFileType.Extension & "|"
        Next

        ' Drops the trailing "|", which the dialog filter does not allow.
        myFileTypeFilter = myFileTypeFilter.Remove(myFileTypeFilter.Length - 1, 1)

        mySaveFileDialog.Filter = myFileTypeFilter
        mySaveFileDialog.InitialDirectory = UserConfiguration.Singleton.OutputPath

        mySaveFileDialog.FileName = Path.GetFileNameWithoutExtension(myLoadedInputProfile.SourceFilename) & " - " & UserConfiguration.Singleton.RecentPrefixName.Item(0)


        If mySaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim myFilename As String = mySaveFileDialog.FileName
            ' FilterIndex is 1-based, so 1 selects "bmp". The file's extension is compared with
            ' case, so "Graph.BMP" does not match ".bmp" and brings up the retry prompt.
            If Not Path.GetExtension(myFilename) = "." & mySupportedImageFileType(mySaveFileDialog.FilterIndex - 1).Extension.ToLower Then
                myMessageBoxMessage = "The file cannot be saved." & ControlChars.Cr & "Invalid filename specified."
                myMessageBoxTitle = "Save Profile Error"
                myMessageBoxButtons = MessageBoxButtons.RetryCancel
                myMessageBoxIcon = MessageBoxIcon.Error

                Select Case MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon)
                    Case Windows.Forms.DialogResult.Retry
                        ' Retry reopens the dialog in the rejected file's folder, and String.Empty
                        ' is returned to the caller.
                        LaunchGraphSaveDialog(Path.GetDirectoryName(myFilename))
                        Return String.Empty
                    Case Windows.Forms.DialogResult.Cancel
                        Return String.Empty
                End Select
            End If

            ' Renders the whole master pane, all panes included, into one image.
            Dim bmp As Image = ZedGraphControl1.MasterPane.GetImage()
            ' The image format is taken from the filename's extension.
            Dim format As ImageFormat = VelmeRel.Graphing.Utility.ImageFilenameToImageFormat(myFilename)
            ' Through a stream, so a path written with backslashes is found as other file access finds it.
            Using fs As New FileStream(myFilename, FileMode.Create)
                bmp.Save(fs, format)
            End Using

            Return Path.GetDirectoryName(myFilename)
        End If
    End Function


#End Region

#Region " Command Toolbar Buttons "


    ''' <summary>
    ''' Builds a two-line graph title from the file name without its folder or extension and the
    ''' prefix. For example "C:\p\Board7.txt" with prefix "Run1" gives "Board7", a line feed, then
    ''' "Run1". An empty prefix gives just "Board7".
    ''' </summary>
    Private Function DeriveGraphTitle(ByVal ProfileFilename As String, ByVal PrefixName As String) As String
        Dim myGraphTitle As String

        myGraphTitle = Path.GetFileNameWithoutExtension(ProfileFilename)

        If PrefixName <> "" Then
            myGraphTitle &= ControlChars.Lf & PrefixName
        End If

        Return myGraphTitle
    End Function

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        LaunchOpenProfileDialog()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TherMoireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub CoolMoireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


#End Region

#Region " Save Image Menu Click Handlers "

    ''' <summary>
    ''' Only a right click opens the context menu; other buttons do nothing.
    ''' </summary>
    Private Sub tsslOutputPath_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsslOutputPath.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The click's X and Y are used as coordinates on StatusStrip1.
            myContextMenuStrip.Show(StatusStrip1, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Suggests a filename from the selected tab, then saves the image of whichever annotate viewer
    ''' opened the context menu. A phase viewer saves a bitmap; a displacement viewer saves a bitmap
    ''' or a JPEG.
    ''' </summary>
    Private Sub SaveImageAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Right-clicked context menu object
        Dim mySender As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)

        ' Containing (right-clicked) context menu
        Dim myContextMenuStrip As ContextMenuStrip = DirectCast(mySender.Owner, ContextMenuStrip)

        ' Context menu's source control (annotateviewer)
        Dim myAnnViewer As AnnotateViewer = myContextMenuStrip.SourceControl

        Dim myInitialTitle As String

        ' In tracked mode the title comes from the phase file lookup. Its key is the 1-based tab
        ' number, a comma and the selected ROI, so tab index 0 with ROI "R3" looks up "1,R3". A
        ' missing key throws.
        If zenvetraPhaseFileLookup.Count > 0 Then
            ' Tracked ROIs

            ' key is {tPindex , ROIkey}
            ' do a key lookup of {tP index , mSelectedROI}
            myInitialTitle = IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFileLookup((TabControl1.SelectedIndex + 1).ToString & "," & mSelectedROI))
        Else
            ' Not tracked ROIs
            Dim myTabTitle As String
            Dim myTPindex As String
            Dim myTP As String

            myTabTitle = TabControl1.SelectedTab.Text

            ' The first space-separated word of the tab text must be an integer. It is padded to
            ' five digits, so "12" becomes "00012".
            myTPindex = CInt(myTabTitle.Split(" "c)(0)).ToString("D5")

            ' Takes the text after the first "(" and drops its last three characters, so for a tab
            ' text such as "12 s (85°C)" the segment "85°C)" becomes "85". Text that is not
            ' numeric makes CInt throw.
            myTP = CInt(myTabTitle.Split("("c)(1).Remove(myTabTitle.Split("("c)(1).Length - 3, 3)).ToString("F0")

            ' Using that example with prefix "Run1", the result is "Run1_00012s(85C)".
            myInitialTitle = UserConfiguration.Singleton.RecentPrefixName.Item(0) & "_" & myTPindex & "s" & "(" & myTP & "C)"
        End If
        Dim myNewFilename As String

        ' Only the two viewer names below do anything. For any other source control nothing is
        ' saved, and a cancelled dialog returns an empty name, which also skips the save.
        Select Case myAnnViewer.Name
            Case "annvwrPhase"
                myNewFilename = LaunchPhaseImageSaveDialog(myInitialTitle, UserConfiguration.Singleton.OutputPath)
                If Not String.IsNullOrEmpty(myNewFilename) Then
                    SavePhaseImage(myNewFilename, myAnnViewer.Image.GetBitmap)
                End If
            Case "annvwrDisplacement"
                myNewFilename = LaunchDisplacementImageSaveDialog(myInitialTitle, UserConfiguration.Singleton.OutputPath)
                If Not String.IsNullOrEmpty(myNewFilename) Then
                    SaveDisplacementImage(myNewFilename, myAnnViewer.Image.GetBitmap)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Writes the image as a bitmap and creates or overwrites the file.
    ''' </summary>
    Private Sub SavePhaseImage(ByVal Filename As String, ByVal Image As Image)
        'Procedure : SavePhaseImage
        'Purpose   : This function saves the given Image to the specified bitmap file.
        'Inputs    : Filename, Image
        'Outputs   : na

        If String.IsNullOrEmpty(Filename) Then
            ' Arguments are checked before the stream opens, so a bad call leaves no empty file
            ' behind.
            Throw New ArgumentNullException("Filename")
        ElseIf Image Is Nothing Then
            Throw New ArgumentNullException("Image")
        ElseIf Not Path.GetExtension(Filename).ToLower = ".bmp" Then
            Throw New Exception("Unsupported image file format: *." & Path.GetExtension(Filename).ToLower)
        End If

        Dim myImageFormat As ImageFormat
        myImageFormat = ImageFormat.Bmp


        ' FileMode.Create truncates any existing file of that name.
        Using fs As New FileStream(Filename, FileMode.Create)
            Image.Save(fs, ImageFormat.Bmp)
        End Using
    End Sub


    ''' <summary>
    ''' Returns the chosen .bmp filename, or String.Empty when the error prompt is cancelled. Retry
    ''' calls this method again until a valid name or Cancel is given.
    ''' </summary>
    Private Function LaunchPhaseImageSaveDialog(ByVal InitialFilename As String, Optional ByVal InitialDirectory As String = "") As String
        'Procedure : LaunchPhaseImageSaveDialog
        'Purpose   : This procedure launches a new save file dialog.
        'Inputs    : InitialFilename, InitialDirectory     [String]
        'Outputs   : Selected filename

        Dim mySaveFileDialog As New SaveFileDialog
        mySaveFileDialog.Title = "Save Phase Image"
        mySaveFileDialog.Filter = "Bitmap Files (*.bmp)|*.bmp"
        mySaveFileDialog.FileName = InitialFilename

        ' An empty InitialDirectory leaves the dialog's default folder in place.
        If Not String.IsNullOrEmpty(InitialDirectory) Then
            mySaveFileDialog.InitialDirectory = InitialDirectory
        End If

        ' The name is only returned here; SavePhaseImage does the writing.
        If mySaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim myFilename As String = mySaveFileDialog.FileName

            ' Make sure extension is preserved
            If Not Path.GetExtension(myFilename).ToLower = ".bmp" Then

                myMessageBoxMessage = "The file cannot be saved." & ControlChars.Cr & "Invalid filename specified."
                myMessageBoxTitle = "Save Phase Image Error"
                myMessageBoxButtons = MessageBoxButtons.RetryCancel
                myMessageBoxIcon = MessageBoxIcon.Error

                Select Case MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon)
                    Case Windows.Forms.DialogResult.Retry
                        ' The retry keeps the rejected name and opens in its folder. Its result is
                        ' passed back.
                        Return LaunchPhaseImageSaveDialog(myFilename, Path.GetDirectoryName(myFilename))
                    Case Windows.Forms.DialogResult.Cancel
                        Return String.Empty
                End Select
            End If

            Return myFilename
        End If
    End Function


    ''' <summary>
    ''' Accepts any extension found in SupportedImageFileType, compared without case. It then maps
    ''' ".bmp" and ".jpg" to their image formats and writes the file through a stream.
    ''' </summary>
    Private Sub SaveDisplacementImage(ByVal Filename As String, ByVal Image As Image)
        'Procedure : SaveDisplacementImage
        'Purpose   : This function saves the given Image to the specified file in the format
        '            given by the file extension.
        'Inputs    : Filename, Image
        'Outputs   : na

        If String.IsNullOrEmpty(Filename) Then
            Throw New ArgumentNullException("Filename")
        ElseIf Image Is Nothing Then
            Throw New ArgumentNullException("Image")
        End If

        Dim myImageFormat As ImageFormat
        Dim myExtension As String

        ' The first matching entry jumps past the throw. If no entry matches, the loop ends and
        ' the throw below runs.
        For Each myFileType In SupportedImageFileType
            myExtension = Path.GetExtension(Filename).ToLower
            If myExtension = "." & myFileType.Extension.ToLower Then
                GoTo SaveImage
            End If
        Next

        ' Reached only when the extension is in none of the supported types.
        Throw New Exception("Unsupported image file format: *." & Path.GetExtension(Filename).ToLower)

SaveImage:
        ' myExtension holds the lower-cased extension from the loop, so ".JPG" selects the JPEG
        ' format.
        Select Case myExtension
            Case ".bmp"
                myImageFormat = ImageFormat.Bmp
            Case ".jpg"
                myImageFormat = ImageFormat.Jpeg
        End Select

        Using fs As New FileStream(Filename, FileMode.Create)
            Image.Save(fs, myImageFormat)
        End Using
    End Sub

    ''' <summary>
    ''' Works like the phase dialog, but the filter is built from SupportedImageFileType, and the
    ''' chosen filter decides which extension is required.
    ''' </summary>
    Private Function LaunchDisplacementImageSaveDialog(ByVal InitialFilename As String, Optional ByVal InitialDirectory As String = "") As String
        'Procedure : LaunchDisplacementImageSaveDialog
        'Purpose   : This procedure launches a new save file dialog.
        'Inputs    : InitialFilename, InitialDirectory     [String]
        'Outputs   : Selected filename

        Dim mySaveFileDialog As New SaveFileDialog
        mySaveFileDialog.Title = "Save Displacement Image"

        Dim myFileTypeFilter As String

        ' **** INPUT FILE TYPE DIALOG FILTER ****
        For Each myFileType In SupportedImageFileType
            ' Builds the same "Description Files (*.ext)|*.ext|" pattern as the graph dialog, one
            ' pair per supported type.
            myFileTypeFilter &= myFileType.Description & " Files (*." & myFileType.Extension & ")|*." & myFileType.Extension & "|"
        Next
        ' Removes the trailing separator, and also assumes the list is not empty.
        myFileTypeFilter = myFileTypeFilter.Remove(myFileTypeFilter.Length - 1, 1)

        ' **** SET IMAGE SAVE DIALOG FILTER ****
        mySaveFileDialog.Filter = myFileTypeFilter
        mySaveFileDialog.FileName = InitialFilename

        ' **** If Provided, USE THE INITIAL DIRECTORY FOR THE FILE DIALOG ****
        If Not String.IsNullOrEmpty(InitialDirectory) Then
            mySaveFileDialog.InitialDirectory = InitialDirectory
        End If

        If mySaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The extension must match the selected filter's entry, with case, as FilterIndex
            ' minus one.
            Dim myFilename As String = mySaveFileDialog.FileName

            ' **** VERIFY THE FILENAME HAS A PROPER EXTENSION ****
            If Not Path.GetExtension(myFilename) = "." & SupportedImageFileType.Item(mySaveFileDialog.FilterIndex - 1).Extension.ToLower Then
                myMessageBoxMessage = "The file cannot be saved." & ControlChars.Cr & "Invalid filename specified."
                myMessageBoxTitle = "Save Displacement Image Error"
                myMessageBoxButtons = MessageBoxButtons.RetryCancel
                myMessageBoxIcon = MessageBoxIcon.Error

                Select Case MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon)
                    Case Windows.Forms.DialogResult.Retry
                        ' Retry keeps the rejected name, opens in its folder and passes the nested
                        ' result back.
                        Return LaunchDisplacementImageSaveDialog(myFilename, Path.GetDirectoryName(myFilename))
                    Case Windows.Forms.DialogResult.Cancel
                        Return String.Empty
                End Select
            End If

            Return myFilename
        End If
    End Function
#End Region

#Region " View Menu Click Handlers "

    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the output folder in a maximized Explorer window.
        LaunchExplorer(UserConfiguration.Singleton.OutputPath, FormWindowState.Maximized, "")
    End Sub

#End Region

#Region " Tasks Menu Click Handlers "

    Private Sub AlarmAcknowledgeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

#Region " Camera Image Object Help Methods "

    ''' <summary>
    ''' Grows the given quadrant one step along 25, 33.34, 50, 66.67, 75, 100, then back to 50, and
    ''' gives the other column and row the remainder out of 100. This happens only when the column
    ''' width and the row height are already equal; otherwise the row or the column is first matched
    ''' to the other.
    ''' </summary>
    Private Sub AdjustPanels(ByVal Column As Integer, ByVal Row As Integer)

        ' The layout is treated as two columns and two rows, so 1 - n picks the other index.
        Dim myPreviousColumn As Integer = 1 - Column
        Dim myPreviousRow As Integer = 1 - Row
        Dim myNewRowSplitPercent As Single
        Dim myNewColumnSplitPercent As Single
        Dim myCurrentColSplit As Single = TableLayoutPanel1.ColumnStyles.Item(Column).Width
        Dim myCurrentRowSplit As Single = TableLayoutPanel1.RowStyles.Item(Row).Height

        ' With both at 50 the step gives 66.67, and the other column and row get 33.33.
        If myCurrentColSplit = myCurrentRowSplit Then
            ' A value that is not on the ladder matches no case and leaves the new percent at 0.
            Select Case myCurrentColSplit
                Case 25
                    myNewColumnSplitPercent = 33.34
                Case 33.33F, 33.34F
                    myNewColumnSplitPercent = 50
                Case 50
                    myNewColumnSplitPercent = 66.67
                Case 66.67F
                    myNewColumnSplitPercent = 75
                Case 75
                    myNewColumnSplitPercent = 100
                Case 100
                    myNewColumnSplitPercent = 50
            End Select

            ' The other column always takes what is left, so the two widths add up to 100.
            TableLayoutPanel1.ColumnStyles.Item(Column).Width = myNewColumnSplitPercent
            TableLayoutPanel1.ColumnStyles.Item(myPreviousColumn).Width = 100 - myNewColumnSplitPercent

            Select Case myCurrentRowSplit
                Case 25
                    myNewRowSplitPercent = 33.34
                Case 33.33F, 33.34F
                    myNewRowSplitPercent = 50
                Case 50
                    myNewRowSplitPercent = 66.67
                Case 66.67F
                    myNewRowSplitPercent = 75
                Case 75
                    myNewRowSplitPercent = 100
                    ' Moving from 75 to 100 checks the View item at index Row + Column * 2; for
                    ' example Column 1, Row 0 checks item 2.
                    Dim myCheck As ToolStripMenuItem = ViewToolStripMenuItem.DropDownItems.Item(Row + Column * 2)
                    myCheck.Checked = True
                Case 100
                    myNewRowSplitPercent = 50
            End Select

            TableLayoutPanel1.RowStyles.Item(Row).Height = myNewRowSplitPercent
            TableLayoutPanel1.RowStyles.Item(myPreviousRow).Height = 100 - myNewRowSplitPercent

            ' A width of 50 after the update means the cycle wrapped from 100, so the View checks
            ' are cleared.
            If TableLayoutPanel1.ColumnStyles.Item(Column).Width = 50 Then
                For iItem As Integer = 0 To ViewToolStripMenuItem.DropDownItems.Count - 1
                    Dim mnuItem As ToolStripMenuItem
                    Try
                        mnuItem = CType(ViewToolStripMenuItem.DropDownItems.Item(iItem), ToolStripMenuItem)
                    Catch ex As Exception
                        ' This loop stops at the first entry that is not a menu item, so entries
                        ' after it keep their check state.
                        Exit For
                    End Try
                    mnuItem.Checked = False
                Next
            End If

        ElseIf TableLayoutPanel1.ColumnStyles.Item(Column).Width > TableLayoutPanel1.RowStyles.Item(Row).Height Then
            ' The column is larger, so the row takes the other row's height. For rows of 33.33 and
            ' 66.67 the selected row becomes 66.67.
            TableLayoutPanel1.RowStyles.Item(Row).Height = TableLayoutPanel1.RowStyles.Item(myPreviousRow).Height
            TableLayoutPanel1.RowStyles.Item(myPreviousRow).Height = 100 - TableLayoutPanel1.RowStyles.Item(Row).Height


        Else
            ' Otherwise the column takes the other column's width, and the other column gets the
            ' remainder.
            TableLayoutPanel1.ColumnStyles.Item(Column).Width = TableLayoutPanel1.ColumnStyles.Item(myPreviousColumn).Width
            TableLayoutPanel1.ColumnStyles.Item(myPreviousColumn).Width = 100 - TableLayoutPanel1.ColumnStyles.Item(Column).Width

        End If


        ' **** FORCE REFRESH ****
        TableLayoutPanel1.Refresh()

    End Sub




    Private Sub annvwrCamera_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

#End Region

#Region " Tab Objrct Help Methods "


    Private Sub lstTable_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ImageWindow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

#End Region

#Region " View SubArea Menu Click Event Handlers "


    ''' <summary>
    ''' Makes the clicked View item the only checked one in its menu, then shows its quadrant full
    ''' size. The quadrant comes from the item's shortcut digit: 1 top-left, 2 top-right, 3
    ''' bottom-left, 4 bottom-right.
    ''' </summary>
    Private Sub ViewSubArea(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Right-clicked context menu object
        Dim mySender As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim myOwner As ToolStripDropDownMenu = DirectCast(mySender.Owner, ToolStripDropDownMenu)

        ' Separators and other non-menu entries fail the cast and are skipped.
        For iItem As Integer = 0 To myOwner.Items.Count - 1
            Dim mnuItem As ToolStripMenuItem
            Try
                mnuItem = CType(myOwner.Items.Item(iItem), ToolStripMenuItem)
            Catch ex As Exception
                Continue For
            End Try
            mnuItem.Checked = False
        Next

        mySender.Checked = True

        ' **** 1. FIND THE ATTACHED MENU ITEM ****
        ' Shortcut Key
        Dim myKeys As System.Windows.Forms.Keys = mySender.ShortcutKeys And Keys.KeyCode

        ' A key outside D1 to D4 leaves both at 0, which shows the top-left quadrant.
        Dim myCol As Integer
        Dim myRow As Integer

        Select Case myKeys
            Case Keys.D1
                myCol = 0 : myRow = 0 ' TopLeft

            Case Keys.D2
                myCol = 1 : myRow = 0 ' TopRight

            Case Keys.D3
                myCol = 0 : myRow = 1 ' BottomLeft

            Case Keys.D4
                myCol = 1 : myRow = 1 ' BottomRight

        End Select

        ' Expand selected column | row
        TableLayoutPanel1.ColumnStyles.Item(myCol).Width = 100
        ' Ctrl+3, for example, masks to D3, so column 0 and row 1 are set to 100 and the others to
        ' 0.
        TableLayoutPanel1.RowStyles.Item(myRow).Height = 100

        Dim myOppositeCol As Integer = 1 - myCol
        Dim myOppositeRow As Integer = 1 - myRow

        ' Minimize non-selected column | row
        TableLayoutPanel1.ColumnStyles.Item(myOppositeCol).Width = 0
        TableLayoutPanel1.RowStyles.Item(myOppositeRow).Height = 0


    End Sub

    ''' <summary>
    ''' Shows the Split item and its separator only while some View quadrant item is checked.
    ''' </summary>
    Private Sub ViewToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim myIsChecked As Boolean

        For iItem As Integer = 0 To ViewToolStripMenuItem.DropDownItems.Count - 1
            Dim mnuItem As ToolStripMenuItem
            Try
                mnuItem = CType(ViewToolStripMenuItem.DropDownItems.Item(iItem), ToolStripMenuItem)
            Catch ex As Exception
                Continue For
            End Try

            ' The loop stops at the first checked item. When none is checked, the last value read
            ' is False.
            myIsChecked = mnuItem.Checked
            If myIsChecked Then
                Exit For
            End If
        Next

        tssView.Visible = myIsChecked
        SplitToolStripMenuItem.Visible = myIsChecked

    End Sub

    ''' <summary>
    ''' Gives every column and row an equal share and clears all View checks. With two columns, for
    ''' example, each gets 50.
    ''' </summary>
    Private Sub SplitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitToolStripMenuItem.Click
        Dim i As Integer
        Dim myColRowWidth As Single = 100 / TableLayoutPanel1.ColumnCount
        Dim myColRowHeight As Single = 100 / TableLayoutPanel1.RowCount

        For i = 0 To TableLayoutPanel1.ColumnCount - 1
            TableLayoutPanel1.ColumnStyles(i).Width = myColRowWidth
        Next i
        For i = 0 To TableLayoutPanel1.RowCount - 1
            TableLayoutPanel1.RowStyles(i).Height = myColRowHeight
        Next i

        ' Unlike AdjustPanels, this skips non-menu entries instead of stopping at them.
        For iItem As Integer = 0 To ViewToolStripMenuItem.DropDownItems.Count - 1
            Dim mnuItem As ToolStripMenuItem
            Try
                mnuItem = CType(ViewToolStripMenuItem.DropDownItems.Item(iItem), ToolStripMenuItem)
            Catch ex As Exception
                Continue For
            End Try
            mnuItem.Checked = False
        Next

    End Sub

    ''' <summary>
    ''' Ctrl+Tab moves the single-quadrant view to the next View item, wrapping after index 3 back
    ''' to 0, by clicking that item. Other keys go to the base form.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData
            ' If no quadrant item is checked, Ctrl+Tab changes nothing.
            Case Keys.Control Or Keys.Tab
                Dim selectedViewIndex As Integer = -1
                ' Find current selection {-1 = Not Found}
                For iItem As Integer = 0 To ViewToolStripMenuItem.DropDownItems.Count - 1
                    Dim mnuItem As ToolStripMenuItem
                    Try
                        mnuItem = CType(ViewToolStripMenuItem.DropDownItems.Item(iItem), ToolStripMenuItem)
                    Catch ex As Exception
                        Continue For
                    End Try
                    If mnuItem.Checked Then
                        selectedViewIndex = iItem
                        Exit For
                    End If
                Next

                If selectedViewIndex > -1 Then
                    DirectCast(ViewToolStripMenuItem.DropDownItems.Item(selectedViewIndex), ToolStripMenuItem).Checked = False

                    Dim nextSelectedView As ToolStripMenuItem
                    ' Indices 0 to 2 move forward, and index 3 returns to item 0. This assumes the
                    ' four quadrant items come first in the menu.
                    If selectedViewIndex < 3 Then
                        nextSelectedView = CType(ViewToolStripMenuItem.DropDownItems.Item(selectedViewIndex + 1), ToolStripMenuItem)
                    Else
                        nextSelectedView = CType(ViewToolStripMenuItem.DropDownItems.Item(0), ToolStripMenuItem)
                    End If
                    ' PerformClick runs the item's click handler, so the layout changes the same
                    ' way as a menu click.
                    nextSelectedView.PerformClick()
                End If
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select

    End Function

#End Region

    ''' <summary>
    ''' Records that the camera context menu has opened.
    ''' </summary>
    Private Sub ctxmnuCamera_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ContextMenuVisible = True
    End Sub


End Class
