' Builds and wires the thermal profiler's main window, then handles tab and ROI selection against
' the background save queue. The constructor creates the save mutexes and hooks the
' background-save, engine and profiler events. It shows a splash screen, makes sure the profile
' folder and sample profile exist, and lays out either two camera viewers or the ROI viewer
' depending on the engine's equipment. It then sets up the status strip, forces a radiant thermal
' source and, only if the drivers are ready, builds the OpenGL scene, graph, most recent profile,
' and phase/displacement tabs with their save-progress widgets. ROIViewer_SelectedROIChanged uses
' zenvetraPhaseFileLookup and BackgroundSaveQueue to show saved results, a progress bar or a
' waiting label.
Imports System.IO
Imports System.Reflection
Imports System.Threading

Imports Atalasoft.Imaging.Codec
Imports Atalasoft.Imaging.AtalaImage
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.Imaging.Annotate.Direct
Imports Atalasoft.Imaging.WinControls

Imports VelmeRel.Graphing
Imports VelmeRel.Graphing.OpenGL
Imports VelmeRel.Engine

Imports VelmeRel.Controls
Imports VelmeRel.Utility
Imports VelmeRel.Timing
Imports Velmerel.StudioControls
Imports Velmerel.StudioControls.ROIViewer

Imports ZedGraph

Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

#Region "GUI Microsoft designed"
#End Region

    ''' <summary>
    ''' The constructor replaces this instance with a new ToolTip, so the one created here is not
    ''' the one in use afterwards.
    ''' </summary>
    Private myStatusStripTooltip As ToolTip = New ToolTip

#Region "Phase vs Displacement"
    Private HotColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 70, 60), ColdColor As System.Drawing.Color = System.Drawing.Color.FromArgb(90, 120, 255)
#End Region 'Phase vs Displacement

#Region " Splash "

#End Region 'Splash


