Namespace VelmeRel.Utility

    Partial Public Class Misc

        ''' <summary>
        ''' The first control of that name among parent's children, searched at every depth; Nothing if none.
        ''' </summary>
        Public Shared Function GetControlByName(ByVal parent As Control, ByVal name As String) As Control
            Dim found() As Control = parent.Controls.Find(name, True)
            Return If(found.Length > 0, found(0), Nothing)
        End Function

    End Class

End Namespace
