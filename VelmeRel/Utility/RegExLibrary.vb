Namespace VelmeRel.Utility

    ''' <summary>Regular expressions used to recognise command-line and user input.</summary>
    Public Class RegExLibrary

        ''' <summary>A file name (with or without a folder) that ends in a dot and an extension, e.g. "C:\a\b.zenvetra_phase".</summary>
        Public Const WellFormedFilenameWithExtension As String = "^[^<>|?*""]*[^\\/:<>|?*"".]\.[A-Za-z0-9_]+$"

    End Class

End Namespace
