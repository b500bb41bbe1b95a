Imports System.Threading
Imports System.ComponentModel

Imports VelmeRel.Utility
Imports VelmeRel.ThermalProfile
Imports Velmerel.StudioControls.ROIViewer
Imports Atalasoft.Imaging.Annotate
Imports Framework.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally so the form's own handles are released even if
        ' disposing a component throws.
        Try
            ' The components container is disposed only when disposing is True, because during
            ' finalization those objects may already be collected. It stays Nothing when no
            ' component was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimePerStepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslOutputPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ErrorBandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLegendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslTimePerStep As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslErrorBand As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslGreenLED As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslYellowLED As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lstTable As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProfileStep As System.Windows.Forms.ColumnHeader
    Friend WithEvents colElapsedTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents colInstructionFlag As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProfileSetpoint As System.Windows.Forms.ColumnHeader
    Friend WithEvents ZedGraphControl1 As ZedGraph.ZedGraphControl
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CameraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssView As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslThermalSource As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThermocoupleMonitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoScrollToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslControlCriteria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

#Region "    Fields"
    ''' <summary>
    ''' Compared on each activation to tell when the part tracking setting has changed since the
    ''' last one.
    ''' </summary>
    Private PartTrackingEnabledAtLastFormActivation As Boolean ' Keep track to know when part tracking changes
    Private myBackgroundSaveProgressDialog As frmBackgroundSaveInProgress
    Private LastSelectedTabIndex As Integer 'Keep track of which display was selected when control is manipulated by program code, so we can revert when user tries to select disabled tabs
    ''' <summary>
    ''' Shared, so every instance of this form in the process uses the same mutex. Background saves
    ''' from two open profiler windows therefore take turns.
    ''' </summary>
    Private Shared BackgroundSaveMutex As Mutex
    ''' <summary>
    ''' Unlike BackgroundSaveMutex, this one belongs to a single form instance.
    ''' </summary>
    Private AnalysisEndMutex As Mutex
    ''' <summary>
    ''' These events are Shared. A handler added through any instance is called when any instance
    ''' raises the event, and it stays attached until it is removed explicitly.
    ''' </summary>
    Private Shared Event SaveQueueAdded As SaveQueueAddedEventHandler 'Event to launch background thread to save queue instructions for multicore computers
    Private Shared Event SaveQueueStarted As SaveQueueStartedEventHandler 'Event to allow other processes to wait on background thread to write analysis data.  Otherwise, during playback, analysis data can be written before results are saved and text may display on user graph even though file on hard drive is not present.
    Private Shared Event WorkingSaveQueueFileSaved As WorkingSaveQueueFileSavedEventHandler 'Event to allow analysis code to tell background file saver to save working queue files for reimporting if we play back saved image data
    Private Shared Event SaveQueueFinished As SaveQueueFinishedEventHandler 'Event to tell main thread that another background thread is ready to launch a new background thread to execute the next frames background saves
    Private NewestQueueThreadID As Integer 'Use to identify which SaveQueueAdded thread is current for race condition reasons in multiprocessor threading
    Private zenvetraPhaseFileLookup As Dictionary(Of String, String) 'Keep track of phase file locations, used to move the associated zenvetra file after the Save As dialog
    Private TrackedROIs As List(Of SortedDictionary(Of String, ROI)) 'Save for easy access when saving user textual summary
    Private myBackgroundFileSaver As BackgroundWorker ' Background worker to save pictures and videos in the background
    Private TemporaryResultFolder As String 'Save location of dynamically created results folder, just used by background file saver threads
    Private AcquisitionCounter As Integer
    Private mProfileRunGUID As String
    ''' <summary>
    ''' All three names on this line are Label fields.
    ''' </summary>
    Private DisplacementNotAvailable, NoPartsFound, WaitingToSaveResults As Label
    Private mSelectedROI As String

    'Image display
    Private DisplacementAndPhaseImageTabControl As TabControl  'Image display options tab sheet
    Private PhaseTabPage As TabPage 'Interferogram/phase map display
    Private PhaseDisplay As AnnotateViewer 'Control to display phase
    Private DisplacementTabPage As TabPage 'Displacement display
    Private DisplacementDisplay As AnnotateViewer   'Control to display displacement
    Private SaveProgressBar As XpProgressBar 'progressbar for each scan saved
    Private TabContextMenuStrip As ContextMenuStrip 'Context menu for displacement, phase
    Private TabDisplayAutoUpdateToolStripMenuItem As ToolStripMenuItem
    Private TabDisplayGotoMostRecentToolStripMenuItem As ToolStripMenuItem
    Private TabDisplaySaveImageToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Stays False unless it is set, so part tracking counts as unavailable by default.
    ''' </summary>
    Private PartTrackingAvailable As Boolean 'use to know if frmMain authorized for profiler.
    Private theMainForm As frmMain
    Private BaselineTrackedPartsInfo As List(Of LocationAndName)
    Private myOpenGL_SceneSettings As VelmeRel.Graphing.OpenGL.SceneSettings
    Private myOpenGL_Scene As VelmeRel.Graphing.OpenGL.OffscreenControl
    Private mySingleDisplacementRenderer As VelmeRel.Graphing.OpenGL.SingleDisplacementRenderer
    Private OptionsToolStripMenuItem As ToolStripMenuItem
    Private SimulatedAcquisitionCount As Integer
    ''' <summary>
    ''' This array stays Nothing until it is assigned, so check it before indexing.
    ''' </summary>
    Private SimulatedCameraImage() As String
    Private Lastpage As Boolean

