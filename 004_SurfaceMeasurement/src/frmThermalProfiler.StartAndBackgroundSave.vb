Imports VelmeRel.Algorithms
Imports Velmerel.StudioControls
Imports VelmeRel.Engine
Imports VelmeRel.Utility

Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

#Region "Background Save Declarations and Methods"

    'Background save support variables



#End Region



    'Loaded, specified, profile


    'List of input profile steps.  This includes the loaded profile, however it will expand to include extra steps if the profile is too hot or too cold.

    'Profile that user is creating / populating 

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ContextMenuVisible = True
        ' The Save item's caption and enabled state depend on the source control. The graph can be
        ' saved once either an input or an output profile exists.
        If ContextMenuStrip1.SourceControl Is ZedGraphControl1 Then
            ShowLegendToolStripMenuItem.Visible = True
            SaveToolStripMenuItem.Text = "Save Graph..."
            SaveToolStripMenuItem.Enabled = (Not myLoadedInputProfile Is Nothing) Or (Not myOutputProfile Is Nothing)
        Else
            ShowLegendToolStripMenuItem.Visible = False
        End If
        ' This test runs after the graph test, so for the table it overwrites the Save caption and
        ' enabled state. For the graph it only hides auto-scroll.
        If ContextMenuStrip1.SourceControl Is lstTable Then
            SaveToolStripMenuItem.Text = "Save Table..."
            SaveToolStripMenuItem.Enabled = (Not myOutputProfile Is Nothing)
            AutoScrollToolStripMenuItem.Visible = True
        Else
            AutoScrollToolStripMenuItem.Visible = False
        End If
        'Profile execution support
        If VelmeRel.Engine.ThermalProfiler.singleton.IsRunning Then
            ' While running, opening a profile and changing the step time are blocked, and Save is
            ' disabled whatever the source-control checks above decided.
            OpenProfileToolStripMenuItem.Enabled = False
            ' The error band is editable only under temperature control; under time control
            ' StartProfile shows it as "n/a".
            Select Case UserConfiguration.Singleton.ControlCriteria
                Case ThermalProfiler.ControlCriteria_t.TEMPERATURE
                    ErrorBandToolStripMenuItem.Enabled = True
                Case ThermalProfiler.ControlCriteria_t.TIME
                    ErrorBandToolStripMenuItem.Enabled = False
            End Select
            TimePerStepToolStripMenuItem.Enabled = False ' there is a conflict here, the application can change this timer through user parameters
            SaveToolStripMenuItem.Enabled = False
            ' The caption names the next action: Pause while active, Resume while paused.
            Select Case ThermalProfiler.singleton.state
                Case ThermalProfiler.State_t.ACTIVE '  treat active as not paused
                    PauseResumeToolStripMenuItem.Text = "Pause"
                Case ThermalProfiler.State_t.PAUSED
                    PauseResumeToolStripMenuItem.Text = "Resume"
                Case ThermalProfiler.State_t.COMPLETED
                    PauseResumeToolStripMenuItem.Enabled = False
            End Select
        Else
            ' When idle, the items return to their pre-run state. Resetting the caption to "Start"
            ' keeps StartStopToolStripMenuItem_Click in step with the profiler.
            OpenProfileToolStripMenuItem.Enabled = True
            PauseResumeToolStripMenuItem.Text = "Pause"
            PauseResumeToolStripMenuItem.Enabled = False
            StartStopToolStripMenuItem.Text = "Start"
            ErrorBandToolStripMenuItem.Enabled = False
            TimePerStepToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub OpenProfileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProfileToolStripMenuItem.Click
        LaunchOpenProfileDialog()
    End Sub

    Private Sub StartStopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartStopToolStripMenuItem.Click
        ' The handler branches on the item's current caption rather than on profiler state, so the
        ' caption must match the state (the Opening handler resets it while idle).
        Dim sendingMenuItem As System.Windows.Forms.ToolStripMenuItem = DirectCast(sender, System.Windows.Forms.ToolStripMenuItem)
        Select Case sendingMenuItem.Text
            Case "Start"

                StartProfile()
                sendingMenuItem.Text = "Stop"
            Case "Stop"
                ' Stops the profiler and restores the caption so the next click starts a new run.
                ThermalProfiler.singleton.stop()
                sendingMenuItem.Text = "Start"
        End Select
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' determine which control context menu belongs too
        Dim ContextMenuParent As System.Windows.Forms.ContextMenuStrip = DirectCast(SaveToolStripMenuItem.Owner, System.Windows.Forms.ContextMenuStrip)

        ' Uses the same source-control test as the Opening handler. Any source other than the
        ' graph is treated as the table.
        If ContextMenuParent.SourceControl Is ZedGraphControl1 Then 'graph
            LaunchGraphSaveDialog("")
        Else ' table
            LaunchSaveOutputProfileDialog("")
        End If

    End Sub

    ''' <summary>
    ''' Walks the top-level tab pages and assumes the page at position N holds nested controls whose
    ''' names end in N. For each page it detaches handlers, removes and disposes the annotate
    ''' viewers, and empties the nested tabs. It then removes every top-level page. For example, the
    ''' third page is searched for "tabDisplacementAndPhase2", "tabpageDisplacement2" and
    ''' "annvwrDisplacement2".
    ''' </summary>
    Private Sub clear_tabs()
        ' Starts at 0, so suffixes are zero-based page positions.
        Dim DeviceNumber As Integer
        For Each tb As TabPage In TabControl1.TabPages
            Dim displacementAndPhaseTabs As TabControl = DirectCast(VelmeRel.Utility.Misc.GetControlByName(tb, "tabDisplacementAndPhase" & DeviceNumber.ToString), TabControl)

            If Not displacementAndPhaseTabs Is Nothing Then
                ' Detached first so this handler does not run for the control while its pages are
                ' torn down below.
                RemoveHandler displacementAndPhaseTabs.SelectedIndexChanged, AddressOf tabDisplacementAndPhase_SelectedIndexChanged

                Dim ann As Atalasoft.Imaging.Annotate.AnnotateViewer
                Dim annTabPage As TabPage

                annTabPage = displacementAndPhaseTabs.TabPages("tabpageDisplacement" & DeviceNumber.ToString)
                If Not annTabPage Is Nothing Then
                    ann = DirectCast(VelmeRel.Utility.Misc.GetControlByName(annTabPage, "annvwrDisplacement" & DeviceNumber.ToString), Atalasoft.Imaging.Annotate.AnnotateViewer)
                    If Not ann Is Nothing Then
                        ' Only the displacement viewer has its MouseDown handler removed here
                        ' before disposal.
                        RemoveHandler ann.MouseDown, AddressOf ImageWindow_MouseDown
                        annTabPage.Controls.Remove(ann)
                        ann.Dispose()
                    End If
                End If

                annTabPage = displacementAndPhaseTabs.TabPages("tabpagePhase" & DeviceNumber.ToString)
                If Not annTabPage Is Nothing Then
                    ann = DirectCast(VelmeRel.Utility.Misc.GetControlByName(annTabPage, "annvwrPhase" & DeviceNumber.ToString), Atalasoft.Imaging.Annotate.AnnotateViewer)
                    If Not ann Is Nothing Then
                        annTabPage.Controls.Remove(ann)
                        ann.Dispose()
                    End If
                End If

                displacementAndPhaseTabs.TabPages.Clear()
            End If
            ' Incremented for every page, including pages without nested tabs, so the suffix
            ' always equals the page position.
            DeviceNumber += 1
            ' Pumps pending window messages between pages to keep the UI responsive during
            ' teardown.
            Application.DoEvents()
        Next

        TabControl1.TabPages.Clear()
    End Sub

    ''' <summary>
    ''' Prepares and starts a profile run. Every step after the guard runs only if the setup dialog
    ''' returns OK; cancelling leaves the previous graph, table and tabs unchanged. With part
    ''' tracking enabled, the method starts acquisition and returns before the run GUID, counters,
    ''' temporary folder and profiler start are set up.
    ''' </summary>
    Sub StartProfile()

        ' MP10 equipment needs grating reference data. Without it the run is refused before the
        ' setup dialog opens.
        If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10_SURFACE_MEASUREMENT AndAlso MP10Reference.ReferenceData Is Nothing Then
            MessageBox.Show("A profile cannot be executed - the MP10 Surface Measurement grating has not been calibrated.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        'Show profile selection Dialog Box
        Dim frm = New frmProfileSetup()
        If frm.ShowDialog() = DialogResult.OK Then

            Application.DoEvents()

            ' In simulated mode, the acquisition counter is reset to 0 and the phase files
            ' (matched by extension) are listed from the most recent simulated source folder.
            ' GetFiles throws if that folder does not exist.
            If AnalysisEngine.Licensed_Equipment(0).Equipment = AnalysisEngine.Equipment_t.SIMULATED Then
                SimulatedAcquisitionCount = 0
                SimulatedCameraImage = System.IO.Directory.GetFiles(UserConfiguration.Singleton.RecentSimulatedProfilingCameraSourceFileFolder(0), "*." & FileType.Phase.Extension)
            End If

            VelmeRel.Engine.DriverMgr.singleton.drv_camera().DesiredFrameRate = 2.0

            'Save UserConfiguration to ensure all newly selected parameters are persisted to disk.
            UserConfiguration.Singleton.Save()
            ' Shows whole seconds; for example, a 30.4 s step shows "Time Per Step: 30 sec".
            tsslTimePerStep.Text = "Time Per Step: " & UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second).ToString("F0") & " sec"
            ' The profiler gets the criteria, band and step time just saved, before the profile is
            ' loaded and before the profiler is started at the end of this method.
            ThermalProfiler.singleton.properties(ThermalProfiler.PropertyName.CONTROL_CRITERIA).set(UserConfiguration.Singleton.ControlCriteria)
            ThermalProfiler.singleton.properties(ThermalProfiler.PropertyName.ERROR_BAND).set(UserConfiguration.Singleton.ErrorBand)
            ThermalProfiler.singleton.properties(ThermalProfiler.PropertyName.TIME_PER_STEP).set(UserConfiguration.Singleton.TimePerProfileStep)

            'Load profile, which expands on the input profile.
            myInputProfileSteps = VelmeRel.Engine.ThermalProfiler.singleton.load_profile(myLoadedInputProfile)

            ' Shows where output goes for this run.
            tsslOutputPath.Text = UserConfiguration.Singleton.OutputPath

            'Capture name to be used for the plot
            Dim profile_name = System.IO.Path.GetFileNameWithoutExtension(myLoadedInputProfile.SourceFilename.ToString)
            ' The plot name has two lines: the profile file name without extension, then the most
            ' recent prefix. For example, "Reflow.prof" with prefix "BoardA" becomes "Reflow", a
            ' line feed, then "BoardA". The empty string concatenation adds nothing.
            profile_name = profile_name & "" & Chr(10) & UserConfiguration.Singleton.RecentPrefixName(0)

            'THERMAL PROFILE TAB: Populate profile graph and table with input data
            LoadGraph(myInputProfileSteps, profile_name)
            ' The graph and table are built from the expanded steps, so they include any extra
            ' steps added beyond the loaded profile.
            LoadTable(myInputProfileSteps)

            'Reset output profile, as the output profile should only begin to be populated once actual data starts coming in.
            myOutputProfile = Nothing

            ' The status bar mirrors the control criteria. The error band is shown in °C only for
            ' temperature control.
            Select Case UserConfiguration.Singleton.ControlCriteria
                Case ThermalProfiler.ControlCriteria_t.TIME
                    tsslErrorBand.Enabled = False
                    tsslErrorBand.Text = "Error Band: n/a"
                    tsslControlCriteria.Image = myTimeIcon

                Case ThermalProfiler.ControlCriteria_t.TEMPERATURE
                    tsslErrorBand.Enabled = True
                    tsslErrorBand.Text = "Error Band: " & UserConfiguration.Singleton.ErrorBand.val & " °C"
                    tsslControlCriteria.Image = myTemperatureIcon

            End Select

            tsslControlCriteria.ToolTipText = "Control Criteria: " & UserConfiguration.Singleton.ControlCriteria.ToString

            'Clear previously acquired phase and dispalcement data in the data tab
            clear_tabs()

            ' AXP_DIC uses its own DIC setup with no ROI or filters. Every other equipment type
            ' goes through the phase measurement setup below.
            Select Case AnalysisEngine.singleton.Equipment
                Case AnalysisEngine.Equipment_t.AXP_DIC
                    VelmeRel.Engine.ConfigMgr.singleton.setup_DIC_measurement()
                Case Else
                    Dim Filters As List(Of VelmeRel.Algorithms.Filters.IFilter)

                    ' get the filters to use when measuring - this is equipment dependent
                    ' (when real-time part tracking is disabled or not available which means
                    'the ROI or location for measurement is fixed)
                    If AnalysisEngine.singleton.Equipment <> AnalysisEngine.Equipment_t.MP10_SURFACE_MEASUREMENT Then ' legacy AXP systems use only a plane fitting filter
                        ' Filters stays Nothing for MP10, and also when part tracking is on. Only
                        ' non-MP10 equipment with a fixed ROI gets the single LSFRotate filter.
                        If (Not PartTrackingAvailable) OrElse (Globals.Singleton.PartTrackingForm.PartTrackingEnabled = False) Then
                            Filters = New List(Of VelmeRel.Algorithms.Filters.IFilter)
                            Filters.Add(New VelmeRel.Algorithms.Filters.LSFRotate)
                        End If
                    End If

                    Dim ROI As Rectangle = UserConfiguration.Singleton.RegionOfInterest
                    ' With part tracking, the tracking form's own functionality is switched off,
                    ' the pre-profile track flag is set, and the ROI covers the whole camera
                    ' frame. For example, a 1024x768 camera gives Rectangle(0, 0, 1024, 768).
                    If PartTrackingAvailable AndAlso Globals.Singleton.PartTrackingForm.PartTrackingEnabled Then
                        Globals.Singleton.PartTrackingForm.FunctionalityEnabled = False
                        Globals.Singleton.PreProfileTrack = True
                        'Clear the ROI visual feedback, as some selected ROIs may no longer be valid.
                        Globals.Singleton.ROIViewer.ROIData = Nothing
                        Dim c As VelmeRel.Engine.Drivers.ICameraDriver = VelmeRel.Engine.DriverMgr.singleton.drv_camera()
                        ROI = New Rectangle(0, 0, c.resolution.Width, c.resolution.Height)
                    End If

                    'sometimes the thermal profiler runs the LSF gauge.  
                    'in this case don't apply any phase amplitude threshold.  
                    'just set to the default value of 0
                    If UserConfiguration.Singleton.PhaseAmplitude = False Then
                        ' Threshold 0 means no phase amplitude threshold.
                        VelmeRel.Engine.ConfigMgr.singleton.setup_measurement("DAQ", ROI, 0, Filters, Nothing, UserConfiguration.Singleton.PhaseAlgorithm)

                        'When measuring OPD, the phase amplitude threshold should be used.  
                        'When using the default value of 0 (which represents no user value loaded from disk), 
                        'it causes the measurement to be extremely susceptible to the random phase values that
                        'fall outside of the measurement ROI.
                    ElseIf UserConfiguration.Singleton.PhaseAmplitude = True Then
                        ' The stored threshold is converted to Integer with rounding before being
                        ' passed to the measurement setup.
                        VelmeRel.Engine.ConfigMgr.singleton.setup_measurement("DAQ", ROI, CType(UserConfiguration.Singleton.PhaseAmplitudeThreshold, Integer), Filters, Nothing, UserConfiguration.Singleton.PhaseAlgorithm)
                    End If

                    ' If part tracking is enabled it must do the acquisition and if the end of a measurement cycle is
                    ' reached there is no chance to stop and allow for background saving of results. For the non-part
                    ' tracking cases, the part is remeasured at the current profile step before allowing data to be saved.
                    If PartTrackingAvailable AndAlso Globals.Singleton.PartTrackingForm.PartTrackingEnabled Then
                        ' Under tracking, acquisition starts here and the method exits, so the run
                        ' GUID, counters, temp-folder setup and ThermalProfiler start below do not
                        ' run on this path.
                        AnalysisEngine.singleton.cmdAcquire()
                        Exit Sub
                    End If
            End Select


            ' Each run gets a fresh GUID.
            mProfileRunGUID = System.Guid.NewGuid.ToString

            AcquisitionCounter = 0
            ' "ROI" names the first ROI and is part of the lookup key used when the save finishes,
            ' for example "2,ROI".
            mSelectedROI = "ROI" ' default to the first ROI

            ' Emptied so that phase files from an earlier run cannot be looked up for this run's
            ' tabs.
            zenvetraPhaseFileLookup.Clear()

            'Deletes all previous result folders, which helps to prevent excessive disk usage.
            Dim OldResultFolders() As String = IO.Directory.GetDirectories(IO.Path.GetTempPath, "AkroProfile*")
            ' Removes every temp folder with the same prefix used below, including those from
            ' earlier runs. A failing delete throws out of this method before the profiler is
            ' started.
            For Each path As String In OldResultFolders
                My.Computer.FileSystem.DeleteDirectory(path, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Next

            ' GetTempPath ends with a separator, so plain concatenation forms a child folder. The
            ' millisecond timestamp suffix keeps successive runs' folders distinct and sortable.
            Me.TemporaryResultFolder = System.IO.Path.GetTempPath & "AkroProfile" & DateTime.Now.ToString("yyyyMMddTHHmmss.fff")
            System.IO.Directory.CreateDirectory(Me.TemporaryResultFolder)

            ' Started last, after all run state is in place.
            ThermalProfiler.singleton.start()

        End If

    End Sub

    ''' <summary>
    ''' Called from the save worker's notification. It does nothing while the form is hidden;
    ''' otherwise Invoke runs the handler on the UI thread and blocks until it returns.
    ''' </summary>
    Private Sub BackgroundFileSave_SaveQueueAdded(ByVal ID As Integer, ByVal QueueItemCount As Integer)
        If Me.Visible = False Then Exit Sub
        Me.Invoke(New Delegate_BackgroundFileSave_SaveQueueAdded(AddressOf BackgroundFileSave_SaveQueueAdded_Handler), ID, QueueItemCount)
    End Sub
    Private Delegate Sub Delegate_BackgroundFileSave_SaveQueueAdded(ByVal ID As Integer, ByVal QueueItemCount As Integer)

    Private Sub BackgroundFileSave_SaveQueueAdded_Handler(ByVal ID As Integer, ByVal QueueItemCount As Integer)
        ' Remembered as the highest acquisition number so far; it is the denominator in the
        ' "Saving aquisition X / N" text.
        Me.NewestQueueThreadID = ID

        ' The point packs X = acquisition ID and Y = item count. FIFO order makes the head the
        ' batch currently being saved.
        BackgroundSaveQueue.Enqueue(New System.Drawing.Point(ID, QueueItemCount))

    End Sub

    Private Sub BackgroundFileSave_SaveQueueStarted()
        If Me.Visible = False Then Exit Sub
        Me.Invoke(New Delegate_BackgroundFileSave_SaveQueueStartedOrFinished(AddressOf BackgroundFileSave_SaveQueueStarted_Handler))
    End Sub
    Private Delegate Sub Delegate_BackgroundFileSave_SaveQueueStartedOrFinished()

    ''' <summary>
    ''' Peek throws if the queue is empty, so this relies on the matching Added handler having run
    ''' first. For example, head (3, 12) with newest ID 5 sets both bars to a maximum of 12 and the
    ''' dialog text to "Saving aquisition 3 / 5 result files:".
    ''' </summary>
    Private Sub BackgroundFileSave_SaveQueueStarted_Handler()

        Me.SaveProgressBar.PositionMin = 0
        Me.SaveProgressBar.PositionMax = BackgroundSaveQueue.Peek.Y    'Max number of items
        Me.SaveProgressBar.Position = 0
        Me.SaveProgressBar.Text = "Saving result files:"
        Me.SaveProgressBar.Refresh()

        Me.myBackgroundSaveProgressDialog.SaveProgressBar.PositionMin = 0
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.PositionMax = BackgroundSaveQueue.Peek.Y    'Max number of items
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Position = 0
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Text = "Saving aquisition " & BackgroundSaveQueue.Peek.X & " / " & Me.NewestQueueThreadID & " result files:"
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Refresh()

    End Sub


    Private Sub BackgroundFileSave_WorkingSaveQueueFileSaved(ByVal QueueItemIndex As Integer)
        If Me.Visible = False Then Exit Sub
        Me.Invoke(New Delegate_BackgroundFileSave_WorkingSaveQueueFileSaved(AddressOf BackgroundFileSave_WorkingSaveQueueFileSaved_Handler), QueueItemIndex)
    End Sub
    Private Delegate Sub Delegate_BackgroundFileSave_WorkingSaveQueueFileSaved(ByVal QueueItemIndex As Integer)
    ''' <summary>
    ''' QueueItemIndex is the worker's 1-based count. For example, 4 of 12 shows "Saving result
    ''' files: 4 / 12". The dialog reuses the form bar's maximum.
    ''' </summary>
    Private Sub BackgroundFileSave_WorkingSaveQueueFileSaved_Handler(ByVal QueueItemIndex As Integer)
        Me.SaveProgressBar.Position = QueueItemIndex
        Me.SaveProgressBar.Text = "Saving result files: " & QueueItemIndex & " / " & Me.SaveProgressBar.PositionMax
        Me.SaveProgressBar.Refresh()

        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Position = QueueItemIndex
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Text = "Saving aquisition " & BackgroundSaveQueue.Peek.X & " / " & Me.NewestQueueThreadID & " result files: " & QueueItemIndex & " / " & Me.SaveProgressBar.PositionMax
        Me.myBackgroundSaveProgressDialog.SaveProgressBar.Refresh()
    End Sub

    Private Sub BackgroundFileSave_SaveQueueFinished()
        If Me.Visible = False Then Exit Sub

        Me.Invoke(New Delegate_BackgroundFileSave_SaveQueueStartedOrFinished(AddressOf BackgroundFileSave_SaveQueueFinished_Handler))

    End Sub

    Private Sub BackgroundFileSave_SaveQueueFinished_Handler()
        ' Dequeuing the finished batch lets the next started notification peek the following
        ' batch.
        Dim SavedKeyValue As System.Drawing.Point = BackgroundSaveQueue.Dequeue
        If BackgroundSaveQueue.Count = 0 Then
            ' When no batches remain, the dialog loses TopMost and messages are pumped before it
            ' is hidden, then focus returns to the form.
            myBackgroundSaveProgressDialog.TopMost = False
            Application.DoEvents()
            myBackgroundSaveProgressDialog.Hide()
            Me.Focus()
        End If

        ' Acquisition IDs are compared with the selected tab position plus one, so ID 2 matches
        ' tab index 1. The images are loaded only if the user is on that tab and its first control
        ' is still the progress bar placeholder.
        If SavedKeyValue.X = Me.TabControl1.SelectedIndex + 1 AndAlso Me.TabControl1.TabPages(Me.TabControl1.SelectedIndex).Controls.Item(0) Is Me.SaveProgressBar Then
            Me.TabControl1.TabPages(Me.TabControl1.SelectedIndex).Controls.RemoveAt(0)

            ' TrackedROIs is indexed by tab position; the phase file key is "<tab
            ' number>,<selected ROI>".
            If TrackedROIs(TabControl1.SelectedIndex).Count > 0 Then
                'Load Phase and Dispacement wave
                Dim phasefile As String = zenvetraPhaseFileLookup(Me.TabControl1.SelectedIndex + 1 & "," & mSelectedROI)
                ' If the phase file is missing, the placeholder stays removed and no image control
                ' is added.
                If Not IO.File.Exists(phasefile) Then
                    Exit Sub
                End If
                ShowPhaseAndDisplacement(phasefile)
                Me.TabControl1.TabPages(Me.TabControl1.SelectedIndex).Controls.Add(DisplacementAndPhaseImageTabControl)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared worker whose Object parameter must be a Queue(Of Object) of results. The mutex lets
    ''' only one batch save at a time, and the started notification is raised only after the mutex
    ''' is held, so it matches the queue head on the UI side.
    ''' </summary>
    Private Shared Sub BackgroundFileSave(ByVal stateInfo As Object)
        Try
            BackgroundSaveMutex.WaitOne()
            VelmeRel.Utility.Misc.AsynchronousEventRaiser(SaveQueueStartedEvent, Nothing)

            Dim result_gen As VelmeRel.Algorithms.zenvetra_disp
            Dim phase_gen As VelmeRel.Algorithms.zenvetra_phase
            Dim Working_Queue = DirectCast(stateInfo, Queue(Of Object))


            Dim WorkingSaveQueueSaveCount As Integer = 0

            Dim e As Object()
            ' One-element argument array whose slot carries the 1-based count of the item being
            ' processed.
            e = New Object(0) {}

            ' Each item raises the count, including items of other types, which are neither saved
            ' nor reported.
            For Each QueueObject As Object In Working_Queue
                WorkingSaveQueueSaveCount += 1
                e(0) = WorkingSaveQueueSaveCount

                Try
                    ' An exact type match is used, so subclasses fall into neither branch. Each
                    ' result saves to the path held in its matrix's Tag.
                    If (QueueObject.GetType Is GetType(VelmeRel.Algorithms.zenvetra_disp)) Then
                        result_gen = DirectCast(QueueObject, VelmeRel.Algorithms.zenvetra_disp)
                        VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave - queue object to save is zenvetra_disp")

                        result_gen.save(DirectCast(result_gen.disp, VelmeRel.Algorithms.MatrixFloat).Tag)
                        VelmeRel.Utility.Misc.AsynchronousEventRaiser(WorkingSaveQueueFileSavedEvent, e)
                        VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave - saving zenvetra_disp...done")
                        ' This disposes the displacement result through its zenvetra_phase type, so
                        ' zenvetra_disp must derive from zenvetra_phase or the cast throws and the item
                        ' counts as a failed save.
                        DirectCast(result_gen, VelmeRel.Algorithms.zenvetra_phase).Dispose()

                    ElseIf QueueObject.GetType Is GetType(VelmeRel.Algorithms.zenvetra_phase) Then

                        ' Phase results save to the Tag path of their byte matrix and are disposed
                        ' after the file-saved notification.
                        phase_gen = DirectCast(QueueObject, VelmeRel.Algorithms.zenvetra_phase)
                        VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave - queue object to save is zenvetra_phase")
                        phase_gen.save(DirectCast(phase_gen.phase, VelmeRel.Algorithms.MatrixByte).Tag)
                        VelmeRel.Utility.Misc.AsynchronousEventRaiser(WorkingSaveQueueFileSavedEvent, e)
                        VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave - saving zenvetra_phase...done")
                        phase_gen.Dispose()

                    End If
                Catch ex As Exception
                    ' A failing item is logged and the loop continues. Its file-saved notification
                    ' is not raised, so the progress bar may stop short of its maximum.
                    VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave - error saving zenvetra_phase/disp: " & ex.Message)

                End Try
            Next

            ' Clearing drops the batch's references once every item has been tried.
            Working_Queue.Clear()
            ' Reached only when no exception escapes the loop; the UI handler then dequeues this
            ' batch.
            VelmeRel.Utility.Misc.AsynchronousEventRaiser(SaveQueueFinishedEvent, Nothing)

        Catch ex As Exception
            VelmeRel.Algorithms.LogFile.info("SurfaceMeasurement", "BackgroundFileSave error: " & ex.Message)
        Finally
            ' Released in Finally so a failed batch does not block later ones.
            BackgroundSaveMutex.ReleaseMutex()
        End Try

        ' Forces a collection after the batch's results have been disposed and released.
        System.GC.Collect()
    End Sub


    ''' <summary>
    ''' Adds the latest process temperatures at the elapsed time. When Insert is True it first makes
    ''' room for an inserted step. The desired-profile curve gets a new point at the elapsed seconds
    ''' with the Y of the point it displaces, and later points are re-spaced at index × step time.
    ''' Other non-process curves move points at or after that step right by one step. For example,
    ''' with a 30 s step and UpdateIndex 3, desired points from index 4 get X = 120, 150, …, and
    ''' other curves' points with X ≥ 90 gain 30.
    ''' </summary>
    Sub UpdateGraph(ByVal UpdateIndex As Integer, ByVal ElapsedTime As VelmeRel.Utility.Single_w_time, ByVal ProcessValue As List(Of VelmeRel.Utility.Single_w_temperature), ByVal Insert As Boolean)
        Dim o As Integer
        Dim i As Integer

        ' Step time in whole seconds, rounded by CInt, as used for all X spacing below.
        Dim TimePerProfileStep As Integer = CInt(UserConfiguration.Singleton.TimePerProfileStep.val_as(VelmeRel.Utility.units.time.second))

        If Insert = True Then

            For i = 0 To myPane.CurveList.Count - 1 Step 1

                'update End Points of  Heating and Cooling Rates 
                If myPane.CurveList.Item(i).Label.Text.StartsWith("Process") = False Then

                    Select Case myPane.CurveList.Item(i).Label.Text
                        Case "Desired Profile"
                            Dim points = DirectCast(Me.myPane.CurveList.Item(i).Points, ZedGraph.PointPairList)
                            points.Insert(UpdateIndex, New ZedGraph.PointPair(CInt(ElapsedTime.val_as(units.time.second)), points.Item(UpdateIndex).Y))

                            For o = (UpdateIndex + 1) To CInt(points.Count - 1) 'Move the remaining X points
                                points.Item(o).X = o * TimePerProfileStep
                            Next

                        Case Else
                            Console.WriteLine("UpdateIndex = " & UpdateIndex)
                            Dim points = DirectCast(Me.myPane.CurveList.Item(i).Points, ZedGraph.PointPairList)

                            For o = 0 To CInt(points.Count - 1)
                                If (points.Item(o).X >= UpdateIndex * TimePerProfileStep) Then
                                    points.Item(o).X = points.Item(o).X + TimePerProfileStep
                                End If

                            Next

                    End Select

                End If

            Next
        End If

        For i = 0 To ProcessValue.Count - 1 ' update Process 1 2 & 3

            ' Value i is drawn on the curve labelled "Process i+1". Hidden curves get no point.
            Dim myCurve As ZedGraph.LineItem = CType(ZedGraphControl1.GraphPane.CurveList.Item("Process " & CStr(i + 1)), ZedGraph.LineItem)
            'Update Points
            If myCurve.IsVisible Then
                Dim y As Double
                If ProcessValue(i).unit.is_none Then
                    ' A value without a unit is plotted as Double.MaxValue, which ZedGraph treats
                    ' as a missing point, leaving a gap.
                    y = Double.MaxValue
                Else
                    ' Rounded to a whole degree Celsius.
                    y = CInt(ProcessValue(i).val_as(units.temperature.celsius))
                End If
                myCurve.AddPoint(CInt(ElapsedTime.val_as(units.time.second)), y)
            End If
        Next


        'Redraw Graph
        ZedGraphControl1.AxisChange()
        ' AxisChange rescales the axes to the new points and Invalidate repaints the control.
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Inserts or replaces the row at Index, selects it, records it as the current grid index and
    ''' colours it. Even rows are yellow when inserted and light blue when replaced; odd rows are
    ''' always gainsboro.
    ''' </summary>
    Sub UpdateTable(ByVal Index As Integer, ByVal Item As ListViewItem, ByVal Insert As Boolean)

        If Insert Then
            lstTable.Items.Insert(Index, Item)
        Else
            lstTable.Items.Item(Index) = Item
        End If

        lstTable.Items(Index).Selected = True

        currentlySelectedGridIndex = Index

        If (Index Mod 2 = 0) Then
            If Insert = True Then
                lstTable.Items(Index).BackColor = Color.Yellow
            ElseIf Insert = False Then
                lstTable.Items(Index).BackColor = Color.LightBlue
            End If
        Else
            lstTable.Items(Index).BackColor = Color.Gainsboro
        End If

        If (UserConfiguration.Singleton.ProfileTableAutoScroll = True) Then
            ' Visible row count, computed as floor(display height / row height) − 1. For example,
            ' 200 px with 17 px rows gives 11 − 1 = 10; 200 Mod 17 = 13 is non-zero, so it drops
            ' to 9. Items(0) exists because a row was just placed at Index.
            Dim DisplayedItemsCount As Integer = CInt(Math.Floor(lstTable.DisplayRectangle.Height \ lstTable.Items(0).Bounds.Height) - 1)
            If lstTable.Height Mod lstTable.Items(0).Bounds.Height <> 0 Then
                'If the control doesn't round to nearest item and doesn't show a partial last item, then the control rounds up, leaving a partial last item.
                DisplayedItemsCount -= 1 'Decrement by an additional line
            End If

            ' Scrolls only when Index lies past the last fully visible row.
            If Index > lstTable.TopItem.Index + DisplayedItemsCount - 1 Then
                'If the item number will be displayed at the bottom of the screen (i.e. it's not already on the screen), then 
                'use the EnsureVisible property to scroll so that the item is displayed on the second from bottom item (to aid the user in reading).
                If Index + DisplayedItemsCount - 1 <= lstTable.Items.Count - 1 Then 'item exists
                    lstTable.Items.Item(Index + DisplayedItemsCount - 1).EnsureVisible()
                Else 'item does not exist
                    ' Past the end, the view jumps to the last row only once; nothing here resets
                    ' Lastpage.
                    If (Lastpage = False) Then
                        lstTable.Items.Item(lstTable.Items.Count - 1).EnsureVisible()
                        Lastpage = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Branches on the caption, which the Opening handler sets from the profiler state before the
    ''' menu shows.
    ''' </summary>
    Private Sub PauseResumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseResumeToolStripMenuItem.Click
        Select Case PauseResumeToolStripMenuItem.Text
            Case "Pause"
                VelmeRel.Engine.ThermalProfiler.singleton.pause()
                PauseResumeToolStripMenuItem.Text = "Resume"

            Case "Resume"
                VelmeRel.Engine.ThermalProfiler.singleton.resume()
                PauseResumeToolStripMenuItem.Text = "Pause"
        End Select

    End Sub

End Class
