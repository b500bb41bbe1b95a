' Runs a launcher window, docked to a screen edge, that starts the suite's measurement and
' analysis programs and stays in the notification area while hidden. Each launch button looks for
' an executable next to this program, then under Program Files. Where keycheck.exe is found, it
' runs keycheck.exe with the quoted target path (plus any mode flag) as its argument. Some buttons
' first scan the running processes, either to refuse a second Surface Measurement or to require
' one. The constructor checks the license, loads or creates the per-user XML configuration, builds
' the ApplicationBar and tray icon, and docks or hides the window according to the saved
' visibility. The shared Dockk and Undock reach the single form through mypointer and save every
' change of visibility back to the configuration file.
Imports System.Guid
Imports System.Type
Imports System.Activator

Imports Velmerel.Controls
Imports Velmerel.Utility


Public Class Form1

    Private SurfaceMeasurementProcess As Process

    ''' <summary>
    ''' Created in the constructor before the first Dockk call. Dockk and Undock use it without a
    ''' null check, so they must not run before construction.
    ''' </summary>
    Private Shared myAppBar As ApplicationBar
    ''' <summary>
    ''' Set only when the form starts hidden, and cleared by Form1_Shown after its one-time hide.
    ''' </summary>
    Private ShownFirstTime As Boolean

    Private Const WS_DLGFRAME As Integer = &H400000
    ''' <summary>
    ''' The And keeps only the WS_DLGFRAME bit of the base style and clears every other style bit,
    ''' so the window is created with nothing but that frame bit set.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style And WS_DLGFRAME
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' A user close is cancelled and turned into Undock, which hides the window while the tray icon
    ''' keeps the process alive. Closes for any other reason go through unchanged.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Undock()
        End If
    End Sub

    ''' <summary>
    ''' Creates the COM class with this CLSID and calls ToggleDesktop on it late-bound, through the
    ''' Object variable, so the member is resolved only at run time.
    ''' </summary>
    Private Sub btnShowDesktop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmShowDesktop.Click
        Dim objShell As Object

        Dim clsidShell As Guid = New Guid("13709620-C279-11CE-A49E-444553540000")

        objShell = CreateInstance(GetTypeFromCLSID(clsidShell))
        objShell.ToggleDesktop()
    End Sub

    ''' <summary>
    ''' Example: if this program runs from C:\Tools and C:\Tools\keycheck.exe exists, it starts
    ''' keycheck.exe with the argument "C:\Tools\ProfileGenerator.exe", quotes included. Without
    ''' keycheck.exe it targets C:\Tools\ProfileGenerator.exe directly.
    ''' </summary>
    Private Sub btnProfileGenerator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfileGenerator.Click
        Dim strExecutableFullPath As String
        Dim strArguments As String

        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\keycheck.exe"

        If System.IO.File.Exists(strExecutableFullPath) Then
            strArguments = """" + System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\ProfileGenerator.exe"""
        Else
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\ProfileGenerator.exe"
        End If

        ' Fallback when the local candidate is missing. Only keycheck.exe under Program Files is
        ' checked, and the target path is passed to it as the argument.
        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Profile Generator\keycheck.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("Profile Generator application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                strArguments = """" + Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Profile Generator\ProfileGenerator.exe"""
            End If
        End If


        ' When the target is started directly, strArguments was never assigned and stays Nothing.
        Process.Start(strExecutableFullPath, strArguments)

    End Sub

    ''' <summary>
    ''' Refuses to start while any process name contains "surfacemeasurement", compared in lower
    ''' case, so only one Surface Measurement runs from this launcher. After that check, it resolves
    ''' the path the same way as the Profile Generator button.
    ''' </summary>
    Private Sub btnSurfaceMeasurement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSurfaceMeasurement.Click
        Dim strExecutableFullPath As String
        Dim strArguments As String

        Dim P As Process() = Process.GetProcesses
        Dim I As Integer

        ' Substring match: any process whose name merely contains the text also blocks the launch.
        For I = 0 To P.GetUpperBound(0)
            If P(I).ProcessName.ToLower.Contains("surfacemeasurement") Then
                MessageBox.Show("Another instance of Surface Measurement is already running.", "Application Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next I

        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\keycheck.exe"

        If System.IO.File.Exists(strExecutableFullPath) Then
            strArguments = """" + System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"""
        Else
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"
        End If

        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\keycheck.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("Surface Measurement application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                strArguments = """" + Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\SurfaceMeasurement.exe"""
            End If
        End If


        Process.Start(strExecutableFullPath, strArguments)

    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one requires a Surface Measurement process to be running
    ''' already. It then starts another SurfaceMeasurement.exe directly with -temp, bypassing
    ''' keycheck.
    ''' </summary>
    Private Sub btnThermalProfiler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThermalProfiler.Click

        Dim P As Process() = Process.GetProcesses
        Dim I As Integer

        For I = 0 To P.GetUpperBound(0)
            If P(I).ProcessName.ToLower.Contains("surfacemeasurement") Then
                Exit For
            End If
        Next I

        If I > P.GetUpperBound(0) Then
            MessageBox.Show("Cannot run Thermal Profiler until a version of Surface Measurement is running.", "Application Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strExecutableFullPath As String
        Dim strArguments As String

        ' Only SurfaceMeasurement.exe itself is looked for here, first beside this program and
        ' then under Program Files.
        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"

        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\SurfaceMeasurement.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("Thermal Profiler application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        strArguments = "-temp"
        Process.Start(strExecutableFullPath, strArguments)
    End Sub

    ''' <summary>
    ''' If Surface Analysis is already running, a new copy is started directly. Otherwise the launch
    ''' goes through keycheck, like the Profile Generator button.
    ''' </summary>
    Private Sub btnSurfaceAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSurfaceAnalysis.Click
        Dim strExecutableFullPath As String
        Dim strArguments As String

        Dim P As Process() = Process.GetProcesses
        Dim I As Integer
        Dim bSurfaceAnalysisRunning As Boolean

        For I = 0 To P.GetUpperBound(0)
            If P(I).ProcessName.ToLower.Contains("surfaceanalysis") Then
                bSurfaceAnalysisRunning = True
                Exit For
            End If
        Next I

        ' bSurfaceAnalysisRunning defaults to False, so it is True only when the scan found a
        ' match.
        If bSurfaceAnalysisRunning Then
            ' Just try to start it.
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceAnalysis.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                ' Is it in the Program Files folder?
                strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Analysis\SurfaceAnalysis.exe"

                If Not System.IO.File.Exists(strExecutableFullPath) Then
                    MessageBox.Show("Surface Analysis application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            Process.Start(strExecutableFullPath)
        Else
            ' Needs to go through keycheck.
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\keycheck.exe"

            ' Same resolution as the other keycheck launches: a local keycheck gets the quoted
            ' local target, otherwise the local exe is run with no arguments.
            If System.IO.File.Exists(strExecutableFullPath) Then
                strArguments = """" + System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceAnalysis.exe"""
            Else
                strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceAnalysis.exe"
            End If

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Analysis\keycheck.exe"

                If Not System.IO.File.Exists(strExecutableFullPath) Then
                    MessageBox.Show("Surface Analysis application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    strArguments = """" + Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Analysis\SurfaceAnalysis.exe"""
                End If
            End If

            Process.Start(strExecutableFullPath, strArguments)
        End If

    End Sub

    ''' <summary>
    ''' Report Generator never goes through keycheck and gets no arguments: local copy first, then
    ''' Program Files.
    ''' </summary>
    Private Sub btnReportGenerator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReportGenerator.Click
        Dim strExecutableFullPath As String

        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\ReportGenerator.exe"

        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Report Generator\ReportGenerator.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("Report Generator application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        Process.Start(strExecutableFullPath)
    End Sub

    ''' <summary>
    ''' Same guard and resolution as the Surface Measurement button, but -dic is added to every
    ''' arguments string.
    ''' </summary>
    Private Sub btnDigitalImageCorrelation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDigitalImageCorrelation.Click
        Dim strExecutableFullPath As String
        Dim strArguments As String

        Dim P As Process() = Process.GetProcesses
        Dim I As Integer

        For I = 0 To P.GetUpperBound(0)
            If P(I).ProcessName.ToLower.Contains("surfacemeasurement") Then
                MessageBox.Show("Another instance of Surface Measurement is already running.", "Application Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next I

        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\keycheck.exe"

        ' The flag follows the closing quote, so keycheck receives the path and -dic as separate
        ' arguments.
        If System.IO.File.Exists(strExecutableFullPath) Then
            strArguments = """" + System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"" -dic"
        Else
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"
            strArguments = "-dic"
        End If

        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\keycheck.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("DIC Surface Measurement application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                strArguments = """" + Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\SurfaceMeasurement.exe"" -dic"
            End If
        End If


        Process.Start(strExecutableFullPath, strArguments)
    End Sub

    ''' <summary>
    ''' Identical to the Digital Image Correlation button, except the mode flag is -mp10.
    ''' </summary>
    Private Sub btnMicroFringeProjection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMicroFringeProjection.Click
        Dim strExecutableFullPath As String
        Dim strArguments As String

        Dim P As Process() = Process.GetProcesses
        Dim I As Integer

        For I = 0 To P.GetUpperBound(0)
            If P(I).ProcessName.ToLower.Contains("surfacemeasurement") Then
                MessageBox.Show("Another instance of Surface Measurement is already running.", "Application Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next I

        strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\keycheck.exe"

        If System.IO.File.Exists(strExecutableFullPath) Then
            strArguments = """" + System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"" -mp10"
        Else
            strExecutableFullPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\SurfaceMeasurement.exe"
            strArguments = "-mp10"
        End If

        If Not System.IO.File.Exists(strExecutableFullPath) Then
            strExecutableFullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\keycheck.exe"

            If Not System.IO.File.Exists(strExecutableFullPath) Then
                MessageBox.Show("DIC Surface Measurement application not installed.", "Studio Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                strArguments = """" + Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Velmerel\Surface Measurement\SurfaceMeasurement.exe"" -mp10"
            End If
        End If


        Process.Start(strExecutableFullPath, strArguments)
    End Sub

#Region "NotifyIcon"
    ''' <summary>
    ''' Shared, so the tray icon and its menu exist once per process rather than per form instance.
    ''' </summary>
    Private Shared myNotifyIcon As NotifyIcon
    Private Shared myContextMenu As System.Windows.Forms.ContextMenuStrip
    Private Shared VisibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Shared AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Toggles between docked and hidden, based on the form's current Visible state.
    ''' </summary>
    Private Sub VisibleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Visible Then
            Undock()
        Else
            Dockk()
        End If
    End Sub

    ''' <summary>
    ''' Set in the constructor so the shared Dockk and Undock can reach the form. A later Form1
    ''' instance would overwrite it.
    ''' </summary>
    Private Shared mypointer As Form1

    Public Declare Function ShowWindow Lib "user32" (ByVal hwnd As Int32, ByVal nCmdShow As Int32) As Int32

    ''' <summary>
    ''' Docks only when the form is hidden, so repeated calls neither dock twice nor rewrite the
    ''' file. It saves StudioManagerVisible = True so the next start docks again.
    ''' </summary>
    Friend Shared Sub Dockk()
        If Not mypointer.Visible Then
            myAppBar.Dock(DockingEdge, True)

            UserConfiguration.Singleton.StudioManagerVisible = True
            UserConfiguration.Singleton.Save(UserConfigurationFile)
        End If
    End Sub

    ''' <summary>
    ''' The mirror of Dockk: releases the app bar only when the form is visible, and saves False.
    ''' </summary>
    Friend Shared Sub Undock()
        If mypointer.Visible Then
            myAppBar.Undock()

            UserConfiguration.Singleton.StudioManagerVisible = False
            UserConfiguration.Singleton.Save(UserConfigurationFile)
        End If
    End Sub

    ''' <summary>
    ''' Path of the per-user XML file under ApplicationData, set in the constructor before any Dockk
    ''' or Undock can save to it.
    ''' </summary>
    Private Shared UserConfigurationFile As String

#Region "App Bar"
    ''' <summary>
    ''' Always set to the left edge in the constructor, and read by Dockk.
    ''' </summary>
    Private Shared DockingEdge As Win32API.APPBAREDGE
#End Region

    ''' <summary>
    ''' Reachable only while the form is visible, because the Opening handler disables the item
    ''' otherwise.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenAboutWindow()
    End Sub

    ''' <summary>
    ''' Order matters here. The license check must pass first; mypointer, the configuration path,
    ''' the loaded settings and myAppBar must all exist before Dockk is called; and the tray icon is
    ''' built last.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim myApplication As String

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim myAssemblyNameAndVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

        If My.Application.Info.Title <> "" Then
            myApplication = My.Application.Info.Title
        Else
            myApplication = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' A license violation shows the dialog filled from the exception, then ends the whole
        ' process, so nothing after the Try runs for an unlicensed user.
        Try
            Velmerel.License.LicenseCheck.check_license()
        Catch x As Velmerel.License.ExLicenseViolation
            Dim LicenseRequiredDialog As Velmerel.Controls.ILicenseRequiredDialog = New Velmerel.Controls.LicenseRequiredDialog

            LicenseRequiredDialog.ApplicationName = myApplication
            LicenseRequiredDialog.ApplicationVersion = myAssemblyNameAndVersion
            LicenseRequiredDialog.ErrorCode = x.error_code
            LicenseRequiredDialog.ErrorMessage = x.error_message
            LicenseRequiredDialog.ExpirationDate = Velmerel.License.LicenseCheck.expiration_date
            LicenseRequiredDialog.Expired = x.expired
            LicenseRequiredDialog.Stage = x.stage

            ' End stops the application immediately, without running the rest of the constructor.
            LicenseRequiredDialog.ShowDialog()

            End
        End Try

        ' Each optional mode button is enabled only when the license check reported that feature.
        btnMicroFringeProjection.Enabled = Velmerel.License.LicenseCheck.MP10_License
        btnDigitalImageCorrelation.Enabled = Velmerel.License.LicenseCheck.DIC_License

        ' Must be set before Dockk below, which reads mypointer.Visible.
        mypointer = Me

        DockingEdge = Win32API.APPBAREDGE.ABE_LEFT

        UserConfigurationFile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Velmerel\Studio Manager\StuMan_UserConfiguration.xml"
        ' A missing file is not an error. The folder chain is created and the current, default
        ' settings are saved, so the next start finds the file.
        Try
            UserConfiguration.Singleton.Load(UserConfigurationFile)
        Catch e As System.IO.FileNotFoundException
            If Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Velmerel") Then
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Velmerel")
            End If

            If Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Velmerel\Studio Manager") Then
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Velmerel\Studio Manager")
            End If

            UserConfiguration.Singleton.Save(UserConfigurationFile)
        End Try

        ' Widens the form by the fixed frame border on both sides.
        Width += 2 * SystemInformation.FixedFrameBorderSize.Width

        ' Built after the configuration is loaded, because Dockk uses it right away when the saved
        ' state is visible.
        myAppBar = New ApplicationBar(Me)
        If UserConfiguration.Singleton.StudioManagerVisible Then
            Dockk()
        Else
            ' Starting hidden: opacity 0 keeps the window from appearing while it is first shown,
            ' and Form1_Shown then hides it and restores opacity.
            ShownFirstTime = True
            Opacity = 0
        End If

        ' Created with empty text, because myContextMenu_Opening fills in Show or Hide each time
        ' the menu opens.
        VisibleToolStripMenuItem = New ToolStripMenuItem(String.Empty, Nothing, AddressOf VisibleToolStripMenuItem_Click)
        VisibleToolStripMenuItem.Font = New Font(VisibleToolStripMenuItem.Font, FontStyle.Bold)

        AboutToolStripMenuItem = New ToolStripMenuItem("About...", Nothing, AddressOf AboutToolStripMenuItem_Click)

        myContextMenu = New ContextMenuStrip()
        myContextMenu.Items.Add(VisibleToolStripMenuItem)
        myContextMenu.Items.Add("-")
        myContextMenu.Items.Add(AboutToolStripMenuItem)

        ' Without this handler the first menu item would stay blank.
        AddHandler myContextMenu.Opening, AddressOf myContextMenu_Opening

        ' The tray icon reuses the form's icon and stays visible whether the form is docked or
        ' hidden, so the menu is always there to bring the form back.
        myNotifyIcon = New NotifyIcon()
        myNotifyIcon.Icon = Icon
        myNotifyIcon.Visible = True
        myNotifyIcon.ContextMenuStrip = myContextMenu
        myNotifyIcon.Text = "Velmerel Studio Manager"
    End Sub

    ''' <summary>
    ''' Recomputed on every opening, so the labels follow changes made elsewhere, such as a user
    ''' close that undocks the form.
    ''' </summary>
    Private Sub myContextMenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If Me.Visible Then
            VisibleToolStripMenuItem.Text = "Hide Studio Manager"
        Else
            VisibleToolStripMenuItem.Text = "Show Studio Manager"
        End If
        AboutToolStripMenuItem.Enabled = Me.Visible
    End Sub

    Private Sub OpenAboutWindow()
        Dim splash As Velmerel.Controls.IfrmSplash
        splash = New Velmerel.Controls.frmSplash(FormBorderStyle.FixedDialog, Me)

        Dim AssemblyNameAndVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        Dim ApplicationName As String

        If My.Application.Info.Title <> "" Then
            ApplicationName = My.Application.Info.Title
        Else
            ApplicationName = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        splash.Application = ApplicationName
        splash.Version = "Version " + AssemblyNameAndVersion.ToString.Replace(",", ".")
        splash.Copyright = My.Application.Info.Copyright

        splash.ShowDialog()
    End Sub
#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    ''' <summary>
    ''' Runs the one-time hide for a hidden start. Later Show calls leave ShownFirstTime False and
    ''' do nothing here.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If ShownFirstTime Then
            Hide()
            Opacity = 1
            ShownFirstTime = False
        End If
    End Sub

    ''' <summary>
    ''' Intercepts three window messages whose WParam equals 2 and returns without passing them to
    ''' the base class. Everything else, including these messages with another WParam, falls through
    ''' to MyBase.WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            ' Besides being swallowed, this message also activates the form.
            Case &HA2
                If m.WParam.ToInt32() = 2 Then
                    Activate()
                    Exit Sub
                End If

            Case &HA1
                If m.WParam.ToInt32() = 2 Then
                    Exit Sub
                End If

            Case &HA3
                If m.WParam.ToInt32() = 2 Then
                    Exit Sub
                End If

        End Select

        ' Reached for every message not returned above.
        MyBase.WndProc(m)
    End Sub

End Class
