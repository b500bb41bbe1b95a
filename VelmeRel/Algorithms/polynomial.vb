Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' Least-squares polynomial y = coeff(0) + coeff(1)·x + … + coeff(order)·x^order, fitted to a list of points.
    ''' domainMin and domainMax record the x range the fit stands for; eval does not limit x to it.
    ''' </summary>
    Public Class polynomial

        ''' <summary>
        ''' Coefficients are stored by ascending power, so there are order + 1 of them, and coeff(i)
        ''' multiplies x^i in eval.
        ''' </summary>
        Public coeff() As Double
        Public domainMin As Double
        Public domainMax As Double

        ''' <summary>
        ''' With no points every matrix entry stays 0, so each pivot is 0, each coefficient comes
        ''' out 0, and domainMin and domainMax keep their default of 0.
        ''' </summary>
        Public Sub New(ByVal points As List(Of PointF), ByVal order As Integer)
            Dim n As Integer = order + 1
            ' Normal equations (XᵀX)c = Xᵀy, solved by Gaussian elimination with partial pivoting.
            Dim a(n - 1, n) As Double
            For Each p As PointF In points
                For r As Integer = 0 To n - 1
                    For c As Integer = 0 To n - 1
                        ' Entry (r, c) is the sum of x^(r+c) over the points. For order 1 the
                        ' matrix is [[n, Σx], [Σx, Σx²]] with right side [Σy, Σxy].
                        a(r, c) += Math.Pow(p.X, r + c)
                    Next
                    a(r, n) += p.Y * Math.Pow(p.X, r)
                Next
            Next
            For col As Integer = 0 To n - 1
                Dim pivot As Integer = col
                For r As Integer = col + 1 To n - 1
                    If Math.Abs(a(r, col)) > Math.Abs(a(pivot, col)) Then pivot = r
                Next
                For c As Integer = 0 To n
                    Dim t As Double = a(col, c) : a(col, c) = a(pivot, c) : a(pivot, c) = t
                Next
                For r As Integer = 0 To n - 1
                    ' A zero pivot skips elimination for that column rather than dividing by zero.
                    If r <> col AndAlso a(col, col) <> 0 Then
                        Dim f As Double = a(r, col) / a(col, col)
                        For c As Integer = col To n
                            a(r, c) -= f * a(col, c)
                        Next
                    End If
                Next
            Next
            ReDim coeff(n - 1)
            For r As Integer = 0 To n - 1
                ' Every other row is cleared in each column, not only the rows below the pivot. So
                ' after a nonzero pivot the diagonal entry is the only one left in its row, and
                ' the coefficient is the right side divided by it. A zero diagonal yields 0
                ' instead.
                coeff(r) = If(a(r, r) = 0, 0, a(r, n) / a(r, r))
            Next
            If points.Count > 0 Then
                domainMin = points.Min(Function(p) p.X)
                domainMax = points.Max(Function(p) p.X)
            End If
        End Sub

        ''' <summary>
        ''' Horner's rule, from the highest power down. For coeff {1, 2, 3} and x = 2: 3, then 3·2 +
        ''' 2 = 8, then 8·2 + 1 = 17, which equals 1 + 2·2 + 3·4.
        ''' </summary>
        Public Function eval(ByVal x As Double) As Double
            Dim result As Double = 0
            For i As Integer = coeff.Length - 1 To 0 Step -1
                result = result * x + coeff(i)
            Next
            Return result
        End Function

    End Class

End Namespace
