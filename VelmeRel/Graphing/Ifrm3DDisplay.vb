Imports VelmeRel.Algorithms

Namespace VelmeRel.Graphing

    ''' <summary>A surface graph window, as the programs handle it.</summary>
    Public Interface Ifrm3DDisplay

        ''' <summary>The entries of the graph's own context menu; ContextMenuFilter shows those whose flag it holds.</summary>
        <Flags()> _
        Enum ContextMenuItemsValue
            ShowAsWireFrame = 1
            SaveImage = 2
            SaveData = 4
            ZUnits = 8
            SaveConfiguration = 16
        End Enum

        Property Data() As List(Of zenvetra_disp)
        Property DataFileFormat() As Utility.SurfaceDataFileFormatValue
        Property ImageFileFormat() As Utility.ImageFileFormatValue
        Property ShowLateralAxesInPixels() As Boolean
        Property WindowCaption() As String
        Property Header() As String
        Property Footer() As String
        Property BackColor() As Color
        Property ContextMenuStrip() As ContextMenuStrip
        ReadOnly Property Handle() As IntPtr
        Property Icon() As Icon

    End Interface

    ''' <summary>How one surface of a 3-D graph is drawn.</summary>
    Public Class SurfaceAppearance

        Public Enum StyleValue
            WireFrame
            Contour
            Mesh
            Surface
        End Enum

        Public Property Style() As StyleValue

        Public Sub New(ByVal style As StyleValue)
            Me.Style = style
        End Sub

    End Class

    ''' <summary>The colour scale of a surface graph, from the lowest to the highest height; a label stands at each colour.</summary>
    Public Class ColorLegend

        Public Property Colors() As New List(Of Color)(New Color() {Color.Blue, Color.Cyan, Color.Lime, Color.Yellow, Color.Red})
        Public Property Font() As Font = New Font(FontFamily.GenericSansSerif, 8)

        ''' <summary>The colour of value between low and high, interpolated along Colors.</summary>
        Public Function ColorOf(ByVal value As Single, ByVal low As Single, ByVal high As Single) As Color
            Dim t As Double = If(high > low, (value - low) / (high - low), 0.5)
            t = Math.Max(0, Math.Min(1, t)) * (Colors.Count - 1)
            Dim i As Integer = Math.Min(CInt(Math.Floor(t)), Colors.Count - 2)
            Dim f As Double = t - i
            Dim a As Color = Colors(i), b As Color = Colors(i + 1)
            Return Color.FromArgb(CInt(a.R + (CInt(b.R) - a.R) * f), CInt(a.G + (CInt(b.G) - a.G) * f), CInt(a.B + (CInt(b.B) - a.B) * f))
        End Function

    End Class

End Namespace
