Namespace VelmeRel.Algorithms.Filters

    ''' <summary>How a moving average treats the samples past the edge of the data.</summary>
    Public Enum EdgeMode_t
        ''' <summary>A sample past the edge takes the value at the edge.</summary>
        kJustUseEnd
        ''' <summary>Samples past the edge are left out: the window shrinks to what is there.</summary>
        Minimum
    End Enum

    ''' <summary>
    ''' Smooths a surface with a moving average over a window of width × height pixels, repeated
    ''' passes times. Masked (NaN) pixels stay masked and are left out of every average.
    ''' </summary>
    Public Class MovingAverage
        Implements IFilter

        Private ReadOnly mWidth As Integer
        Private ReadOnly mHeight As Integer
        Private ReadOnly mPasses As Integer
        Public edgemode As EdgeMode_t = EdgeMode_t.kJustUseEnd

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal passes As Integer)
            mWidth = Math.Max(1, width)
            mHeight = Math.Max(1, height)
            mPasses = Math.Max(1, passes)
        End Sub

        Public Sub apply(ByVal data As Object) Implements IFilter.apply
            Dim surface As Displacement = DirectCast(data, Displacement)
            For p As Integer = 1 To mPasses
                surface.data = smooth(surface.data, surface.cols, surface.rows, mWidth \ 2, True)
                surface.data = smooth(surface.data, surface.cols, surface.rows, mHeight \ 2, False)
            Next
            surface.regen_id()
        End Sub

        ''' <summary>One direction of the average: along rows when horizontal, else along columns.</summary>
        Private Function smooth(ByVal values() As Single, ByVal cols As Integer, ByVal rows As Integer, ByVal half As Integer, ByVal horizontal As Boolean) As Single()
            Dim result(values.Length - 1) As Single
            Dim length As Integer = If(horizontal, cols, rows)
            For y As Integer = 0 To rows - 1
                For x As Integer = 0 To cols - 1
                    Dim i As Integer = y * cols + x
                    If Single.IsNaN(values(i)) Then
                        result(i) = Single.NaN
                        Continue For
                    End If
                    Dim pos As Integer = If(horizontal, x, y)
                    Dim sum As Double = 0
                    Dim n As Integer = 0
                    For k As Integer = pos - half To pos + half
                        Dim j As Integer = k
                        If j < 0 Or j >= length Then
                            If edgemode = EdgeMode_t.Minimum Then Continue For
                            j = Math.Max(0, Math.Min(length - 1, j))
                        End If
                        Dim v As Single = If(horizontal, values(y * cols + j), values(j * cols + x))
                        If Single.IsNaN(v) Then Continue For
                        sum += v
                        n += 1
                    Next
                    result(i) = CSng(sum / n)
                Next
            Next
            Return result
        End Function
    End Class

End Namespace
