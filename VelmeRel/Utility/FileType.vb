' Describes a file kind that a dialog offers, as a read-only extension, description and filename
' suffix, with shared properties for the phase and displacement kinds.
Namespace VelmeRel.Utility

    ''' <summary>A kind of file a dialog offers: its extension (without the dot), a description, and a suffix its names end in.</summary>
    Public Class FileType
        Private ReadOnly mExtension As String
        Private ReadOnly mDescription As String
        Private ReadOnly mFilenameSuffix As String

        ''' <summary>
        ''' The filename suffix defaults to the empty string.
        ''' </summary>
        Public Sub New(ByVal ext As String, ByVal description As String)
            Me.New(ext, description, "")
        End Sub

        Public Sub New(ByVal ext As String, ByVal description As String, ByVal filenameSuffix As String)
            mExtension = ext
            mDescription = description
            mFilenameSuffix = filenameSuffix
        End Sub

        ''' <summary>
        ''' Extension is stored without a leading dot, as the shared kinds below pass it.
        ''' </summary>
        Public ReadOnly Property Extension() As String
            Get
                Return mExtension
            End Get
        End Property

        Public ReadOnly Property Description() As String
            Get
                Return mDescription
            End Get
        End Property

        Public ReadOnly Property FilenameSuffix() As String
            Get
                Return mFilenameSuffix
            End Get
        End Property

        ''' <summary>The phase files (zenvetra_phase).</summary>
        Public Shared ReadOnly Property Phase() As FileType
            Get
                ' Each read builds a new FileType, so callers never share one instance, and its
                ' read-only fields keep the values fixed.
                Return New FileType("zenvetra_phase", "Velmerel Phase")
            End Get
        End Property

        ''' <summary>The displacement files (zenvetra_disp).</summary>
        Public Shared ReadOnly Property Displacement() As FileType
            Get
                ' Like Phase, this is a two-argument instance with no filename suffix.
                Return New FileType("zenvetra_disp", "Velmerel Displacement")
            End Get
        End Property
    End Class

End Namespace
