Imports System.IO

Namespace VelmeRel.Algorithms

    ''' <summary>Names of the acquisition details kept in a raster's metadata.</summary>
    Public Class AcquisitionInfo
        Public Enum PropertyName
            AcquireTimestamp
            AcquisitionID
            GratingID
            PartitionFullPath
        End Enum
    End Class

    ''' <summary>The program's log: timestamped lines appended to LogFile.txt in the user's application data.</summary>
    Public NotInheritable Class LogFile
        Private Shared ReadOnly mLock As New Object

        Private Sub New()
        End Sub

        Public Shared Property Filename() As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Velmerel", "LogFile.txt")

        ''' <summary>Appends an information line: time, source and message.</summary>
        Public Shared Sub info(ByVal source As String, ByVal message As String)
            SyncLock mLock
                Directory.CreateDirectory(Path.GetDirectoryName(Filename))
                File.AppendAllText(Filename, Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & vbTab & "INFO" & vbTab & source & vbTab & message & Environment.NewLine)
            End SyncLock
        End Sub
    End Class

End Namespace
