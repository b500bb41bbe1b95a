Imports VelmeRel.Algorithms

Namespace VelmeRel.Graphing

    ''' <summary>A chord graph window, as the programs handle it; Header and Footer are the texts above and below the graph.</summary>
    Public Interface Ifrm2DDisplay

        Property Data() As List(Of Displacement)
        Property Normalized() As Boolean
        Property DataFileFormat() As Utility.ChordDataFileFormatValue
        Property ImageFileFormat() As Utility.ImageFileFormatValue
        Property Header() As String
        Property Footer() As String
        Sub LoadConfiguration(ByVal file As String)
        Sub Populate()
        Sub SaveImage(ByVal file As String)
        Sub SaveData(ByVal file As String)

    End Interface

    ''' <summary>How one chord of a chord graph is drawn.</summary>
    Public Class CurveAppearance
        Public Property LineColor() As Color = Color.Black
        Public Property LineWidth() As Single = 1
    End Class

    ''' <summary>A text above or below a graph, with its font size in points.</summary>
    Public Class GraphTitle
        Public Property Text() As String = ""
        Public Property Size() As Single = 12
    End Class

End Namespace