#Region " User Constructor "

    ''' <summary>
    ''' Order matters here: designer controls must exist before they are configured, and the driver
    ''' check can end construction early. Everything created after that check is absent when the
    ''' drivers are not ready.
    ''' </summary>
    Public Sub New()

        ' This call initializes the form designer.  Do not place any code before the call to 'InitializeComponent()'
        InitializeComponent()

        'Create our mutex to prevent the OVM's Phase images from being overwritten while background saving from the other ThermalProfiler 
        BackgroundSaveMutex = New Mutex()

        ' Created next to BackgroundSaveMutex so both exist before any engine or save event
        ' handler wired below can run.
        AnalysisEndMutex = New System.Threading.Mutex()

        'Add custom handlers for background queue
        AddHandler SaveQueueAdded, AddressOf BackgroundFileSave_SaveQueueAdded
        ' All four save-queue events go to this form's BackgroundFileSave handlers, which drive
        ' the progress bar and waiting label created at the end of the constructor.
        AddHandler SaveQueueStarted, AddressOf BackgroundFileSave_SaveQueueStarted
        AddHandler WorkingSaveQueueFileSaved, AddressOf BackgroundFileSave_WorkingSaveQueueFileSaved
        AddHandler SaveQueueFinished, AddressOf BackgroundFileSave_SaveQueueFinished

        'Set our listview to "double buffered" to prevent flickering.
        Dim pi As Reflection.PropertyInfo = GetType(Windows.Forms.ListView).GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' DoubleBuffered is a protected property, so it is reached through reflection with
        ' NonPublic and Instance binding flags and set on lstTable.
        pi.SetValue(Me.lstTable, True, Nothing)

        ' The timer is used only to keep the splash screen visible for the period given to tp.Wait
        ' before it is closed.
        Dim tp As New StopwatchTimer
        'display splash screen
        mySplash = New VelmeRel.Controls.frmSplash(FormBorderStyle.None)
        mySplash.ShowInTaskbar = False
        mySplash.Application = Me.Text

        Dim myVersion As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        mySplash.Version = "Version " + myVersion.ToString.Replace(",", ".")
        mySplash.Copyright = My.Application.Info.Copyright
        mySplash.TopMost = True
        mySplash.Show()
        ' Processes pending messages so the splash can paint before the blocking wait below.
        Application.DoEvents()
        mySplash.Status = "Initializing components..."
        tp.Wait(2000, False)
        mySplash.Close()

        'Directory
        Dim partProfileDirectoryPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velmerel"
        ' Each level is created in turn, so the path ends as Documents\Velmerel\Thermal
        ' Profiler\Profiles. The sample profile is written into that folder below.
        If System.IO.Directory.Exists(partProfileDirectoryPath) = False Then
            ' Create the directory.
            System.IO.Directory.CreateDirectory(partProfileDirectoryPath)
        End If
        ' Appended only after the parent folder is known to exist, so each CreateDirectory call
        ' has a parent to create into.
        partProfileDirectoryPath = partProfileDirectoryPath & "\Thermal Profiler"
        If System.IO.Directory.Exists(partProfileDirectoryPath) = False Then
            ' Create the directory.
            System.IO.Directory.CreateDirectory(partProfileDirectoryPath)
        End If
        partProfileDirectoryPath = partProfileDirectoryPath & "\Profiles"
        If System.IO.Directory.Exists(partProfileDirectoryPath) = False Then
            ' Create the directory.
            System.IO.Directory.CreateDirectory(partProfileDirectoryPath)
        End If

        'SampleFile
        If System.IO.File.Exists(partProfileDirectoryPath & "\Sample.zenvetra_profile") = False Then
            ' The embedded sample is written only when no Sample.zenvetra_profile is present, so
            ' an existing copy is never overwritten.
            Misc.SaveEmbeddedResourceToFile(Assembly.GetExecutingAssembly, "SurfaceMeasurement.Sample.zenvetra_profile", partProfileDirectoryPath & "\Sample.zenvetra_profile")
        End If

        '---------------------------
        'Initialize objects to display
        annvwrDisplacement = New List(Of AnnotateViewer)

        'hookup engine events so that we can update the GUI
        AddHandler EventMgr.singleton().ANALYSIS_END, AddressOf Engine_ANALYSIS_END
        ' These engine events update the GUI; they are hooked before any layout exists, so the
        ' handlers must tolerate being raised early in construction.
        AddHandler EventMgr.singleton().CAMERA_IMAGE, AddressOf Engine_CAMERA_IMAGE
        AddHandler EventMgr.singleton().DAQ_RESULT, AddressOf Engine_DAQ_RESULT
        AddHandler EventMgr.singleton().ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED

        ' Only the first licensed equipment entry is checked. For THERMAL_STRAIN_PROFILER an
        ' Options item is added to the Tools menu at runtime and named so it can be found by name
        ' like a designer item.
        Select Case AnalysisEngine.Licensed_Equipment(0).Equipment
            Case AnalysisEngine.Equipment_t.THERMAL_STRAIN_PROFILER
                OptionsToolStripMenuItem = CType(Me.ToolsToolStripMenuItem.DropDownItems.Add("Options...", Nothing, AddressOf OptionsToolStripMenuItem_Click), ToolStripMenuItem)
                OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        End Select

        ' The running equipment picks the centre-cell layout: OVEN_MOCK gets two camera viewers
        ' side by side, anything else gets the ROI viewer.
        Select Case AnalysisEngine.singleton().Equipment
            Case AnalysisEngine.Equipment_t.OVEN_MOCK
                '--------------------------------------------------------------
                ' Booth displays in ThermalProfiler.
                '--------------------------------------------------------------
                Globals.Singleton().AnnotateViewer1.BackColor = System.Drawing.Color.Black
                Globals.Singleton().AnnotateViewer1.Dock = System.Windows.Forms.DockStyle.Fill

                ' annvwrDummy fills the table cell between the two camera viewers.
                annvwrDummy = New AnnotateViewer
                annvwrDummy.Dock = Windows.Forms.DockStyle.Fill

                Globals.Singleton().AnnotateViewer2.BackColor = System.Drawing.Color.Black
                Globals.Singleton().AnnotateViewer2.Dock = System.Windows.Forms.DockStyle.Fill

                tlpDICcameras = New TableLayoutPanel()
                ' Three columns split 50% / 0 px / 50%, so the two outer columns share the width
                ' evenly and the middle one takes no space.
                tlpDICcameras.ColumnCount = 3
                tlpDICcameras.ColumnStyles.Add(New ColumnStyle(Windows.Forms.SizeType.Percent, 50))
                tlpDICcameras.ColumnStyles.Add(New ColumnStyle(Windows.Forms.SizeType.Absolute, 0))
                tlpDICcameras.ColumnStyles.Add(New ColumnStyle(Windows.Forms.SizeType.Percent, 50))

                tlpDICcameras.Controls.Add(Globals.Singleton().AnnotateViewer2, 0, 0)
                tlpDICcameras.Controls.Add(annvwrDummy, 0, 0)
                ' All three controls are added with cell (0, 0) requested; the panel's layout
                ' engine decides their final cells.
                tlpDICcameras.Controls.Add(Globals.Singleton().AnnotateViewer1, 0, 0)

                tlpDICcameras.Dock = System.Windows.Forms.DockStyle.Fill
                tlpDICcameras.RowCount = 1
                tlpDICcameras.RowStyles.Add(New RowStyle(Windows.Forms.SizeType.Percent, 100))

                ' Goes into cell (1, 1) of the main table, the same cell the ROI viewer uses in
                ' the other branch.
                TableLayoutPanel1.Controls.Add(tlpDICcameras, 1, 1)

            Case Else

                'Setup ROIViewer layout
                Globals.Singleton().ROIViewer.Dock = System.Windows.Forms.DockStyle.Fill
                ' Gray background marks the area around the image when the best-fit image does not
                ' fill the viewer.
                Globals.Singleton().ROIViewer.BackColor = Color.Gray

                'Add ROIViewer to layout
                Me.TableLayoutPanel1.Controls.Add(Globals.Singleton().ROIViewer, 1, 1)

                'Setup Viewport
                Globals.Singleton().ROIViewer.AutoZoom = AutoZoomMode.BestFitShrinkOnly
                ' BestFitShrinkOnly shrinks large images to fit but never enlarges small ones;
                ' Centered keeps the image in the middle.
                Globals.Singleton().ROIViewer.Centered = True

                'Set viewformat for ROIViewer
                Globals.Singleton().ROIViewer.Image = Globals.Singleton().AtalasoftImage1

                'Do we have Part Tracking available"
                PartTrackingAvailable = Not Globals.Singleton().PartTrackingForm Is Nothing

                'Subscribe to selected ROI changed event
                If PartTrackingAvailable Then
                    ' Subscribed only when a part tracking form exists, so ROI selection changes
                    ' the shown results only in that case.
                    AddHandler Globals.Singleton().ROIViewer.SelectedROIChanged, AddressOf ROIViewer_SelectedROIChanged
                End If

        End Select

        'Setup Zedgraph control
        ZedGraphControl1.IsEnableZoom = False
        ' Zoom and pan are all switched off so mouse input cannot change the graph's axes.
        ZedGraphControl1.IsEnableHZoom = False
        ZedGraphControl1.IsEnableVZoom = False
        ZedGraphControl1.IsEnableHPan = False
        ZedGraphControl1.IsEnableVPan = False

        AddHandler GraphToolStripMenuItem.Click, AddressOf ViewSubArea
        AddHandler TableToolStripMenuItem.Click, AddressOf ViewSubArea
        AddHandler ResultsToolStripMenuItem.Click, AddressOf ViewSubArea
        ' The four view menu items share one handler.
        AddHandler CameraToolStripMenuItem.Click, AddressOf ViewSubArea


        'Setup context menu
        myContextMenuStrip = New ContextMenuStrip
        ' The context menu holds a single "Open Folder" item.
        myContextMenuStrip.Items.Add("Open Folder", Nothing, AddressOf OpenFolderToolStripMenuItem_Click)

        StartStopToolStripMenuItem.Font = New System.Drawing.Font(StartStopToolStripMenuItem.Font, System.Drawing.FontStyle.Bold)
        StartStopToolStripMenuItem.Text = "Start"
        ' Start and Pause begin disabled.
        StartStopToolStripMenuItem.Enabled = False
        PauseResumeToolStripMenuItem.Text = "Pause"
        PauseResumeToolStripMenuItem.Enabled = False

        ErrorBandToolStripMenuItem.Enabled = False
        SummaryToolStripMenuItem.Enabled = False
        tsslErrorBand.Enabled = False

        ' Recent profile entries are managed under the File menu next to the Open item.
        myRecentProfile = New RecentFiles(Me.FileToolStripMenuItem, Me.OpenToolStripMenuItem, True)

        ' Runs after the menu states above are set.
        ApplyGUIdefaults()

        myStatusStripTooltip = New ToolTip

        ' Initialize the UI near the bottom.
        myTemperatureIcon = New Bitmap(Me.GetType(), "Temperature2.ico")
        ' Bitmap(Type, String) loads each icon as a manifest resource scoped to this form's type.
        myTimeIcon = New Bitmap(Me.GetType(), "Time.ico")

        tsslControlCriteria.DisplayStyle = ToolStripItemDisplayStyle.Image
        ' If ControlCriteria matches neither case, no image is assigned.
        Select Case (UserConfiguration.Singleton.ControlCriteria)
            Case VelmeRel.Engine.ThermalProfiler.ControlCriteria_t.TEMPERATURE
                tsslControlCriteria.Image = myTemperatureIcon
            Case VelmeRel.Engine.ThermalProfiler.ControlCriteria_t.TIME
                tsslControlCriteria.Image = myTimeIcon
        End Select

        tsslControlCriteria.AutoSize = False
        ' AutoSize is off and the width fixed at 20 so the icon-only label stays the same size.
        tsslControlCriteria.Width = 20
        tsslControlCriteria.ImageAlign = ContentAlignment.MiddleLeft
        tsslControlCriteria.ToolTipText = "Control Criteria: " + UserConfiguration.Singleton.ControlCriteria.ToString

        myRadiantIcon = New Bitmap(Me.GetType(), "Radiant.ico")
        myConvectiveIcon = New Bitmap(Me.GetType(), "Convective.ico")
        tsslThermalSource.DisplayStyle = ToolStripItemDisplayStyle.Image
        ' The Radiant icon and tooltip are set here to match the RADIANT source forced a few lines
        ' below.
        tsslThermalSource.Image = myRadiantIcon
        tsslThermalSource.AutoSize = False
        tsslThermalSource.Width = 20
        tsslThermalSource.ImageAlign = ContentAlignment.MiddleLeft
        tsslThermalSource.ToolTipText = "Thermal Source: Radiant"

        myGreenLEDOff = New Bitmap(Me.GetType(), "green-off.gif")
        myGreenLEDOn = New Bitmap(Me.GetType(), "green-on.gif")
        ' The flashing LED bitmaps are loaded here; this constructor only shows the green LED as
        ' off with "Profile Idle".
        myFlashingGreenLED = New Bitmap(Me.GetType(), "green-blink-0.gif")
        tsslGreenLED.Text = String.Empty
        tsslGreenLED.DisplayStyle = ToolStripItemDisplayStyle.Image
        tsslGreenLED.Image = myGreenLEDOff
        tsslGreenLED.ToolTipText = "Profile Idle"

        myYellowLEDOff = New Bitmap(Me.GetType(), "yellow-off.gif")
        myFlashingYellowLED = New Bitmap(Me.GetType(), "yellow-blink-0.gif")
        tsslYellowLED.Text = String.Empty
        ' Unlike the green LED, no DisplayStyle is set here for the yellow LED.
        tsslYellowLED.Image = myYellowLEDOff

        AddHandler EventMgr.singleton.PROFILE_COMPLETE, AddressOf ThermalProfiler_COMPLETE
        AddHandler EventMgr.singleton.PROFILE_ERROR, AddressOf ThermalProfiler_ERROR
        AddHandler EventMgr.singleton.PROFILE_STEP, AddressOf ThermalProfiler_STEP
        AddHandler EventMgr.singleton.PROFILE_STOP, AddressOf ThermalProfiler_STOP
        ' Profile complete, error, step, stop and state-change events all go to ThermalProfiler_
        ' handlers on this form.
        AddHandler EventMgr.singleton.PROFILER_STATE_CHANGED, AddressOf ThermalProfiler_STATE_CHANGED

        SupportedImageFileType = New List(Of FileType)
        SupportedImageFileType.Add(New FileType("bmp", "Bitmap"))
        ' Two image formats are offered for saving, BMP and JPEG.
        SupportedImageFileType.Add(New FileType("jpg", "JPEG"))

        'Set the thermal source in UserConfiguration.
        AnalysisEngine.singleton.ShutdownThermalSource()
        ' The source is shut down, set to RADIANT in the configuration and initialised from that
        ' value, so the saved configuration and the engine agree.
        UserConfiguration.Singleton.ThermalSource = AnalysisEngine.ThermalSource_t.RADIANT
        AnalysisEngine.singleton.InitThermalSource(UserConfiguration.Singleton.ThermalSource)
        ' Pauses 100 ms after the thermal source is initialised, before the driver check.
        Threading.Thread.Sleep(100)

        ' When this fails the constructor returns here. The OpenGL scene, graph, recent profile
        ' load, phase and displacement tabs, labels, TrackedROIs, zenvetraPhaseFileLookup,
        ' SaveProgressBar and the background save dialog are then never created.
        If Not DriverMgr.singleton.drivers_ready Then
            ' The message carries the temperature controller driver's own text.
            MessageBox.Show("Temperature Controller Driver Failed: " & DriverMgr.singleton.drv_temperature_controller.msg)
            Exit Sub
        End If
        '********************************************************************
        'Set up OpenGL
        '********************************************************************
        mySingleDisplacementRenderer = New SingleDisplacementRenderer
        myOpenGL_SceneSettings = New SceneSettings

        ' The offscreen control draws through the single-displacement renderer into an 845 x 468
        ' surface.
        myOpenGL_Scene = New OffscreenControl(mySingleDisplacementRenderer, 845, 468)

        InitializeGraph()

        ' Shown before the profile load so the error boxes and open dialog below appear over a
        ' visible main window.
        Me.Show()

        'Load most recent profile
        If Not UserConfiguration.Singleton().RecentProfile Is Nothing AndAlso UserConfiguration.Singleton().RecentProfile.Count > 0 Then
            ' RecentProfile(0) is the most recent entry. A load that throws or a missing file both
            ' remove that entry and fall back to the open dialog, as does an empty or absent list.
            If System.IO.File.Exists(UserConfiguration.Singleton().RecentProfile(0)) Then
                Try
                    OpenProfile(UserConfiguration.Singleton().RecentProfile(0))
                Catch ex As Exception
                    MessageBox.Show("The last open profile" & Microsoft.VisualBasic.vbCr & Microsoft.VisualBasic.vbCr & UserConfiguration.Singleton().RecentProfile(0) & Microsoft.VisualBasic.vbCr & Microsoft.VisualBasic.vbCr & "is corrupt and cannot be loaded.", "Thermal Profiler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    myRecentProfile.RemoveMostRecent()
                    LaunchOpenProfileDialog()
                End Try
            Else
                MessageBox.Show("The last open profile" & Microsoft.VisualBasic.vbCr & Microsoft.VisualBasic.vbCr & UserConfiguration.Singleton().RecentProfile(0) & Microsoft.VisualBasic.vbCr & Microsoft.VisualBasic.vbCr & "no longer exists.", "Thermal Profiler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                myRecentProfile.RemoveMostRecent()
                LaunchOpenProfileDialog()
            End If
        Else
            LaunchOpenProfileDialog()

        End If

        'Setup Phase and Displcaement TabControl
        TabContextMenuStrip = New ContextMenuStrip
        ' Save Image starts hidden; the same context menu is attached to both the phase and
        ' displacement viewers.
        TabDisplaySaveImageToolStripMenuItem = New ToolStripMenuItem("Save Image...", Nothing, AddressOf SaveImageAsToolStripMenuItem_Click)
        TabDisplaySaveImageToolStripMenuItem.Visible = False

        TabContextMenuStrip.Items.Add(TabDisplaySaveImageToolStripMenuItem)

        DisplacementAndPhaseImageTabControl = New TabControl
        DisplacementAndPhaseImageTabControl.TabPages.Clear()
        DisplacementAndPhaseImageTabControl.Dock = DockStyle.Fill

        PhaseTabPage = New TabPage("Phase")

        PhaseDisplay = New AnnotateViewer
        PhaseDisplay.Name = "annvwrPhase"
        PhaseDisplay.Centered = True
        PhaseDisplay.AutoZoom = AutoZoomMode.BestFitShrinkOnly
        PhaseDisplay.Dock = DockStyle.Fill
        PhaseDisplay.BackColor = System.Drawing.SystemColors.Control
        PhaseDisplay.ContextMenuStrip = TabContextMenuStrip

        PhaseTabPage.Controls.Add(PhaseDisplay)

        DisplacementTabPage = New TabPage("Displacement")
        DisplacementDisplay = New AnnotateViewer
        DisplacementDisplay.Name = "annvwrDisplacement"
        DisplacementDisplay.Centered = True
        DisplacementDisplay.AutoZoom = AutoZoomMode.BestFitShrinkOnly
        DisplacementDisplay.ContextMenuStrip = TabContextMenuStrip
        DisplacementDisplay.Dock = DockStyle.Fill
        DisplacementDisplay.BackColor = Color.White


        DisplacementTabPage.Controls.Add(DisplacementDisplay)

        DisplacementNotAvailable = New System.Windows.Forms.Label
        DisplacementNotAvailable.AutoSize = True
        DisplacementNotAvailable.Text = "Displacement not available"
        ' Centred on the tab page's size at creation and not moved later. For a 200 x 100 page and
        ' a 140 x 13 label the point is (30, 43.5), which CInt rounds to even as (30, 44).
        DisplacementNotAvailable.Location = New System.Drawing.Point(CInt((DisplacementTabPage.Width - DisplacementNotAvailable.Width) / 2), CInt((DisplacementTabPage.Height - DisplacementNotAvailable.Height) / 2))
        DisplacementTabPage.Controls.Add(DisplacementNotAvailable)

        DisplacementAndPhaseImageTabControl.TabPages.Add(PhaseTabPage)
        DisplacementAndPhaseImageTabControl.TabPages.Add(DisplacementTabPage)
        ' The Displacement tab is shown first.
        DisplacementAndPhaseImageTabControl.SelectedTab = DisplacementTabPage

        If PartTrackingAvailable Then
            NoPartsFound = New System.Windows.Forms.Label
            NoPartsFound.AutoSize = True
            NoPartsFound.Text = "No parts found"
            ' Only created when part tracking is available; it is centred on TabControl1's size
            ' now but not added to any container here.
            NoPartsFound.Location = New System.Drawing.Point(CInt((TabControl1.Width - NoPartsFound.Width) / 2), CInt((TabControl1.Height - NoPartsFound.Height) / 2))

        End If

        WaitingToSaveResults = New System.Windows.Forms.Label
        WaitingToSaveResults.AutoSize = True
        WaitingToSaveResults.Text = "Waiting to save results..."
        ' Added to a result tab by ROIViewer_SelectedROIChanged when that tab's results are queued
        ' but not yet saving.
        WaitingToSaveResults.Location = New System.Drawing.Point(CInt((TabControl1.Width - WaitingToSaveResults.Width) / 2), CInt((TabControl1.Height - WaitingToSaveResults.Height) / 2))

        TrackedROIs = New List(Of SortedDictionary(Of String, ROI))
        ' Keys have the form "tabNumber,ROIname" with a 1-based tab number, mapping to a phase
        ' file path.
        zenvetraPhaseFileLookup = New Dictionary(Of String, String)

        SaveProgressBar = New Framework.Controls.XpProgressBar
        SaveProgressBar.Size = New Size(420, 23)
        ' Centred on TabControl1 at creation, using the fixed 420 x 23 size set above.
        SaveProgressBar.Location = New System.Drawing.Point(CInt((TabControl1.Width - SaveProgressBar.Width) / 2), CInt((TabControl1.Height - SaveProgressBar.Height) / 2))
        SaveProgressBar.SteepDistance = 0

        LastSelectedTabIndex = -1 'so CLS will run when a file is first saved.

        ' A single dialog instance is created here for reuse.
        myBackgroundSaveProgressDialog = New frmBackgroundSaveInProgress

        'Set the start position to centerscreen
        myBackgroundSaveProgressDialog.StartPosition = FormStartPosition.CenterScreen

    End Sub

#End Region

    ''' <summary>
    ''' Tab indexes start at 0 but result folders start at 1. Selecting the last of three tabs
    ''' (index 2) opens TemporaryResultFolder\3\&lt;ROI&gt;.zenvetra_disp.
    ''' </summary>
    Private Sub TabGotoMostRecentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Jumps to the newest result tab before building that tab's displacement file path for the
        ' selected ROI.
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
        ShowPhaseAndDisplacement((TemporaryResultFolder & "\" & (TabControl1.SelectedIndex + 1).ToString & "\" & mSelectedROI & ".zenvetra_disp"))
    End Sub

    ''' <summary>
    ''' Replaces the viewer's ROI set with one ROI named "ROI" built from the configured rectangle.
    ''' A rectangle at (10, 20) sized 300 x 200 gives an ROI at (10, 20) of size 300 x 200; the
    ''' Point and Size casts only move the values between types.
    ''' </summary>
    Private Sub UpdateSingleROI()
        Dim myROIrect As Drawing.Rectangle = UserConfiguration.Singleton.RegionOfInterest
        Dim myROIsize As New Size(CType(myROIrect.Size, Drawing.Point))
        Dim myROIposition As New Point(CType(UserConfiguration.Singleton.RegionOfInterest.Location, System.Drawing.Size))
        Dim myROI As New ROI("ROI", myROIposition, myROIsize)
        Dim myROIList As New System.Collections.Generic.SortedDictionary(Of String, ROI)
        myROIList.Add(myROI.Name, myROI)
        Globals.Singleton().ROIViewer.ROIData = myROIList

    End Sub

    ''' <summary>
    ''' With no pending saves, the saved phase file for the selected tab and ROI is shown if it
    ''' exists. Otherwise a progress bar or waiting label goes on the selected tab, depending on
    ''' where it sits in the save queue.
    ''' </summary>
    Private Sub ROIViewer_SelectedROIChanged(ByVal sender As System.Object, ByVal ROIname As String)

        ' No result tabs means nothing to show, and mSelectedROI is left unchanged.
        If TabControl1.TabCount = 0 Then
            Exit Sub
        End If

        ' Stored before any other checks so later displays use the new ROI even while saves are
        ' pending.
        mSelectedROI = ROIname
        If BackgroundSaveQueue.Count = 0 Then
            ' Tab index 1 with ROI "A" looks up the key "2,A".
            Dim zenvetraPhaseFile As String = zenvetraPhaseFileLookup((TabControl1.SelectedIndex + 1).ToString & "," & mSelectedROI)
            If System.IO.File.Exists(zenvetraPhaseFile) = True Then
                ShowPhaseAndDisplacement(zenvetraPhaseFile)
            End If
        Else
            ' The head of the queue is the tab being saved now. With head X = 3 and
            ' NewestQueueThreadID = 5, tab 3 gets the progress bar, tabs 4 and 5 get the waiting
            ' label and tab 6 gets neither.
            If (TabControl1.SelectedIndex + 1) = BackgroundSaveQueue.Peek.X Then

                'Remove the "WaitingToSaveResults" label from the LastSelected Tab (If it exists. It won't exist on the first save.)
                If LastSelectedTabIndex > -1 Then TabControl1.TabPages.Item(LastSelectedTabIndex).Controls.RemoveAt(0)

                ' Adding a control that already has a parent moves it, so the one SaveProgressBar
                ' instance moves from tab to tab.
                TabControl1.TabPages.Item(TabControl1.SelectedIndex).Controls.Add(SaveProgressBar)

            ElseIf (TabControl1.SelectedIndex + 1) > BackgroundSaveQueue.Peek.X And (TabControl1.SelectedIndex + 1) <= NewestQueueThreadID Then

                'Remove the "Save Progresss Bar" label from the LastSelected Tab (If it exists. It won't exist on the first save.)
                If LastSelectedTabIndex > -1 Then TabControl1.TabPages.Item(LastSelectedTabIndex).Controls.RemoveAt(0)

                ' The one WaitingToSaveResults label instance is moved onto the selected tab in
                ' the same way.
                TabControl1.TabPages.Item(TabControl1.SelectedIndex).Controls.Add(WaitingToSaveResults)

            End If

        End If


    End Sub

End Class