#End Region ' Fields

    ''' <summary>
    ''' Shared, so all open profiler windows read and change the same color list.
    ''' </summary>
    Private Shared mSeriesColor As List(Of Color)

    Private CantCloseDialog As Form

    'Variables for holding 2 views of thermal control parameters
    Private myTemperatureIcon As Bitmap 'Set of icons of control parameters for dislpay in green LED, tooltip
    Private myTimeIcon As Bitmap
    Private myRadiantIcon As Bitmap
    Private myConvectiveIcon As Bitmap

    Private myGreenLEDOff As Image 'A circle used to display the different power control states, use on/off/flashing for clarity
    Private myGreenLEDOn As Image
    Private myFlashingGreenLED As Image
    Private myYellowLEDOff As Image
    Private myFlashingYellowLED As Image
    Private PreviousPageDownIndex As Integer

    Private SupportedImageFileType As List(Of VelmeRel.Utility.FileType)
    Private annvwrDisplacement As List(Of Atalasoft.Imaging.Annotate.AnnotateViewer)
    ''' <summary>
    ''' These fields are kept between analysis calls instead of being created for each call.
    ''' </summary>
    Private MeasurementTemperature As VelmeRel.Utility.Single_w_temperature 'Use these for any analysis routines to save time
    Private MeasurementTime As VelmeRel.Utility.Single_w_time
    Private MeasurementStep As VelmeRel.ThermalProfile.OutputProfileStep
    Private annvwrDummy As AnnotateViewer
    Private tlpDICcameras As TableLayoutPanel
    Private myContextMenuStrip As ContextMenuStrip
    ''' <summary>
    ''' Single precision, so very long step times lose their fractional part.
    ''' </summary>
    Private WorkingTimePerStep As Single 'Variable to keep process time updated
    ''' <summary>
    ''' Held as an Integer, so a fractional percentage cannot be stored here.
    ''' </summary>
    Private WorkingErrorBand As Integer 'Variable to keep track of errorband percentage
    Private myLoadedInputProfile As InputProfile 'Structure to store the input profile commands to execute
    Private myInputProfileSteps As List(Of InputProfileStep) 'List to keep each command.
    Private myOutputProfile As OutputProfile 'Structure to save time/temperature/results

    ''' <summary>
    ''' These arrays stay Nothing until they are created, and their length fixes how many
    ''' thermocouples can be shown.
    ''' </summary>
    Private chkThermocoupleActive() As CheckBox 'Control which thermocouples are used in analysis
    Private lblThermocoupleValue() As Label

    Private BothModesSupported As Boolean 'Flag in case we only have one mode supported
    Private mShowModeChangeNotification As Boolean 'Available for setting to overwrite the .ini file state

    Private currentlySelectedGridIndex As Integer 'Variable to track which frame is currently displayed for user.

    Private FirstTimeProfileExecuted As Boolean 'Flag used to run analysis a single time to be able to set spot size.
    Private StartPauseTime As Integer ' Keep track of total time including pause so that we can adjust elapsed time in the list
    Private PauseGridRow As Integer
    Private ProgrammaticalySetScrollPosition As Boolean
    Private VerticalScrollFired As Boolean

    Private myMessageBoxMessage As String
    Private myMessageBoxTitle As String
    Private myMessageBoxButtons As MessageBoxButtons
    Private myMessageBoxIcon As MessageBoxIcon
    Private myUserConfiguration As UserConfiguration

    Private PageDown As Boolean
    Private myPane As ZedGraph.GraphPane
    Private mProcessName As List(Of String) ' Public variable to share name of saved cpu data to be saved

    Private ContextMenuVisible As Boolean ' Flag set to prevent changing mouse location while context menu is displayed
    ''' <summary>
    ''' Both are PointF, so each keeps the X value of its extreme point along with the Y value.
    ''' </summary>
    Private InputProfileMaxY, InputProfileMinY As PointF 'Store lowest and highest Y location of loaded profile

    Private myActionCurveNames As List(Of String) 'List to contain the curve names used to control setpoints, used to display which are active.
    Private mySplash As VelmeRel.Controls.IfrmSplash

End Class
