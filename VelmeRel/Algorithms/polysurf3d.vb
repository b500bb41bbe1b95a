Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' A second-order polynomial surface z = c0 + c1·x + c2·y + c3·x·y + c4·x² + c5·y², with x and y in
    ''' input_unit and z in output_unit.
    ''' </summary>
    Public Class polysurf3d
        ''' <summary>
        ''' Coefficients in the order c0 to c5 of the class summary. evaluate reads indexes 0 to 5,
        ''' so the list needs at least six entries.
        ''' </summary>
        Private ReadOnly mCoeffs As List(Of Single)
        Private ReadOnly mInputUnit As units.length
        Private ReadOnly mOutputUnit As units.length

        Public Sub New(ByVal coeffs As List(Of Single), ByVal inputUnit As units.length, ByVal outputUnit As units.length)
            ' Copying the list keeps later changes to the caller's list out of this surface.
            mCoeffs = New List(Of Single)(coeffs)
            mInputUnit = inputUnit
            mOutputUnit = outputUnit
        End Sub

        ''' <summary>
        ''' The main constructor copies the coefficient list again. The two unit values are passed
        ''' on as they are.
        ''' </summary>
        Public Sub New(ByVal other As polysurf3d)
            Me.New(other.mCoeffs, other.mInputUnit, other.mOutputUnit)
        End Sub

        Public ReadOnly Property coeffs(ByVal i As Integer) As Single
            Get
                Return mCoeffs(i)
            End Get
        End Property

        Public ReadOnly Property input_unit() As units.length
            Get
                Return mInputUnit
            End Get
        End Property

        Public ReadOnly Property output_unit() As units.length
            Get
                Return mOutputUnit
            End Get
        End Property

        Public Function evaluate(ByVal x As Single, ByVal y As Single) As Single
            ' For coefficients {1, 2, 3, 0, 0, 0} at x = 1, y = 2: 1 + 2·1 + 3·2 = 9.
            Return mCoeffs(0) + mCoeffs(1) * x + mCoeffs(2) * y + mCoeffs(3) * x * y + mCoeffs(4) * x * x + mCoeffs(5) * y * y
        End Function

        ''' <summary>The coefficients and both unit names, separated by spaces, as Grating.properties stores them.</summary>
        Public Overrides Function ToString() As String
            ' The "R" format and the invariant culture let parse read back the same Single values
            ' on any machine.
            Return String.Join(" ", mCoeffs.ConvertAll(Function(c) c.ToString("R", Globalization.CultureInfo.InvariantCulture))) & " " & mInputUnit.name & " " & mOutputUnit.name
        End Function

        ''' <summary>Reads ToString's text; Nothing for an empty text.</summary>
        Friend Shared Function parse(ByVal text As String) As polysurf3d
            If String.IsNullOrEmpty(text) Then Return Nothing
            ' ToString joins with single spaces, so the last two tokens are the unit names and all
            ' earlier tokens are coefficients. For "c0 c1 c2 c3 c4 c5 A B", p.Length is 8 and the
            ' loop reads p(0) to p(5).
            Dim p() As String = text.Split(" "c)
            Dim c As New List(Of Single)
            For i As Integer = 0 To p.Length - 3
                c.Add(Single.Parse(p(i), Globalization.CultureInfo.InvariantCulture))
            Next
            Return New polysurf3d(c, MatrixBase.length_unit(p(p.Length - 2)), MatrixBase.length_unit(p(p.Length - 1)))
        End Function
    End Class

End Namespace
