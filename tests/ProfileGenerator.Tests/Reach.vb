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

    ''' <summary>A folder of this test run's own, so that runs side by side share no files; it goes when the run ends.</summary>
    Public ReadOnly TempFolder As String = OwnFolder()

    Private Function OwnFolder() As String
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ProfileGenerator.Tests." & Diagnostics.Process.GetCurrentProcess().Id)).FullName
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() IO.Directory.Delete(folder, True)
        Return folder
    End Function

    ''' <summary>The text of the last message box WithDialog answered.</summary>
    Public LastMessage As String

    ' The dialogs of the window test that is running: whether a WithDialog call is under way, its answer, the dialog it
    ' got and that dialog's caption, and the first failure, thrown when the call ends or else when the form closes.
    Private Expecting As Boolean
    Private Answer As Action(Of Form)
    Private Answered As Boolean
    Private Answering As Boolean
    Private Tries As Integer
    Private Current As Form
    Private Caption As String
    Private Failure As Exception

    ''' <summary>
    ''' Makes a form and watches for modal dialogs while it is open: the one a WithDialog call expects goes to its answer,
    ''' any other fails the test. Each is closed, on later ticks again while it stays open, so no test waits on a dialog.
    ''' </summary>
    Public Function Watched(Of T As Form)(ByVal make As Func(Of T)) As T
        Dim form As T = make()
        ' Two timers: a timer waits while its tick runs an answer, and the other one sees a dialog that the answer opens.
        For Each timer As Timer In {New Timer With {.Interval = 50}, New Timer With {.Interval = 50}}
            AddHandler timer.Tick, AddressOf Tick
            AddHandler form.Disposed, Sub() timer.Dispose()
            timer.Start()
        Next
        AddHandler form.Disposed, Sub() ThrowFailure()
        Return form
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", Flags)
        If dialog IsNot Current Then
            If Not Expecting OrElse Current IsNot Nothing Then
                Failure = If(Failure, New Exception("Unexpected dialog: " & dialog.Text & " " & CStr(text?.GetValue(dialog))))
                Close(dialog)
                Return
            End If
            Current = dialog
            Caption = dialog.Text
            If text IsNot Nothing Then LastMessage = CStr(text.GetValue(dialog))
            Answered = Answer Is Nothing
            Tries = 0
        End If
        If Answering Then Return
        If Not Answered Then
            Answering = True
            Try
                Answer(dialog)
            Catch ex As Exception
                ' A dialog still being built is answered on a later tick.
                Tries += 1
                If Tries < 40 Then Return
                Failure = If(Failure, ex)
            Finally
                Answering = False
            End Try
            Answered = True
        End If
        Close(dialog)
    End Sub

    Private Sub Close(ByVal dialog As Form)
        If dialog.Visible Then dialog.Close()
        ' Close does nothing while the dialog is disabled or another modal window is active; a result ends its loop all the same.
        If dialog.Visible AndAlso dialog.DialogResult = DialogResult.None Then dialog.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ThrowFailure()
        Dim ex As Exception = Failure
        Failure = Nothing
        If ex IsNot Nothing Then Throw ex
    End Sub

    ''' <summary>
    ''' Runs action on a watched form; the modal dialog it opens goes to answer (a message box is just closed). Returns
    ''' the dialog's caption, or Nothing when none opened. A second dialog fails the call.
    ''' </summary>
    Public Function WithDialog(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As String
        Current = Nothing
        Caption = Nothing
        Reach.Answer = answer
        Expecting = True
        Try
            action()
        Finally
            Expecting = False
        End Try
        ThrowFailure()
        Return Caption
    End Function

End Module
