' Declares enumerations for data file formats and rotation choices, plus a helper that holds a
' source filename, header, mask and reference displacement. The helper only stores these values;
' Reference differs from the others in building new objects when read or written.
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility

Public Class Utility

#Region " Declarations "
    ''' <summary>
    ''' Members start at 1, so a default zero value matches no named format.
    ''' </summary>
    Public Enum DataFileFormatValue
        dat = 1
        txt = 2
        bin = 3
    End Enum
    Public Enum AvailableRotation
        None
        LSF
        LSF_Low_0
        LSF_High_0
        Three_Point
        Four_Point
    End Enum
#End Region

End Class
Public Class phaseHelper

#Region " Declarations "
    Private mSourceFilename As String
    Private mHeader As LegacyTIFheader
    Private mMask As MatrixByte
    Private mReference As Displacement
#End Region

#Region " Methods "
    Public Sub New()
    End Sub
#End Region

#Region " Member Properties "
    Public Property SourceFilename() As String
        Get
            Return mSourceFilename
        End Get
        Set(ByVal value As String)
            mSourceFilename = value
        End Set
    End Property
    ''' <summary>
    ''' Both getter and setter build a new Displacement from the given one, so the caller's object
    ''' is never the stored instance; Nothing passes through unchanged.
    ''' </summary>
    Public Property Reference() As Displacement
        Get
            If mReference Is Nothing Then
                Return Nothing
            Else
                Return New Displacement(mReference)
            End If
        End Get
        Set(ByVal value As Displacement)
            If value IsNot Nothing Then
                mReference = New Displacement(value)
            Else
                mReference = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stored and returned as the same reference, unlike Reference, so caller changes reach this
    ''' helper.
    ''' </summary>
    Public Property Header() As LegacyTIFheader
        Get
            Return mHeader
        End Get
        Set(ByVal Value As LegacyTIFheader)
            mHeader = Value
        End Set
    End Property
    Public Property Mask() As MatrixByte
        Get
            Return mMask
        End Get
        Set(ByVal Value As MatrixByte)
            mMask = Value
        End Set
    End Property
#End Region

End Class
