Imports System.Reflection

''' <summary>
''' Reaches the forms' private members and handlers, and answers the modal dialogs a handler opens.
''' </summary>
Friend Module Reach

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A field or property of o by name (WithEvents controls are properties).</summary>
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

    ''' <summary>Runs the event handler name of o as a click would.</summary>
    Public Sub Click(ByVal o As Object, ByVal name As String)
        Run(o, name, o, EventArgs.Empty)
    End Sub

    ''' <summary>A folder of this test run's own, so that runs side by side share no files.</summary>
    Public ReadOnly TempFolder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ProfileGenerator.Tests." & Diagnostics.Process.GetCurrentProcess().Id)).FullName

    ''' <summary>The text of the last message box WithDialog answered.</summary>
    Public LastMessage As String

    ''' <summary>
    ''' Runs action; the modal dialog it opens goes to answer (a message box is just closed). Returns the dialog's caption,
    ''' or Nothing when none opened. A second dialog fails the call.
    ''' </summary>
    Public Function WithDialog(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As String
        Dim caption As String = Nothing
        Dim failure As Exception = Nothing
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                                   If dialog Is Nothing Then Return
                                   seen.Add(dialog)
                                   Dim text As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Flags)
                                   If seen.Count > 1 Then
                                       failure = If(failure, New Exception("Unexpected dialog: " & dialog.Text & " " & CStr(text?.GetValue(dialog))))
                                   Else
                                       caption = dialog.Text
                                       If text IsNot Nothing Then LastMessage = CStr(text.GetValue(dialog))
                                       Try
                                           If answer IsNot Nothing Then answer(dialog)
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                   End If
                                   If dialog.Visible Then dialog.Close()
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return caption
    End Function

End Module
