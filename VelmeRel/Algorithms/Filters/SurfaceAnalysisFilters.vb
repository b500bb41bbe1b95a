Namespace VelmeRel.Algorithms.Filters

    ''' <summary>
    ''' Smooths a wrapped phase map: each unmasked pixel becomes the circular mean of the unmasked
    ''' pixels of its 3 x 3 neighbourhood, so that averaging across a fringe jump does not blur it.
    ''' Masked pixels stay masked.
    ''' </summary>
    Public Class AKMPhase
        Implements IFilter

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim phase As PhaseByte = DirectCast(data, PhaseByte)
            Dim source() As Byte = CType(phase.data.Clone, Byte())
            Dim cols As Integer = phase.cols
            Dim rows As Integer = phase.rows
            Dim mask As Byte = phase.maskval
            For r As Integer = 0 To rows - 1
                For c As Integer = 0 To cols - 1
                    If source(r * cols + c) = mask Then Continue For
                    Dim s As Double = 0, co As Double = 0
                    For rr As Integer = Math.Max(0, r - 1) To Math.Min(rows - 1, r + 1)
                        For cc As Integer = Math.Max(0, c - 1) To Math.Min(cols - 1, c + 1)
                            Dim level As Byte = source(rr * cols + cc)
                            If level = mask Then Continue For
                            Dim angle As Double = 2 * Math.PI * PhaseByte.to_fraction(level)
                            s += Math.Sin(angle)
                            co += Math.Cos(angle)
                        Next
                    Next
                    Dim fraction As Double = Math.Atan2(s, co) / (2 * Math.PI)
                    If fraction < 0 Then fraction += 1
                    phase.data(r * cols + c) = PhaseByte.to_level(fraction)
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Levels a surface by the plane through three points: near the upper-left and upper-right
    ''' corners and the middle of the lower edge (each the mean of the unmasked pixels around it).
    ''' Throws when a point has no unmasked data near it.
    ''' </summary>
    Public Class ThreePointRotate
        Implements IFilter

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            Dim z As Single(,) = Grid.FromMatrix(surface)
            Dim ix As Integer = surface.cols \ 20, iy As Integer = surface.rows \ 20
            Dim plane() As Double = SurfaceMath.PlaneThroughPoints(z, New Point() {
                New Point(ix, iy), New Point(surface.cols - 1 - ix, iy), New Point(surface.cols \ 2, surface.rows - 1 - iy)})
            surface.subtract_plane(New Single() {CSng(plane(0)), CSng(plane(1)), CSng(plane(2))})
        End Sub
    End Class

    ''' <summary>
    ''' Levels a surface by the least-squares plane through four points near its corners (each the
    ''' mean of the unmasked pixels around it). Throws when a corner has no unmasked data near it.
    ''' </summary>
    Public Class FourPointRotate
        Implements IFilter

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            Dim z As Single(,) = Grid.FromMatrix(surface)
            Dim ix As Integer = surface.cols \ 20, iy As Integer = surface.rows \ 20
            Dim right As Integer = surface.cols - 1 - ix, bottom As Integer = surface.rows - 1 - iy
            Dim plane() As Double = SurfaceMath.PlaneThroughPoints(z, New Point() {
                New Point(ix, iy), New Point(right, iy), New Point(right, bottom), New Point(ix, bottom)})
            surface.subtract_plane(New Single() {CSng(plane(0)), CSng(plane(1)), CSng(plane(2))})
        End Sub
    End Class

    ''' <summary>
    ''' Replaces a surface by its least-squares polynomial surface of the given order (1 = plane,
    ''' 2, 3). With keep_mask_points the masked pixels stay masked, otherwise the fit fills them.
    ''' </summary>
    Public Class FitPlaneFilter
        Implements IFilter

        Private ReadOnly mOrder As Integer
        Public Property keep_mask_points() As Boolean = True

        Public Sub New(ByVal order As Integer)
            If order < 1 Then Throw New ArgumentOutOfRangeException("order", "The order must be at least 1.")
            mOrder = order
        End Sub

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            Dim z As Single(,) = Grid.FromMatrix(surface)
            Dim basis = SurfaceMath.PolynomialBasis(mOrder)
            Dim coeffs() As Double = SurfaceMath.LeastSquares(z, basis, SurfaceMath.PolynomialTerms(mOrder))
            Grid.ToMatrix(SurfaceMath.Evaluate(z, basis, coeffs, Not keep_mask_points), surface)
        End Sub
    End Class

    ''' <summary>
    ''' Replaces a surface by the sphere that fits it best (least squares on z = a + b·x + c·y +
    ''' d·(x² + y²), lateral positions in the height unit). The surface needs a lateral resolution
    ''' with a unit. With keep_mask_points the masked pixels stay masked, otherwise the fit fills them.
    ''' </summary>
    Public Class FitSphereFilter
        Implements IFilter

        Public Property keep_mask_points() As Boolean = True

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            Dim s As Sphere = Sphere.Fit(surface)
            Dim z As Single(,) = Grid.FromMatrix(surface)
            For r As Integer = 0 To z.GetLength(0) - 1
                For c As Integer = 0 To z.GetLength(1) - 1
                    If Single.IsNaN(z(r, c)) AndAlso keep_mask_points Then Continue For
                    z(r, c) = CSng(s.Height(c * s.PixelWidth, r * s.PixelHeight))
                Next
            Next
            Grid.ToMatrix(z, surface)
        End Sub
    End Class

    ''' <summary>The best-fitting sphere of a surface, in the surface's height unit.</summary>
    Friend Class Sphere
        Public PixelWidth, PixelHeight As Double
        Public X0, Y0, Apex, Radius As Double

        Public Shared Function Fit(ByVal surface As Displacement) As Sphere
            If surface.lres Is Nothing OrElse surface.lres.unit Is Nothing OrElse surface.lres.unit.is_none Then
                Throw New InvalidOperationException("A sphere fit needs the physical size of the image.")
            End If
            Dim s As New Sphere
            Dim pixel As SizeF = surface.lres.val_as(surface.unit)
            s.PixelWidth = pixel.Width
            s.PixelHeight = pixel.Height
            Dim z As Single(,) = Grid.FromMatrix(surface)
            Dim k() As Double = SurfaceMath.LeastSquares(z, Function(x As Double, y As Double) SurfaceMath.SphereBasis(x * s.PixelWidth, y * s.PixelHeight), 4)
            If k(3) = 0 Then Throw New InvalidOperationException("The surface is flat: its radius of curvature is infinite.")
            s.X0 = -k(1) / (2 * k(3))
            s.Y0 = -k(2) / (2 * k(3))
            s.Apex = k(0) - (k(1) * k(1) + k(2) * k(2)) / (4 * k(3))
            s.Radius = 1 / (2 * k(3))
            Return s
        End Function

        ''' <summary>The sphere's height at (x, y); NaN beyond its rim.</summary>
        Public Function Height(ByVal x As Double, ByVal y As Double) As Double
            Dim r2 As Double = (x - X0) ^ 2 + (y - Y0) ^ 2
            If r2 > Radius * Radius Then Return Double.NaN
            Return Apex + Math.Sign(Radius) * (Math.Abs(Radius) - Math.Sqrt(Radius * Radius - r2))
        End Function
    End Class

    ''' <summary>Copies a matrix to a Single(row, col) grid and back.</summary>
    Friend Module Grid
        Public Function FromMatrix(ByVal m As MatrixFloat) As Single(,)
            Dim z(m.rows - 1, m.cols - 1) As Single
            For r As Integer = 0 To m.rows - 1
                For c As Integer = 0 To m.cols - 1
                    z(r, c) = m.data(r * m.cols + c)
                Next
            Next
            Return z
        End Function

        Public Sub ToMatrix(ByVal z As Single(,), ByVal m As MatrixFloat)
            For r As Integer = 0 To m.rows - 1
                For c As Integer = 0 To m.cols - 1
                    m.data(r * m.cols + c) = z(r, c)
                Next
            Next
        End Sub
    End Module

End Namespace
