Imports System.Reflection
Imports System.Runtime.Serialization
Imports VelmeRel.Controls
Imports VelmeRel.Utility

' The program's own start refuses at the licence check and ends; these tests begin behind it.
Public Class StudioManagerTests

    <Fact>
    Public Sub DockPlacesTheBarAtTheFreeEdgeAndUndockHidesItAndFreesTheEdge()
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Using first As New Form(), second As New Form()
            first.Width = 120
            second.Width = 80
            Dim firstBar As New ApplicationBar(first)
            Dim secondBar As New ApplicationBar(second)

            firstBar.Dock(Win32API.APPBAREDGE.ABE_LEFT, True)
            Assert.True(first.Visible)
            Assert.Equal(New Rectangle(area.Left, area.Top, 120, area.Height), first.Bounds)

            secondBar.Dock(Win32API.APPBAREDGE.ABE_LEFT, True)
            Assert.Equal(area.Left + 120, second.Left)

            firstBar.Undock()
            Assert.False(first.Visible)
            secondBar.Dock(Win32API.APPBAREDGE.ABE_LEFT, True)
            Assert.Equal(area.Left, second.Left)
            secondBar.Undock()
        End Using
    End Sub

    ''' <summary>Form1.New writes the defaults when the load reports a missing file.</summary>
    <Fact>
    Public Sub LoadingAMissingConfigurationThrowsFileNotFound()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        Assert.Throws(Of IO.FileNotFoundException)(Sub() StudioManager.UserConfiguration.Singleton().Load(file))
    End Sub

    ''' <summary>
    ''' The bar as Form1.New leaves it behind the licence check: its form and controls, and the shared state that
    ''' Dockk and Undock read (the bar, its app bar and the configuration file), and its close handler.
    ''' </summary>
    Private Shared Function BarBehindTheCheck(ByVal configurationFile As String) As StudioManager.Form1
        Dim bar As StudioManager.Form1 = CType(FormatterServices.GetUninitializedObject(GetType(StudioManager.Form1)), StudioManager.Form1)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(bar, Nothing)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
        GetType(StudioManager.Form1).GetMethod("InitializeComponent", flags).Invoke(bar, Nothing)
        GetType(StudioManager.Form1).GetField("mypointer", flags).SetValue(Nothing, bar)
        GetType(StudioManager.Form1).GetField("myAppBar", flags).SetValue(Nothing, New ApplicationBar(bar))
        GetType(StudioManager.Form1).GetField("UserConfigurationFile", flags).SetValue(Nothing, configurationFile)
        AddHandler bar.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), bar, "Form1_FormClosing"), FormClosingEventHandler)
        Return bar
    End Function

    <Fact>
    Public Sub TrayShowDocksTheBarAndClosingHidesItEachSavedAsTheNextStartsState()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        Dim config As StudioManager.UserConfiguration = StudioManager.UserConfiguration.Singleton()
        Using bar As StudioManager.Form1 = BarBehindTheCheck(file)
            Try
                GetType(StudioManager.Form1).GetMethod("VisibleToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance) _
                    .Invoke(bar, New Object() {Nothing, EventArgs.Empty})
                Assert.True(bar.Visible)
                Assert.Equal(Screen.PrimaryScreen.WorkingArea.Location, bar.Location)
                config.StudioManagerVisible = False
                config.Load(file)
                Assert.True(config.StudioManagerVisible)

                bar.Close()
                Assert.False(bar.Visible)
                Assert.False(bar.IsDisposed)
                config.Load(file)
                Assert.False(config.StudioManagerVisible)
            Finally
                IO.File.Delete(file)
                config.StudioManagerVisible = True
            End Try
        End Using
    End Sub

    ''' <summary>Ends the part of the program that showed a dialog, once the dialog is answered.</summary>
    Private Class DialogAnswered
        Inherits Exception
    End Class

    ''' <summary>
    ''' Runs a part of the program and answers the first dialog it shows once the dialog is on screen: takes its caption
    ''' and text, closes it and leaves the part there, so that the program's End after its licence dialog does not end
    ''' the test run. Returns Nothing when no dialog showed; a dialog not answered within ten seconds fails the test.
    ''' </summary>
    Private Shared Function DialogShownBy(ByVal part As Action) As String
        Dim shown As String = Nothing
        Dim bound As DateTime = DateTime.Now.AddSeconds(10)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing AndAlso dialog.Visible Then
                                       Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       shown = dialog.Text & ": " & If(message IsNot Nothing, CStr(message.GetValue(dialog)), String.Join(" ", dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                   ElseIf DateTime.Now < bound Then
                                       ' A dialog still being built is answered on a later tick.
                                       Return
                                   End If
                                   timer.Stop()
                                   dialog?.Close()
                                   Throw New DialogAnswered()
                               End Sub
        Try
            timer.Start()
            part()
        Catch answered As Exception When TypeOf answered Is DialogAnswered OrElse TypeOf answered.InnerException Is DialogAnswered
            Assert.True(shown IsNot Nothing, "no dialog could be answered within ten seconds")
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' A shell script named like the program records the arguments it was started with.
    ''' </summary>
    Private Shared Function LaunchProfileGenerator(ByVal nextToBar As String) As String
        Dim folder As String = IO.Path.GetDirectoryName(Application.ExecutablePath)
        Dim script As String = IO.Path.Combine(folder, nextToBar)
        Dim record As String = IO.Path.Combine(folder, "launched.txt")
        IO.File.Delete(record)
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$0|$*"" > """ & record & """" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Try
            Dim bar As Object = FormatterServices.GetUninitializedObject(GetType(StudioManager.Form1))
            GC.SuppressFinalize(bar)
            Dim shown As String = DialogShownBy(Sub() GetType(StudioManager.Form1).GetMethod("btnProfileGenerator_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {Nothing, EventArgs.Empty}))
            Assert.True(shown Is Nothing, "the launch showed " & shown)
            Dim waited As Integer = 0
            While Not IO.File.Exists(record) AndAlso waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            Threading.Thread.Sleep(100)
            Return IO.File.ReadAllText(record).Trim()
        Finally
            IO.File.Delete(script)
            IO.File.Delete(record)
        End Try
    End Function

    ''' <summary>The folder the build installs the programs in, side by side.</summary>
    Private Shared ReadOnly InstallFolder As String = GetType(StudioManagerTests).Assembly.GetCustomAttributes(Of AssemblyMetadataAttribute)().First(Function(a) a.Key = "InstallFolder").Value

    <Fact>
    Public Sub LaunchGoesThroughKeycheckNextToTheBarElseStartsTheProgramThere()
        Dim folder As String = IO.Path.GetDirectoryName(Application.ExecutablePath)

        Dim launched As String = LaunchProfileGenerator("keycheck.exe")
        Assert.Equal(IO.Path.Combine(folder, "keycheck.exe") & "|" & folder & "\ProfileGenerator.exe", launched)

        launched = LaunchProfileGenerator("ProfileGenerator.exe")
        Assert.Equal(IO.Path.Combine(folder, "ProfileGenerator.exe") & "|", launched)

        ' The build installs the bar beside the programs its buttons start.
        For Each program As String In {"StudioManager.exe", "ProfileGenerator.exe", "SurfaceAnalysis.exe", "SurfaceMeasurement.exe"}
            Assert.True(IO.File.Exists(IO.Path.Combine(InstallFolder, program)), program & " is not in " & InstallFolder)
        Next
    End Sub

    ''' <summary>The program's start, Form1.New, refuses at the licence check and shows the refusal in its dialog.</summary>
    <Fact>
    Public Sub RefusedLicenceShowsTheRefusalInTheDialog()
        Dim bar As StudioManager.Form1 = Nothing
        Try
            Dim shown As String = DialogShownBy(Sub() bar = New StudioManager.Form1())
            Assert.True(shown IsNot Nothing, "the start showed no licence dialog")
            Assert.StartsWith("License Required: ", shown)
            Assert.Contains("Studio Manager " & GetType(StudioManager.Form1).Assembly.GetName().Version.ToString() & " requires a valid license.", shown)
        Finally
            bar?.Dispose()
        End Try
    End Sub

End Class
