Imports System.Globalization
Imports System.IO
Imports VelmeRel.Utility
Imports ChordValue = VelmeRel.Algorithms.CHORD

Namespace VelmeRel.Algorithms

    ''' <summary>A surface: the height of each pixel in unit; NaN marks a masked pixel.</summary>
    Public Class Displacement
        Inherits MatrixFloat

        ''' <summary>
        ''' Heights start in mil unless a constructor or the unit setter changes this. write and
        ''' read store it by name.
        ''' </summary>
        Private mUnit As units.length = units.length.mil

        ''' <summary>A flat surface of height 0.</summary>
        Public Sub New(ByVal cols As Integer, ByVal rows As Integer)
            MyBase.New(cols, rows)
        End Sub

        Public Sub New(ByVal other As Displacement)
            MyBase.New(other)
            ' The base copy covers only the matrix, so the unit is copied here.
            mUnit = other.mUnit
        End Sub

        ''' <summary>The surface of a phase map, with the phase's fringe value.</summary>
        Public Sub New(ByVal phase As PhaseByte)
            Me.New(phase, phase.fringevalue)
        End Sub

        ''' <summary>
        ''' Unwraps the phase and scales it by fringevalue (in the phase's unit). Each connected unmasked area is
        ''' unwrapped from its pixel nearest the centre, so that neighbours differ by less than half a fringe.
        ''' </summary>
        Public Sub New(ByVal phase As PhaseByte, ByVal fringevalue As Single)
            copy_header(phase)
            mUnit = phase.unit
            ReDim data(cols * rows - 1)
            ' done marks pixels that already have an unwrapped value. Every pixel starts as NaN,
            ' which masks it, and only pixels the flood reaches get a value.
            Dim done(data.Length - 1) As Boolean
            Dim order As New List(Of Integer)
            For i As Integer = 0 To data.Length - 1
                data(i) = Single.NaN
                If phase.data(i) <> phase.maskval Then order.Add(i)
            Next
            ' Without an unmasked pixel there is no seed to unwrap from.
            If order.Count = 0 Then Throw New InvalidOperationException("The phase has no unmasked pixels.")
            Dim cx As Integer = cols \ 2
            Dim cy As Integer = rows \ 2
            ' Sorts by squared distance from (cols \ 2, rows \ 2), so the first seed met in each
            ' connected area is its pixel nearest the centre. For example, with cols 4 and rows 3,
            ' index 6 at (2, 1) has distance 0 and comes first.
            order.Sort(Function(a, b) ((a Mod cols - cx) ^ 2 + (a \ cols - cy) ^ 2).CompareTo((b Mod cols - cx) ^ 2 + (b \ cols - cy) ^ 2))
            Dim queue As New Queue(Of Integer)
            ' A seed that is not yet done starts a breadth-first flood over its 4-connected
            ' unmasked area. Later seeds in the same area are skipped because the flood has
            ' already marked them done.
            For Each seed As Integer In order
                If done(seed) Then Continue For
                done(seed) = True
                ' The seed keeps its wrapped fraction, and every other pixel of the area is placed
                ' relative to it.
                data(seed) = PhaseByte.to_fraction(phase.data(seed))
                queue.Enqueue(seed)
                While queue.Count > 0
                    Dim p As Integer = queue.Dequeue
                    Dim x As Integer = p Mod cols
                    Dim y As Integer = p \ cols
                    ' Gives the left, right, upper and lower neighbours. -1 stands for a neighbour
                    ' outside the grid, so a pixel at the end of a row never reaches into the next
                    ' row.
                    For Each n As Integer In New Integer() {If(x > 0, p - 1, -1), If(x < cols - 1, p + 1, -1), If(y > 0, p - cols, -1), If(y < rows - 1, p + cols, -1)}
                        If n < 0 OrElse done(n) OrElse phase.data(n) = phase.maskval Then Continue For
                        Dim wrapped As Single = PhaseByte.to_fraction(phase.data(n))
                        ' Adds the whole number of fringes that brings n nearest to p. For
                        ' example, data(p) = 2.9 and wrapped = 0.1 give Round(2.8) = 3, so n gets
                        ' 3.1. Math.Round rounds a difference of exactly half a fringe to the even
                        ' count.
                        data(n) = wrapped + CSng(Math.Round(data(p) - wrapped))
                        done(n) = True
                        queue.Enqueue(n)
                    Next
                End While
            Next
            ' Scaling comes after unwrapping, because the rounding above works in whole fringes.
            ' NaN pixels stay NaN.
            For i As Integer = 0 To data.Length - 1
                data(i) *= fringevalue
            Next
        End Sub

        Friend Sub New()
        End Sub

        ''' <summary>The unit of the heights; setting it converts them.</summary>
        Public Property unit() As units.length
            Get
                Return mUnit
            End Get
            Set(ByVal value As units.length)
                ' factor is one of the old unit expressed in the new unit. Every height, masked
                ' NaN included, is multiplied in place; a factor of 1000 turns 0.002 into 2.
                Dim factor As Single = CSng(mUnit.convert(1, value))
                For i As Integer = 0 To data.Length - 1
                    data(i) *= factor
                Next
                ' The stored unit is looked up by name, as read does, rather than keeping the
                ' passed object.
                mUnit = length_unit(value.name)
            End Set
        End Property

        Public ReadOnly Property count_unmasked() As Integer
            Get
                ' NaN is the mask, so this counts the pixels that carry a height.
                Return data.Count(Function(v) Not Single.IsNaN(v))
            End Get
        End Property

        Public ReadOnly Property min() As Single
            Get
                ' Masked pixels are left out. DefaultIfEmpty makes an all-masked surface return
                ' NaN, where Min over an empty sequence would throw; max does the same.
                Return data.Where(Function(v) Not Single.IsNaN(v)).DefaultIfEmpty(Single.NaN).Min
            End Get
        End Property

        Public ReadOnly Property max() As Single
            Get
                Return data.Where(Function(v) Not Single.IsNaN(v)).DefaultIfEmpty(Single.NaN).Max
            End Get
        End Property

        ''' <summary>Subtracts another surface of the same size, taken into this unit.</summary>
        Public Sub subtract(ByVal other As Displacement)
            If other.size <> size Then Throw New ArgumentException("The surfaces differ in size.")
            ' Converts the other surface's heights into this unit. A pixel masked in either
            ' surface comes out NaN.
            Dim factor As Single = CSng(other.mUnit.convert(1, mUnit))
            For i As Integer = 0 To data.Length - 1
                data(i) -= other.data(i) * factor
            Next
        End Sub

        ''' <summary>Subtracts a matrix of the same size, taken to be in this unit.</summary>
        Public Sub subtract(ByVal other As MatrixFloat)
            ' No unit conversion is done: the values are subtracted as they stand.
            If other.size <> size Then Throw New ArgumentException("The matrices differ in size.")
            For i As Integer = 0 To data.Length - 1
                data(i) -= other.data(i)
            Next
        End Sub

        Public Sub subtract(ByVal value As Single)
            For i As Integer = 0 To data.Length - 1
                data(i) -= value
            Next
        End Sub

        ''' <summary>
        ''' Subtracts a polynomial surface, evaluated at each pixel's lateral position (col × lres.Width,
        ''' row × lres.Height) in the surface's input unit, its result taken from its output unit.
        ''' </summary>
        Public Sub subtract_polysurf(ByVal surface As polysurf3d)
            ' With no surface, the heights stay as they are.
            If surface Is Nothing Then Return
            ' The pixel pitch is taken into the polynomial's input unit, so col × Width is a
            ' position that evaluate accepts. factor brings each result from the polynomial's
            ' output unit into mUnit.
            Dim pixel As SizeF = lres.val_as(surface.input_unit)
            Dim factor As Single = CSng(surface.output_unit.convert(1, mUnit))
            For row As Integer = 0 To rows - 1
                For col As Integer = 0 To cols - 1
                    data(index(col, row)) -= surface.evaluate(col * pixel.Width, row * pixel.Height) * factor
                Next
            Next
        End Sub

        ''' <summary>The least-squares plane z = a + b·col + c·row through the unmasked pixels in area: {a, b, c}.</summary>
        Public Function fit_plane1(ByVal area As Rectangle) As Single()
            ' Clips the area to the grid, so only existing pixels are read.
            area.Intersect(New Rectangle(0, 0, cols, rows))
            ' Builds the normal equations m = Σ t·tᵀ and v = Σ t·z with t = (1, col, row). Solving
            ' m·s = v gives the least-squares a, b and c, in whole-grid pixel coordinates.
            Dim m(2, 2) As Double
            Dim v(2) As Double
            For row As Integer = area.Top To area.Bottom - 1
                For col As Integer = area.Left To area.Right - 1
                    Dim z As Single = data(index(col, row))
                    If Single.IsNaN(z) Then Continue For
                    Dim t() As Double = {1, col, row}
                    For i As Integer = 0 To 2
                        For j As Integer = 0 To 2
                            m(i, j) += t(i) * t(j)
                        Next
                        v(i) += t(i) * z
                    Next
                Next
            Next
            ' The coefficients are in height units per pixel, which is the form subtract_plane
            ' expects.
            Dim s() As Double = SurfaceMath.Solve(m, v)
            Return New Single() {CSng(s(0)), CSng(s(1)), CSng(s(2))}
        End Function

        ''' <summary>Subtracts the plane {a, b, c} that fit_plane1 gives.</summary>
        Public Sub subtract_plane(ByVal plane() As Single)
            For row As Integer = 0 To rows - 1
                For col As Integer = 0 To cols - 1
                    ' Uses whole-grid col and row, like fit_plane1, so a plane fitted on a
                    ' sub-area levels the whole surface. Masked pixels stay NaN.
                    data(index(col, row)) -= plane(0) + plane(1) * col + plane(2) * row
                Next
            Next
        End Sub

        ''' <summary>Keeps only the block of size width × height at (x, y); the offset moves with it.</summary>
        Public Sub crop(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            Dim result(width * height - 1) As Single
            For row As Integer = 0 To height - 1
                ' Copies each block row in one run, since a row lies contiguous in data. The block
                ' must lie inside the grid.
                Array.Copy(data, index(x, y + row), result, row * width, width)
            Next
            data = result
            ' mCols and mRows change only after the copy has read with the old size.
            mCols = width
            mRows = height
            ' The offset accumulates: offset (10, 5) cropped at (3, 4) becomes (13, 9).
            offset = New Point(offset.X + x, offset.Y + y)
        End Sub

        ''' <summary>A predefined chord across the bounding box of the unmasked pixels.</summary>
        Public Function chord(ByVal which As CHORD) As Displacement
            ' The box starts inverted, so the first unmasked pixel sets every side. right stays -1
            ' only when no pixel is unmasked.
            Dim left As Integer = cols, top As Integer = rows, right As Integer = -1, bottom As Integer = -1
            For row As Integer = 0 To rows - 1
                For col As Integer = 0 To cols - 1
                    If Single.IsNaN(data(index(col, row))) Then Continue For
                    left = Math.Min(left, col) : right = Math.Max(right, col)
                    top = Math.Min(top, row) : bottom = Math.Max(bottom, row)
                Next
            Next
            If right < 0 Then Throw New InvalidOperationException("The surface has no unmasked pixels.")
            ' Integer midpoints: left 2 and right 7 give cx 4.
            Dim cx As Integer = (left + right) \ 2
            Dim cy As Integer = (top + bottom) \ 2
            Select Case which
                Case ChordValue.Diagonal_LeftDown__LowerLeft_UpperRight
                    Return chord(New Point(left, bottom), New Point(right, top))
                Case ChordValue.Diagonal_LeftUp__LowerRight_UpperLeft
                    Return chord(New Point(right, bottom), New Point(left, top))
                Case ChordValue.Center_Horizontal
                    Return chord(New Point(left, cy), New Point(right, cy))
                Case ChordValue.Center_Vertical
                    Return chord(New Point(cx, top), New Point(cx, bottom))
                Case ChordValue.Edge_Horizontal_Lower
                    Return chord(New Point(left, bottom), New Point(right, bottom))
                Case ChordValue.Edge_Horizontal_Upper
                    Return chord(New Point(left, top), New Point(right, top))
                Case ChordValue.Edge_Vertical_Left
                    Return chord(New Point(left, top), New Point(left, bottom))
                ' Takes Edge_Vertical_Right and any other value.
                Case Else
                    Return chord(New Point(right, top), New Point(right, bottom))
            End Select
        End Function

        ''' <summary>
        ''' The heights along the line from a to b, one row of samples at whole-pixel steps; lres.Width
        ''' is the lateral distance between samples.
        ''' </summary>
        Public Function chord(ByVal a As Point, ByVal b As Point) As Displacement
            ' n is the longer axis span plus one, so each step moves at most one pixel on each
            ' axis. For a = (0, 0) and b = (4, 2), n = 5, and y rounds 0, 0.5, 1, 1.5, 2 to 0, 0,
            ' 1, 2, 2.
            Dim n As Integer = Math.Max(Math.Abs(b.X - a.X), Math.Abs(b.Y - a.Y)) + 1
            Dim result As New Displacement(n, 1)
            result.mUnit = mUnit
            ' The offset records where the chord starts.
            result.offset = a
            For i As Integer = 0 To n - 1
                Dim t As Double = If(n = 1, 0, i / (n - 1))
                Dim x As Integer = CInt(Math.Round(a.X + (b.X - a.X) * t))
                Dim y As Integer = CInt(Math.Round(a.Y + (b.Y - a.Y) * t))
                ' Points off the grid give NaN, just as masked pixels already are.
                result.data(i) = If(x >= 0 AndAlso y >= 0 AndAlso x < cols AndAlso y < rows, data(index(x, y)), Single.NaN)
            Next
            ' The spacing is the line's physical length over n − 1. With lres 2 × 2 and a = (0,
            ' 0), b = (3, 4), the length is √(6² + 8²) = 10, n = 5 and the spacing is 2.5. A
            ' single point gets 0.
            Dim spacing As Single = If(n = 1, 0, CSng(Math.Sqrt(((b.X - a.X) * lres.val.Width) ^ 2 + ((b.Y - a.Y) * lres.val.Height) ^ 2) / (n - 1)))
            ' The result is one row, so both sides of lres take the sample spacing.
            result.lres = New SizeF_w_length(spacing, spacing, lres.unit)
            Return result
        End Function

        ''' <summary>Cuts the same part out of each surface, as IntensityByte.extract does for frames; outside points are masked.</summary>
        Public Shared Function extract(ByVal surfaces As List(Of Displacement), ByVal area As Rectangle, ByVal A As Single, ByVal B As Single, ByVal C As Single, ByVal D As Single) As List(Of Displacement)
            Dim result As New List(Of Displacement)
            For Each surface As Displacement In surfaces
                ' The copy carries each surface's header and unit. Its size, offset and data are
                ' then replaced.
                Dim part As New Displacement(surface)
                part.regen_id()
                part.mCols = area.Width
                part.mRows = area.Height
                part.offset = area.Location
                ReDim part.data(area.Width * area.Height - 1)
                For j As Integer = 0 To area.Height - 1
                    For i As Integer = 0 To area.Width - 1
                        ' Each output pixel takes the source pixel that forward gives for its
                        ' full-frame position. Pixels that land outside the source grid are
                        ' masked.
                        Dim p As Point = forward(area.X + i, area.Y + j, A, B, C, D)
                        part.data(j * area.Width + i) = If(p.X >= 0 AndAlso p.Y >= 0 AndAlso p.X < surface.cols AndAlso p.Y < surface.rows, _
                                                           surface.data(p.Y * surface.cols + p.X), Single.NaN)
                    Next
                Next
                result.Add(part)
            Next
            Return result
        End Function

        ''' <summary>Writes the heights as text: one line per row, values separated by tabs, masked pixels as NaN.</summary>
        Public Sub save(ByVal filename As String)
            Using w As New StreamWriter(filename)
                For row As Integer = 0 To rows - 1
                    Dim line(cols - 1) As String
                    For col As Integer = 0 To cols - 1
                        ' The invariant culture writes a dot as the decimal separator on any
                        ' locale, and NaN comes out as "NaN".
                        line(col) = data(index(col, row)).ToString(CultureInfo.InvariantCulture)
                    Next
                    w.WriteLine(String.Join(vbTab, line))
                Next
            End Using
        End Sub

        Friend Overrides Sub write(ByVal w As BinaryWriter)
            ' The unit name follows the base data, and read must take it in that same order.
            MyBase.write(w)
            w.Write(mUnit.name)
        End Sub

        Friend Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            ' Restores the unit by looking it up by name.
            mUnit = length_unit(r.ReadString)
        End Sub
    End Class

End Namespace
