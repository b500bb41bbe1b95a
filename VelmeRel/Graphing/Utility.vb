Imports System.Drawing.Imaging

Namespace VelmeRel.Graphing

    ''' <summary>The file formats the graph windows save, and the image format of a file name.</summary>
    Public Class Utility

        ''' <summary>Image files; the name in lower case is the file extension.</summary>
        Public Enum ImageFileFormatValue
            png
            bmp
            jpg
            gif
            tif
        End Enum

        ''' <summary>Surface data files: the heights as text (.dat, .txt) or the whole displacement file.</summary>
        Public Enum SurfaceDataFileFormatValue
            dat
            txt
            zenvetra_disp
        End Enum

        ''' <summary>Chord data files: .dat holds the numbers only, .txt adds a header line of column titles.</summary>
        Public Enum ChordDataFileFormatValue
            dat
            txt
        End Enum

        ''' <summary>The image format that the file's extension names; PNG for any other extension.</summary>
        Public Shared Function ImageFilenameToImageFormat(ByVal filename As String) As ImageFormat
            Select Case IO.Path.GetExtension(filename).ToLower
                Case ".bmp"
                    Return ImageFormat.Bmp
                Case ".jpg", ".jpeg"
                    Return ImageFormat.Jpeg
                Case ".gif"
                    Return ImageFormat.Gif
                Case ".tif", ".tiff"
                    Return ImageFormat.Tiff
                Case Else
                    Return ImageFormat.Png
            End Select
        End Function

        ''' <summary>The file dialog filter for the members of a format enum, in their order.</summary>
        Friend Shared Function FileFilter(ByVal formats As Type) As String
            Dim parts As New List(Of String)
            For Each name As String In [Enum].GetNames(formats)
                parts.Add(name.ToUpper & " files (*." & name & ")|*." & name)
            Next
            Return String.Join("|", parts)
        End Function

        ''' <summary>The enum member named by the file's extension, or Nothing.</summary>
        Friend Shared Function FormatOfFile(ByVal formats As Type, ByVal filename As String) As Object
            Dim ext As String = IO.Path.GetExtension(filename).TrimStart("."c).ToLower
            For Each name As String In [Enum].GetNames(formats)
                If name = ext Then Return [Enum].Parse(formats, name)
            Next
            Return Nothing
        End Function

        ''' <summary>Asks where a graph window saves a file, offering the formats of the given enum; Nothing when cancelled.</summary>
        Friend Shared Function AskFile(ByVal owner As Form, ByVal title As String, ByVal formats As Type, ByVal format As Object, ByVal suffix As String) As String
            Using dialog As New SaveFileDialog
                dialog.Title = title
                dialog.Filter = FileFilter(formats)
                dialog.FilterIndex = CInt(format) + 1
                dialog.FileName = owner.Text & suffix
                If dialog.ShowDialog(owner) <> DialogResult.OK Then Return Nothing
                Return dialog.FileName
            End Using
        End Function

    End Class

End Namespace
