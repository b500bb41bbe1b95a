Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms.Gauges

    ''' <summary>
    ''' The height of one area of a surface above another: the mean of the step area less the mean
    ''' of the reference (fit) area, over their unmasked pixels, in the surface's unit.
    ''' </summary>
    Public Class Offset

        Public Function calc(ByVal surface As Displacement, ByVal fitArea As Rectangle, ByVal stepArea As Rectangle) As Single_w_unit
            Return New Single_w_unit(mean(surface, stepArea) - mean(surface, fitArea), surface.unit)
        End Function

        Private Shared Function mean(ByVal surface As Displacement, ByVal area As Rectangle) As Single
            Dim r As Rectangle = Rectangle.Intersect(area, New Rectangle(0, 0, surface.cols, surface.rows))
            Dim sum As Double = 0
            Dim n As Integer = 0
            For y As Integer = r.Top To r.Bottom - 1
                For x As Integer = r.Left To r.Right - 1
                    Dim v As Single = surface.data(y * surface.cols + x)
                    If Single.IsNaN(v) Then Continue For
                    sum += v
                    n += 1
                Next
            Next
            If n = 0 Then Throw New ArgumentException("The area holds no unmasked pixels.")
            Return CSng(sum / n)
        End Function
    End Class

End Namespace
