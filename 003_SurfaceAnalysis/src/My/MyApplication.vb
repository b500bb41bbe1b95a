Option Strict On
Option Explicit On
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            'Display the splash screen.
            Dim frmSplashScreen As VelmeRel.Controls.IfrmSplash
            Dim stpwchTimer As VelmeRel.Timing.StopwatchTimer
            Dim Title As String
            Dim Version As Version

            frmSplashScreen = New VelmeRel.Controls.frmSplash(Windows.Forms.FormBorderStyle.None)
            Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
            Title = My.Application.Info.Title
            If Title = "" Then
                Title = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            frmSplashScreen.Application = Title
            frmSplashScreen.Version = "Version " & Version.ToString.Replace(",", ".")
            frmSplashScreen.Copyright = My.Application.Info.Copyright
            'Keep the splash screen out of the task bar.
            frmSplashScreen.ShowInTaskbar = False
            frmSplashScreen.Show()
            'Process any window events that may be pending.
            System.Windows.Forms.Application.DoEvents()
            'Wait up to 500 milliseconds
            stpwchTimer = New VelmeRel.Timing.StopwatchTimer
            stpwchTimer.Wait(500, False)
            'Kill and disable any existing AXS: At this point in time we are only preventing them from running multiple versions at once.
            Dim pProc As System.Diagnostics.Process
            Dim pProcs() As System.Diagnostics.Process
            pProcs = System.Diagnostics.Process.GetProcessesByName("keycheck")
            For Each pProc In pProcs
                Dim success As Boolean
                'Attempt to gracefully close application
                success = pProc.CloseMainWindow()
                If Not success Then
                    'otherwise, vaporize proc
                    pProc.Kill()
                End If
            Next pProc
            'Verify license
            Dim ex As VelmeRel.License.ExLicenseViolation
            frmSplashScreen.Status = "Checking application license..."
            ' Only license violations are caught here; any other exception from the check
            ' propagates out of startup.
            Try
                VelmeRel.License.LicenseCheck.check_license()

            Catch ex
                'We got a license violation.
                Dim frm As VelmeRel.Controls.ILicenseRequiredDialog
                frm = New VelmeRel.Controls.LicenseRequiredDialog
                frm.ApplicationName = Title
                frm.ApplicationVersion = Version
                frm.ErrorCode = ex.error_code
                frm.ErrorMessage = ex.error_message
                frm.ExpirationDate = VelmeRel.License.LicenseCheck.expiration_date
                frm.Expired = ex.expired
                frm.Stage = ex.stage
                ' Without this, the topmost splash screen could cover the modal license dialog.
                frmSplashScreen.TopMost = False
                frm.ShowDialog()
                'The application must end if we have an invalid license.
                End
            End Try
            'Wait one second. We don't really want the screen to flash when the actual license check is fast. 
            stpwchTimer.Wait(1000, False)
            'Load filters
            frmSplashScreen.Status = "Initializing components..."
            ' Runs the filter once on a small throwaway phase map; the result and both dummy
            ' objects are then discarded.
            Dim phDummy As New VelmeRel.Algorithms.PhaseByte(50, 50)
            phDummy.unit = VelmeRel.Utility.units.length.micron
            phDummy.lres = New VelmeRel.Utility.SizeF_w_length(New System.Drawing.SizeF(0.1F, 0.1F), VelmeRel.Utility.units.length.inch)
            Dim disDummy As New VelmeRel.Algorithms.Displacement(50, 50)
            Dim filFilter As New VelmeRel.Algorithms.Filters.AKMPhase
            filFilter.apply(phDummy)
            'Wait one second. We don't really want the screen to flash when the initializing components is fast. 
            stpwchTimer.Wait(1000, False)

            'Check command line arguments.
            ParseCommandLineArguments(e.CommandLine)

            'Dispose the splash screen.
            frmSplashScreen.Close()

        End Sub

        ''' <summary>
        ''' Receives the command line of a later launch, so files passed to a second start open in
        ''' the running window.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            'No need to show the splash screen.
            e.BringToForeground = True
            Forms.frmMain.WindowState = System.Windows.Forms.FormWindowState.Maximized
            System.Windows.Forms.Application.DoEvents()

            'Check command line arguments.
            ParseCommandLineArguments(e.CommandLine)

        End Sub

        Private Sub ParseCommandLineArguments(ByVal Argument As System.Collections.ObjectModel.ReadOnlyCollection(Of String))
            If Argument.Count > 0 Then
                Dim I As Integer
                Dim sArg As String
                Dim iFlag As Integer = -1
                For I = 0 To Argument.Count - 1
                    sArg = Argument(I)
                    'Argument determined to be one of a number of different options.
                    If System.Text.RegularExpressions.Regex.IsMatch(sArg, VelmeRel.Utility.RegExLibrary.WellFormedFilenameWithExtension) Then
                        ' The first argument has no predecessor, so it is always opened normally.
                        If I > 0 Then
                            'Check to see if the previous flag was "-t". 
                            If Argument(I - 1) = "-t" Then
                                If sArg.ToLower.EndsWith(".zenvetra_phase") Then
                                    Dim zenvetra As New VelmeRel.Algorithms.zenvetra_phase(sArg)
                                    Dim s As String = IO.Path.GetFileNameWithoutExtension(sArg)
                                    Forms.frmMain.Open(zenvetra, s)
                                    ' Deletion runs only after Open returns, so a failed open
                                    ' leaves the file in place.
                                    IO.File.Delete(sArg)
                                ElseIf sArg.ToLower.EndsWith(".zenvetra_disp") Then
                                    Dim zenvetra As New VelmeRel.Algorithms.zenvetra_disp(sArg)
                                    Dim s As String = IO.Path.GetFileNameWithoutExtension(sArg)
                                    Forms.frmMain.Open(zenvetra, s)
                                    IO.File.Delete(sArg)
                                End If
                            Else
                                'NO "-t" flag, so just a normal open command.
                                Forms.frmMain.OpenFile(sArg)
                            End If
                        Else
                            Forms.frmMain.OpenFile(sArg)
                        End If
                    End If
                Next I
            End If
        End Sub

    End Class

End Namespace
