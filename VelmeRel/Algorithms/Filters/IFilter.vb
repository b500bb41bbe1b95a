Namespace VelmeRel.Algorithms.Filters

    ''' <summary>A filter that changes data in place: a PhaseByte or a Displacement, as each filter supports.</summary>
    Public Interface IFilter
        Sub apply(ByVal data As Object)
    End Interface

    ''' <summary>Levels a surface: subtracts the least-squares plane through its unmasked pixels.</summary>
    Public Class LSFRotate
        Implements IFilter

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            ' A region too small to hold a plane, such as the 1 x 1 region of a part-tracking
            ' acquisition, stays as it is.
            If surface.cols * surface.rows < 3 Then Return
            surface.subtract_plane(surface.fit_plane1(New Rectangle(0, 0, surface.cols, surface.rows)))
        End Sub
    End Class

End Namespace
