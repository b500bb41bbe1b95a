Namespace VelmeRel.Controls

    ''' <summary>A ListView that raises Scroll when it scrolls horizontally or vertically.</summary>
    Public Class ListViewWithScrollEvent
        Inherits ListView

        Public Event Scroll(ByVal sender As Object, ByVal e As ScrollOrientation)

        Private Const WM_HSCROLL As Integer = &H114
        Private Const WM_VSCROLL As Integer = &H115
        Private Const WM_MOUSEWHEEL As Integer = &H20A

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            Select Case m.Msg
                Case WM_HSCROLL
                    RaiseEvent Scroll(Me, ScrollOrientation.HorizontalScroll)
                Case WM_VSCROLL, WM_MOUSEWHEEL
                    RaiseEvent Scroll(Me, ScrollOrientation.VerticalScroll)
            End Select
        End Sub
    End Class

    ''' <summary>
    ''' Shows a progress bar in one panel of a status bar while it lives, and a text in another;
    ''' Dispose takes the progress bar away again.
    ''' </summary>
    Public Class StatusBarChild
        Implements IDisposable

        Private ReadOnly mProgressBar As ProgressBar
        Private ReadOnly mStatusBar As StatusBar

        Public Sub New(ByVal ProgressBar As ProgressBar, ByVal StatusBar As StatusBar, ByVal ProgressPanel As Integer, ByVal TextPanel As Integer)
            mProgressBar = ProgressBar
            mStatusBar = StatusBar
            Dim x As Integer = 0
            For i As Integer = 0 To Math.Min(ProgressPanel, StatusBar.Panels.Count) - 1
                x += StatusBar.Panels(i).Width
            Next
            Dim w As Integer = If(ProgressPanel < StatusBar.Panels.Count, StatusBar.Panels(ProgressPanel).Width, 100)
            mProgressBar.SetBounds(x + 2, 2, Math.Max(w - 4, 10), Math.Max(StatusBar.Height - 4, 4))
            mStatusBar.Controls.Add(mProgressBar)
            mProgressBar.Visible = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mStatusBar.Controls.Remove(mProgressBar)
            mProgressBar.Visible = False
        End Sub
    End Class

End Namespace
