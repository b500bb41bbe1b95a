Imports System.Reflection

''' <summary>
''' Reaches the forms' private members and handlers, answers the modal dialogs a handler opens,
''' and keeps the program's settings in a folder of the test run.
''' </summary>
Friend Module Reach

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>The program's settings folder (ApplicationData) is redirected before any test runs.</summary>
    Public ReadOnly SettingsFolder As String = Redirect()

    Private Function Redirect() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath, "SurfaceAnalysis.Tests." & Process.GetCurrentProcess.Id)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Return folder
    End Function

    Public Function Member(Of T)(ByVal o As Object, ByVal name As String) As T
        Dim p As PropertyInfo = o.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return CType(p.GetValue(o, Nothing), T)
        Return CType(o.GetType().GetField(name, Flags).GetValue(o), T)
    End Function

    Public Function Run(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Try
            Return o.GetType().GetMethods(Flags).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(o, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Sub Click(ByVal o As Object, ByVal name As String)
        Run(o, name, o, EventArgs.Empty)
    End Sub

    ''' <summary>Answers a file dialog: types the file name into its name box and presses Open or Save.</summary>
    Public Sub TypeFileName(ByVal dialog As Form, ByVal file As String)
        Dim controls As New List(Of Control)
        Dim collect As Action(Of Control) = Sub(c)
                                                controls.Add(c)
                                                For Each child As Control In c.Controls
                                                    collect(child)
                                                Next
                                            End Sub
        collect(dialog)
        controls.OfType(Of ComboBox).First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Runs action; each modal dialog it opens goes to answer (or is closed). Returns the captions seen.</summary>
    Public Function WithDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim failure As Exception = Nothing
        Dim retries As Integer = 0
        Dim shown As Form = Nothing
        Dim shownTicks As Integer = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   ' Mono's file dialog makes thumbnails of the pictures in its folder on a thread that
                                   ' waits for this one; pressed while that runs, the dialog deadlocks. It is answered
                                   ' once it has been open for a second.
                                   If dialog IsNot shown Then shown = dialog : shownTicks = 0
                                   shownTicks += 1
                                   If dialog.GetType().FullName.Contains("DialogForm") AndAlso shownTicks < 20 Then Return
                                   Try
                                       If answer IsNot Nothing Then answer(dialog)
                                   Catch ex As Exception
                                       ' A dialog still being built is answered on a later tick.
                                       retries += 1
                                       If retries < 40 Then Return
                                       failure = ex
                                   End Try
                                   captions.Add(dialog.Text)
                                   If dialog.Visible Then
                                       ' A file dialog that could not be answered ends its modal loop only through its own buttons.
                                       If failure IsNot Nothing AndAlso TypeOf dialog.CancelButton Is Button Then
                                           CType(dialog.CancelButton, Button).PerformClick()
                                       Else
                                           dialog.Close()
                                       End If
                                   End If
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return captions
    End Function

End Module
