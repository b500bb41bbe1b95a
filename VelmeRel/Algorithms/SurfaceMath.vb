Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' Least-squares fits and profiles on a height map held as Single(row, col), where NaN marks a
    ''' masked point. x is the column index and y the row index; callers scale them to lengths.
    ''' </summary>
    Friend Module SurfaceMath

        ''' <summary>
        ''' Solves the normal equations of a linear least-squares fit of z to the given basis
        ''' functions of (x, y), over the points whose z is a number. Throws when the points do not
        ''' determine the coefficients.
        ''' </summary>
        Public Function LeastSquares(ByVal z As Single(,), ByVal basis As Func(Of Double, Double, Double()), ByVal terms As Integer) As Double()
            Dim ata(terms - 1, terms - 1) As Double
            Dim atb(terms - 1) As Double
            Dim n As Integer = 0
            For r As Integer = 0 To z.GetLength(0) - 1
                For c As Integer = 0 To z.GetLength(1) - 1
                    If Single.IsNaN(z(r, c)) Then Continue For
                    Dim f() As Double = basis(c, r)
                    For i As Integer = 0 To terms - 1
                        atb(i) += f(i) * z(r, c)
                        For j As Integer = 0 To terms - 1
                            ata(i, j) += f(i) * f(j)
                        Next
                    Next
                    n += 1
                Next
            Next
            If n < terms Then Throw New InvalidOperationException("Too few unmasked points for the fit.")
            Return Solve(ata, atb)
        End Function

        ''' <summary>Gaussian elimination with partial pivoting; throws on a singular system.</summary>
        Public Function Solve(ByVal a As Double(,), ByVal b As Double()) As Double()
            Dim n As Integer = b.Length
            Dim m(n - 1, n) As Double
            Dim scale As Double = 0
            For i As Integer = 0 To n - 1
                For j As Integer = 0 To n - 1
                    m(i, j) = a(i, j)
                    scale = Math.Max(scale, Math.Abs(a(i, j)))
                Next
                m(i, n) = b(i)
            Next
            For col As Integer = 0 To n - 1
                Dim pivot As Integer = col
                For r As Integer = col + 1 To n - 1
                    If Math.Abs(m(r, col)) > Math.Abs(m(pivot, col)) Then pivot = r
                Next
                If Math.Abs(m(pivot, col)) <= 0.000000000001 * Math.Max(scale, 1) Then Throw New InvalidOperationException("The fit is undetermined.")
                For j As Integer = 0 To n
                    Dim t As Double = m(col, j) : m(col, j) = m(pivot, j) : m(pivot, j) = t
                Next
                For r As Integer = 0 To n - 1
                    If r = col Then Continue For
                    Dim f As Double = m(r, col) / m(col, col)
                    If f = 0 Then Continue For
                    For j As Integer = col To n
                        m(r, j) -= f * m(col, j)
                    Next
                Next
            Next
            Dim x(n - 1) As Double
            For i As Integer = 0 To n - 1
                x(i) = m(i, n) / m(i, i)
            Next
            Return x
        End Function

        ''' <summary>The terms x^i y^j with i + j &lt;= order: 1, x, y, x², xy, y², ...</summary>
        Public Function PolynomialBasis(ByVal order As Integer) As Func(Of Double, Double, Double())
            Return Function(x As Double, y As Double)
                       Dim f As New List(Of Double)
                       For d As Integer = 0 To order
                           For j As Integer = 0 To d
                               f.Add(Math.Pow(x, d - j) * Math.Pow(y, j))
                           Next
                       Next
                       Return f.ToArray
                   End Function
        End Function

        Public Function PolynomialTerms(ByVal order As Integer) As Integer
            Return (order + 1) * (order + 2) \ 2
        End Function

        ''' <summary>z = a + b x + c y + d (x² + y²): a sphere (paraboloid) cap.</summary>
        Public ReadOnly SphereBasis As Func(Of Double, Double, Double()) = Function(x As Double, y As Double) New Double() {1, x, y, x * x + y * y}

        ''' <summary>Evaluates a fit at every point; masked points stay masked unless keepMasked is False.</summary>
        Public Function Evaluate(ByVal z As Single(,), ByVal basis As Func(Of Double, Double, Double()), ByVal coeffs() As Double, ByVal fillMasked As Boolean) As Single(,)
            Dim result(z.GetLength(0) - 1, z.GetLength(1) - 1) As Single
            For r As Integer = 0 To z.GetLength(0) - 1
                For c As Integer = 0 To z.GetLength(1) - 1
                    If Single.IsNaN(z(r, c)) AndAlso Not fillMasked Then
                        result(r, c) = Single.NaN
                    Else
                        Dim f() As Double = basis(c, r)
                        Dim v As Double = 0
                        For i As Integer = 0 To coeffs.Length - 1
                            v += coeffs(i) * f(i)
                        Next
                        result(r, c) = CSng(v)
                    End If
                Next
            Next
            Return result
        End Function

        ''' <summary>Subtracts the plane a + b x + c y from every unmasked point.</summary>
        Public Sub SubtractPlane(ByVal z As Single(,), ByVal plane() As Double)
            For r As Integer = 0 To z.GetLength(0) - 1
                For c As Integer = 0 To z.GetLength(1) - 1
                    If Not Single.IsNaN(z(r, c)) Then z(r, c) = CSng(z(r, c) - (plane(0) + plane(1) * c + plane(2) * r))
                Next
            Next
        End Sub

        ''' <summary>The mean of the unmasked points within radius of (x, y); NaN if there are none.</summary>
        Public Function LocalMean(ByVal z As Single(,), ByVal x As Integer, ByVal y As Integer, ByVal radius As Integer) As Double
            Dim sum As Double = 0
            Dim n As Integer = 0
            For r As Integer = Math.Max(0, y - radius) To Math.Min(z.GetLength(0) - 1, y + radius)
                For c As Integer = Math.Max(0, x - radius) To Math.Min(z.GetLength(1) - 1, x + radius)
                    If Not Single.IsNaN(z(r, c)) Then sum += z(r, c) : n += 1
                Next
            Next
            Return If(n = 0, Double.NaN, sum / n)
        End Function

        ''' <summary>
        ''' The plane a + b x + c y through (or, for four points, fitted to) the local means at the
        ''' given points. Throws when a point has no unmasked data near it.
        ''' </summary>
        Public Function PlaneThroughPoints(ByVal z As Single(,), ByVal points() As Point) As Double()
            Dim radius As Integer = Math.Max(1, Math.Min(z.GetLength(0), z.GetLength(1)) \ 50)
            Dim ata(2, 2) As Double
            Dim atb(2) As Double
            For Each p As Point In points
                Dim v As Double = LocalMean(z, p.X, p.Y, radius)
                If Double.IsNaN(v) Then Throw New InvalidOperationException("No data near the point (" & p.X & ", " & p.Y & ").")
                Dim f() As Double = {1, p.X, p.Y}
                For i As Integer = 0 To 2
                    atb(i) += f(i) * v
                    For j As Integer = 0 To 2
                        ata(i, j) += f(i) * f(j)
                    Next
                Next
            Next
            Return Solve(ata, atb)
        End Function

        ''' <summary>The points of the line from a to b, one per step of the longer axis.</summary>
        Public Function LinePoints(ByVal a As Point, ByVal b As Point) As List(Of Point)
            Dim pts As New List(Of Point)
            Dim steps As Integer = Math.Max(Math.Abs(b.X - a.X), Math.Abs(b.Y - a.Y))
            For i As Integer = 0 To steps
                Dim t As Double = If(steps = 0, 0, i / steps)
                pts.Add(New Point(CInt(Math.Round(a.X + t * (b.X - a.X))), CInt(Math.Round(a.Y + t * (b.Y - a.Y)))))
            Next
            Return pts
        End Function

    End Module

End Namespace
