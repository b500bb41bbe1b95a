Namespace VelmeRel.Utility

    ''' <summary>File path helpers that accept both "\" and "/" as separators.</summary>
    Public Class Path

        ''' <summary>The folder part of Filename, e.g. "C:\a\b.txt" gives "C:\a"; Nothing without a folder.</summary>
        Public Shared Function GetDirectoryName(ByVal Filename As String) As String
            If String.IsNullOrEmpty(Filename) Then Return Nothing
            Dim i As Integer = Filename.LastIndexOfAny(New Char() {"\"c, "/"c})
            If i < 0 Then Return String.Empty
            If i = 0 Then Return Filename.Substring(0, 1)
            Return Filename.Substring(0, i)
        End Function

    End Class

End Namespace
