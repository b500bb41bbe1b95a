Namespace VelmeRel.Timing

    ''' <summary>Measures time from its creation or last wait, and waits out the rest of a span.</summary>
    Public Class StopwatchTimer
        Private ReadOnly mWatch As Stopwatch = Stopwatch.StartNew()

        ''' <summary>
        ''' Waits until ms milliseconds have passed since the timer started or last waited, then restarts it.
        ''' While waiting, window messages are processed unless blocking is True.
        ''' </summary>
        Public Sub Wait(ByVal ms As Integer, ByVal blocking As Boolean)
            Do While mWatch.ElapsedMilliseconds < ms
                If Not blocking Then Application.DoEvents()
                Threading.Thread.Sleep(1)
            Loop
            mWatch.Restart()
        End Sub
    End Class

End Namespace
