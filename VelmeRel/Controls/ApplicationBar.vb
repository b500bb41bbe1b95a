Imports VelmeRel.Utility

Namespace VelmeRel.Controls

    ''' <summary>
    ''' Docks a form at an edge of its screen's working area, as an application bar. Each docked bar
    ''' claims its edge: a bar docked later at the same edge is placed beside the bars already there,
    ''' and Undock frees the edge again.
    ''' </summary>
    Public Class ApplicationBar

        Private Shared ReadOnly mDocked As New List(Of ApplicationBar)

        Private ReadOnly mForm As Form
        Private mEdge As Win32API.APPBAREDGE

        Public Sub New(ByVal form As Form)
            mForm = form
        End Sub

        ''' <summary>
        ''' Places the form along the given edge of the working area left free by the other docked
        ''' bars: full height at the left or right, full width at the top or bottom. The form keeps
        ''' its width (left/right) or height (top/bottom). With show set, the form is shown.
        ''' </summary>
        Public Sub Dock(ByVal edge As Win32API.APPBAREDGE, ByVal show As Boolean)
            mDocked.Remove(Me)

            Dim screen As Screen = System.Windows.Forms.Screen.FromControl(mForm)
            Dim area As Rectangle = screen.WorkingArea
            For Each bar As ApplicationBar In mDocked
                If System.Windows.Forms.Screen.FromControl(bar.mForm).Equals(screen) Then
                    area = Reserve(area, bar.mEdge, bar.mForm.Size)
                End If
            Next

            mEdge = edge
            mDocked.Add(Me)

            mForm.StartPosition = FormStartPosition.Manual
            Select Case edge
                Case Win32API.APPBAREDGE.ABE_LEFT
                    mForm.Bounds = New Rectangle(area.Left, area.Top, mForm.Width, area.Height)
                Case Win32API.APPBAREDGE.ABE_RIGHT
                    mForm.Bounds = New Rectangle(area.Right - mForm.Width, area.Top, mForm.Width, area.Height)
                Case Win32API.APPBAREDGE.ABE_TOP
                    mForm.Bounds = New Rectangle(area.Left, area.Top, area.Width, mForm.Height)
                Case Win32API.APPBAREDGE.ABE_BOTTOM
                    mForm.Bounds = New Rectangle(area.Left, area.Bottom - mForm.Height, area.Width, mForm.Height)
            End Select

            If show Then
                mForm.Show()
            End If
        End Sub

        ''' <summary>Hides the form and frees its edge for other bars.</summary>
        Public Sub Undock()
            mDocked.Remove(Me)
            mForm.Hide()
        End Sub

        ''' <summary>The part of area left once a bar of the given size holds the given edge.</summary>
        Private Shared Function Reserve(ByVal area As Rectangle, ByVal edge As Win32API.APPBAREDGE, ByVal size As Size) As Rectangle
            Select Case edge
                Case Win32API.APPBAREDGE.ABE_LEFT
                    Return Rectangle.FromLTRB(area.Left + size.Width, area.Top, area.Right, area.Bottom)
                Case Win32API.APPBAREDGE.ABE_RIGHT
                    Return Rectangle.FromLTRB(area.Left, area.Top, area.Right - size.Width, area.Bottom)
                Case Win32API.APPBAREDGE.ABE_TOP
                    Return Rectangle.FromLTRB(area.Left, area.Top + size.Height, area.Right, area.Bottom)
                Case Else
                    Return Rectangle.FromLTRB(area.Left, area.Top, area.Right, area.Bottom - size.Height)
            End Select
        End Function

    End Class

End Namespace
