Namespace VelmeRel.Utility

    ''' <summary>
    ''' The mouse over a control; the programs only keep a field of this type.
    ''' </summary>
    Public Class Mouse
    End Class

End Namespace
