Namespace VelmeRel.Utility

    ''' <summary>
    ''' A cursor read from a .cur file embedded in an assembly.
    ''' </summary>
    Public Class Cursor

        Public ReadOnly Value As System.Windows.Forms.Cursor

        Private Sub New(ByVal value As System.Windows.Forms.Cursor)
            Me.Value = value
        End Sub

        ''' <summary>
        ''' Returns Nothing when the assembly holds no resource of that manifest name.
        ''' </summary>
        Public Shared Function CreateFromResource(ByVal source As System.Reflection.Assembly, ByVal manifestName As String) As Cursor
            Using stream As IO.Stream = source.GetManifestResourceStream(manifestName)
                If stream Is Nothing Then Return Nothing
                Return New Cursor(New System.Windows.Forms.Cursor(stream))
            End Using
        End Function

    End Class

End Namespace
