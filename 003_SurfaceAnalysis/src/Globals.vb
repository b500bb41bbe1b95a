''' <summary>
''' Program-wide objects: where the user configuration is kept and the filter that smooths
''' displacement data.
''' </summary>
Public Class Globals
    Private Shared Instance As Globals
    Private mDisplacementSmoothingFilter As VelmeRel.Algorithms.Filters.IFilter

    Public Shared Function Singleton() As Globals
        If Instance Is Nothing Then
            Instance = New Globals()
        End If
        Return Instance
    End Function

    ''' <summary>UserConfiguration.xml in the user's roaming application data folder.</summary>
    Public ReadOnly Property UserConfigurationFilename() As String
        Get
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "VelmeRel", "Surface Analysis", "UserConfiguration.xml")
        End Get
    End Property

    ''' <summary>A 5 x 5 moving average that keeps masked points masked.</summary>
    Public ReadOnly Property DisplacementSmoothingFilter() As VelmeRel.Algorithms.Filters.IFilter
        Get
            If mDisplacementSmoothingFilter Is Nothing Then
                mDisplacementSmoothingFilter = New VelmeRel.Algorithms.Filters.MovingAverage(5, 3, 2)
            End If
            Return mDisplacementSmoothingFilter
        End Get
    End Property
End Class
