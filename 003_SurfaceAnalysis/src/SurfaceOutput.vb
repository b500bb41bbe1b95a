Imports System.IO

''' <summary>
''' A 3-D surface output. The predefined ones are named after their enum member without the
''' leading underscore ("3D", "ColorContour").
''' </summary>
Public Class SurfaceOutput
    Inherits Output

    Public Enum PredefinedSurfaceValue
        _3D = 0
        _ColorContour = 1
    End Enum

    Public Sub New(ByVal PredefinedName As PredefinedSurfaceValue)
        mName = PredefinedName.ToString.Remove(0, 1)
        mEnabled = (PredefinedName = PredefinedSurfaceValue._3D)
        mConfigurationFile = DefaultConfigurationFile(PredefinedName)
        mGraphImageFilenameSuffix = FilenameSuffix(PredefinedName)
        mDataFilenameSuffix = mGraphImageFilenameSuffix
    End Sub

    ''' <summary>A custom surface output with its own name and suffixes.</summary>
    Public Sub New(ByVal Name As String, ByVal GraphImageFilenameSuffix As String, ByVal DataFilenameSuffix As String)
        mName = Name
        mGraphImageFilenameSuffix = GraphImageFilenameSuffix
        mDataFilenameSuffix = DataFilenameSuffix
    End Sub

    Public Shared Function FilenameSuffix(ByVal PredefinedName As PredefinedSurfaceValue) As String
        Select Case PredefinedName
            Case PredefinedSurfaceValue._3D
                Return "_3D"
            Case Else
                Return "_ctr"
        End Select
    End Function

    ''' <summary>
    ''' Each predefined surface has its own file in the temp folder, e.g. "3D.zenvetra_3dConfig".
    ''' </summary>
    Public Shared Function DefaultConfigurationFile(ByVal PredefinedName As PredefinedSurfaceValue) As String
        Return Path.GetTempPath() & PredefinedName.ToString.Remove(0, 1) & ".zenvetra_3dConfig"
    End Function

    Public Overrides ReadOnly Property OutputType() As Output.OutputTypeValue
        Get
            Return OutputTypeValue.Surface
        End Get
    End Property

    Public Overrides Property ConfigurationFile As String
        Get
            Return mConfigurationFile
        End Get
        Set(ByVal value As String)
            If value IsNot Nothing AndAlso Not value.ToLower.EndsWith(".zenvetra_3dconfig") Then
                Throw New ArgumentException("A Surface graph type requires a ""*.zenvetra_3dConfig"" Configuration file.")
            End If
            mConfigurationFile = value
        End Set
    End Property
End Class
