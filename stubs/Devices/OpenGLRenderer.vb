' Stand-in for the OpenGL off-screen surface renderer (VelmeRel.Graphing.OpenGL), which can't be
' had here: render draws the scene's footer text on a blank picture of the asked size.
Imports VelmeRel.Algorithms

Namespace VelmeRel.Graphing.OpenGL

    Public Class SceneSettings
        Public Property ShowLateralAxesInPixels() As Boolean
        Public Property Altitude() As Single
        Public Property Rotation() As Single
        Public Property Data() As List(Of zenvetra_disp)
        Public Property zUnit() As String = ""
        Public Property zDecimalPlaces() As Integer
        Public Property FooterText() As String = ""
    End Class

    Public Class SingleDisplacementRenderer
        Public Property settings() As SceneSettings = New SceneSettings

        Public Sub populate()
        End Sub
    End Class

    Public Class OffscreenControl
        Private ReadOnly mRenderer As SingleDisplacementRenderer

        Public Sub New(ByVal renderer As SingleDisplacementRenderer, ByVal width As Integer, ByVal height As Integer)
            mRenderer = renderer
        End Sub

        Public Function render(ByVal width As Integer, ByVal height As Integer) As Bitmap
            Dim bmp As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.DrawString(mRenderer.settings.FooterText, SystemFonts.DefaultFont, Brushes.Black, 8, height - 24)
            End Using
            Return bmp
        End Function
    End Class

End Namespace
