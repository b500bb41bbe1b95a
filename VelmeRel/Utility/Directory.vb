Namespace VelmeRel.Utility

    ''' <summary>Folder listing helpers.</summary>
    Public Class Directory

        ''' <summary>
        ''' The files of Folder matching any of the ";"-separated patterns (e.g. "*.a;*.b"), each
        ''' listed once, optionally with those of every subfolder.
        ''' </summary>
        Public Shared Function GetFiles(ByVal Folder As String, ByVal Patterns As String, ByVal Recurse As Boolean) As List(Of String)
            Dim Files As New List(Of String)
            Dim Options As IO.SearchOption = If(Recurse, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly)
            For Each Pattern As String In Patterns.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                For Each f As String In IO.Directory.GetFiles(Folder, Pattern.Trim, Options)
                    If Not Files.Contains(f) Then Files.Add(f)
                Next
            Next
            Return Files
        End Function

    End Class

End Namespace
