' Stand-in for the Windows user32 calls that track the mouse over a window caption and read a
' list's scroll position: there is no user32 under Mono, so they report nothing.
Namespace VelmeRel.Utility

    Partial Public Class Win32API

        Public Structure tagTRACKMOUSEEVENT
            Public cbSize As Integer
            Public dwFlags As Integer
            Public dwHoverTime As Integer
            Public hwndTrack As Integer
        End Structure

        Public Structure SCROLLINFO
            Public cbSize As Integer
            Public fMask As Integer
            Public nPos As Integer
        End Structure

        Public Const SB_HORZ As Integer = 0
        Public Const SIF_RANGE As Integer = &H1
        Public Const SIF_PAGE As Integer = &H2
        Public Const SIF_POS As Integer = &H4

        ''' <summary>Asks for hover and leave messages; not available here, so it returns False.</summary>
        Public Shared Function TrackMouseEvent(ByRef tme As tagTRACKMOUSEEVENT) As Boolean
            Return False
        End Function

        ''' <summary>Reads a scroll bar position; not available here, so si keeps position 0 and it returns 0.</summary>
        Public Shared Function GetScrollInfo(ByVal hwnd As IntPtr, ByVal bar As Integer, ByRef si As SCROLLINFO) As Integer
            si.nPos = 0
            Return 0
        End Function

    End Class

End Namespace
