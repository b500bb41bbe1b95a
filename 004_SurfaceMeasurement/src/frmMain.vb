Imports System.IO
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.PartTracking

''' <summary>
''' The program's MDI main window. It picks the mode from the command line (-dic, -mp10, -temp, as
''' StudioManager starts the program), sets up the engine before the user configuration, loads
''' and saves that configuration, and opens the windows no other form opens. The child windows'
''' File menus merge into its File menu.
''' </summary>
Public Class frmMain
    Inherits Form
    Private WithEvents mEStop As frmEStop
    Private mCamera As frmCamera
    Private mDICcameras As frmDICcameras
    Private mThermalProfiler As frmThermalProfiler
    Private mThermalMode As Boolean

    Public Sub New()
        Me.New(Environment.GetCommandLineArgs)
    End Sub

    ''' <summary>The main window for the given command line, the program's path first.</summary>
    Public Sub New(ByVal commandLine() As String)
        InitializeComponent()
        Dim args As New List(Of String)
        For Each arg As String In commandLine
            args.Add(arg.ToLower)
        Next
        ' The equipment is the licensed one unless the command line names another mode that the
        ' licence grants: MP10 and DIC are licensed options.
        Dim engine As AnalysisEngine = AnalysisEngine.singleton
        engine.Equipment = AnalysisEngine.Licensed_Equipment(0).Equipment
        If args.Contains("-mp10") Then
            If VelmeRel.License.LicenseCheck.MP10_License Then engine.Equipment = AnalysisEngine.Equipment_t.MP10 Else RefuseMode("MP10")
        End If
        If args.Contains("-dic") Then
            If VelmeRel.License.LicenseCheck.DIC_License Then engine.Equipment = AnalysisEngine.Equipment_t.AXP_DIC Else RefuseMode("DIC")
        End If
        mThermalMode = args.Contains("-temp")
        If mThermalMode Then engine.BasePlatform = "TherMoire"
        Select Case engine.Equipment
            Case AnalysisEngine.Equipment_t.MP10
                Text = "MP10 Surface Measurement"
            Case AnalysisEngine.Equipment_t.AXP_DIC
                Text = "DIC Surface Measurement"
            Case Else
                Text = "Surface Measurement"
        End Select
        ' The configuration reads the engine's equipment once, so the engine is set up first.
        Dim file As String = ConfigurationFile()
        If IO.File.Exists(file) Then
            UserConfiguration.Singleton.Load(file)
        Else
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            UserConfiguration.Singleton.Save(file)
        End If
    End Sub

    ''' <summary>Says, in the licence dialog, that the mode needs a licence option that the licence doesn't grant.</summary>
    Private Sub RefuseMode(ByVal mode As String)
        Using frm As New VelmeRel.Controls.LicenseRequiredDialog
            Dim dlg As VelmeRel.Controls.ILicenseRequiredDialog = frm
            dlg.ApplicationName = mode & " Surface Measurement"
            dlg.ApplicationVersion = Reflection.Assembly.GetExecutingAssembly.GetName.Version
            dlg.ErrorMessage = "The " & mode & " mode is not licensed. Surface Measurement starts in the licensed mode."
            dlg.ExpirationDate = VelmeRel.License.LicenseCheck.expiration_date
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>One configuration file per mode, in the user's application data.</summary>
    Private Function ConfigurationFile() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Velmerel", Text, "UserConfiguration.xml")
    End Function

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not DriverMgr.singleton.drivers_ready Then
            MessageBox.Show("The device drivers could not be loaded: " & DriverMgr.singleton.msg, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Return
        End If
        ' The simulated camera starts on the last camera source file used.
        Dim recent As List(Of String) = UserConfiguration.Singleton.RecentSimulatedCameraSourceFile
        If recent.Count > 0 AndAlso File.Exists(recent(0)) Then
            Try
                LoadSimulatedCameraImage(recent(0), True)
            Catch ex As Exception
            End Try
        End If
        If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.AXP_DIC Then
            mDICcameras = New frmDICcameras(False)
            mDICcameras.MdiParent = Me
            mDICcameras.Show()
        Else
            mCamera = New frmCamera(False)
            mCamera.MdiParent = Me
            mCamera.Show()
        End If
        If mThermalMode Then OpenThermalProfiler()
    End Sub

    ''' <summary>
    ''' The camera window refuses to close with its parent, so the program ends here: the
    ''' configuration is saved and the engine shut down first.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            UserConfiguration.Singleton.Save()
        Catch ex As Exception
        End Try
        AnalysisEngine.singleton.shutdown()
        Do Until AnalysisEngine.singleton.ShutdownComplete
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        End
    End Sub

#Region " Called by the child windows "

    Public Sub OpenThermalProfiler()
        ' The profiler shows itself when it is built.
        If mThermalProfiler Is Nothing OrElse mThermalProfiler.IsDisposed Then
            mThermalProfiler = New frmThermalProfiler
        Else
            mThermalProfiler.Activate()
        End If
    End Sub

    ''' <summary>Shows the emergency-stop window over everything until the stop is cleared.</summary>
    Public Sub ShowEstop()
        If mEStop Is Nothing OrElse mEStop.IsDisposed Then mEStop = New frmEStop
        Dim dlg As IfrmEStop = mEStop
        dlg.TopMost = True
        dlg.BeepOnActivation = True
        dlg.AlarmAcknowledgeVisible = True
        If Not dlg.Visible Then mEStop.Show(Me)
    End Sub

    Public Sub HideEstop()
        If mEStop IsNot Nothing AndAlso Not mEStop.IsDisposed Then CType(mEStop, IfrmEStop).Hide()
    End Sub

    Private Sub mEStop_EndProgram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mEStop.EndProgram_Click
        Close()
    End Sub

    Public Sub EnableMainMenu(ByVal Enable As Boolean)
        MenuStrip1.Enabled = Enable
    End Sub

    ''' <summary>Asks for a new grating; Nothing when the user cancels.</summary>
    Public Function LaunchAddGratingDialog() As Grating
        Using frm As New frmAddGrating
            If frm.ShowDialog(Me) = DialogResult.OK Then Return frm.AddedGrating
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Makes Filename (.zenvetra_phase or .zenvetra_disp) the simulated camera's scene. It throws,
    ''' changing nothing, when the file can't be read. Unless OnStartup, the load options of the
    ''' simulation settings then take the region of interest, the grating's fringe value and the
    ''' phase-amplitude threshold from the file.
    ''' </summary>
    Public Sub LoadSimulatedCameraImage(ByVal Filename As String, ByVal OnStartup As Boolean)
        Dim source As zenvetra_phase
        If Path.GetExtension(Filename).ToLower = "." & VelmeRel.Utility.FileType.Displacement.Extension.ToLower Then
            source = New zenvetra_disp(Filename)
        Else
            source = New zenvetra_phase(Filename)
        End If
        If source.phase Is Nothing Then Throw New InvalidDataException(Filename & " holds no phase.")
        DriverMgr.singleton.drv_camera.global_properties(ICameraDriver.PropertyName.SourceFile).set(Filename)
        If OnStartup Then Return
        Dim config As UserConfiguration = UserConfiguration.Singleton
        If config.OnCameraFileLoadSetROI AndAlso mCamera IsNot Nothing Then
            mCamera.ROIbounds = New Rectangle(source.phase.offset, source.phase.size)
        End If
        If config.OnCameraFileLoadSetGratingFringeValue AndAlso source.grating IsNot Nothing AndAlso ConfigMgr.singleton.Grating IsNot Nothing Then
            ConfigMgr.singleton.Grating.FringeValue = New VelmeRel.Utility.Single_w_length(source.grating.FringeValue)
        End If
        If config.OnCameraFileLoadSetPhaseAmplitude AndAlso source.phase.metadata.exists("PhaseAmplitudeThreshold") Then
            config.PhaseAmplitude = True
            config.PhaseAmplitudeThreshold = CSng(Val(source.phase.metadata("PhaseAmplitudeThreshold").val))
            If mCamera IsNot Nothing Then mCamera.UpdatePhaseAmplitudeStatusInfo()
        End If
        config.Save()
    End Sub

#End Region

#Region " Menus "

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub SimulationSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimulationSettingsToolStripMenuItem.Click
        Dim frm As New frmSimulationSettings(False)
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub FringeMotionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FringeMotionToolStripMenuItem.Click, PartMotionToolStripMenuItem.Click
        Dim source As frmMotionControl.ControlSourceValue = If(sender Is PartMotionToolStripMenuItem, frmMotionControl.ControlSourceValue.PartMotion, frmMotionControl.ControlSourceValue.FringeMotion)
        Dim frm As IfrmMotionControl = New frmMotionControl(True, source, False)
        frm.MdiParent = Me
        frm.Init()
        frm.Show()
    End Sub

    Private Sub ThermalProfilerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ThermalProfilerToolStripMenuItem.Click
        OpenThermalProfiler()
    End Sub

    Private Sub PartTrackingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PartTrackingToolStripMenuItem.Click
        If Globals.Singleton.PartTrackingForm Is Nothing Then
            Globals.Singleton.PartTrackingForm = New frmPartTracker
            Globals.Singleton.PartTrackingForm.MdiParent = Me
            If mCamera IsNot Nothing Then mCamera.RegisterPartTrackingEvents()
        End If
        Globals.Singleton.PartTrackingForm.Show()
        Globals.Singleton.PartTrackingForm.Focus()
    End Sub

#End Region

#Region " Designer "
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SimulationSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FringeMotionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartMotionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ThermalProfilerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartTrackingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowToolStripMenuItem As ToolStripMenuItem

    Private Sub InitializeComponent()
        MenuStrip1 = New MenuStrip
        FileToolStripMenuItem = New ToolStripMenuItem("&File")
        ExitToolStripMenuItem = New ToolStripMenuItem("E&xit")
        ToolsToolStripMenuItem = New ToolStripMenuItem("&Tools")
        SimulationSettingsToolStripMenuItem = New ToolStripMenuItem("&Simulation Settings...")
        FringeMotionToolStripMenuItem = New ToolStripMenuItem("&Fringe Motion...")
        PartMotionToolStripMenuItem = New ToolStripMenuItem("&Part Motion...")
        ThermalProfilerToolStripMenuItem = New ToolStripMenuItem("&Thermal Profiler...")
        PartTrackingToolStripMenuItem = New ToolStripMenuItem("Part T&racking...")
        WindowToolStripMenuItem = New ToolStripMenuItem("&Window")
        ' Child items are inserted at fixed indexes, so Exit stays last.
        ExitToolStripMenuItem.MergeIndex = 100
        FileToolStripMenuItem.DropDownItems.Add(ExitToolStripMenuItem)
        ToolsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {SimulationSettingsToolStripMenuItem, FringeMotionToolStripMenuItem, PartMotionToolStripMenuItem, ThermalProfilerToolStripMenuItem, PartTrackingToolStripMenuItem})
        MenuStrip1.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem, ToolsToolStripMenuItem, WindowToolStripMenuItem})
        MenuStrip1.MdiWindowListItem = WindowToolStripMenuItem
        Name = "frmMain"
        IsMdiContainer = True
        MainMenuStrip = MenuStrip1
        ClientSize = New Size(1024, 720)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(MenuStrip1)
    End Sub
#End Region

End Class
