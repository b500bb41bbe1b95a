Namespace VelmeRel.Utility

    ''' <summary>
    ''' Windows API structures, constants and enums the programs use. Partial: each part adds the
    ''' members it calls.
    ''' </summary>
    Partial Public Class Win32API

        ''' <summary>The screen edge an application bar is docked to (Win32 ABE_* values).</summary>
        Public Enum APPBAREDGE
            ABE_LEFT = 0
            ABE_TOP = 1
            ABE_RIGHT = 2
            ABE_BOTTOM = 3
        End Enum

    End Class

End Namespace
