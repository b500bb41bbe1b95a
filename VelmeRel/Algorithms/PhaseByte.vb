Imports System.IO
Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' A wrapped phase map: each unmasked pixel holds the fraction of a fringe, as a level 1..255
    ''' (phase fraction = (level - 1) / 255); maskval (0) marks a masked pixel. fringevalue is the
    ''' height of one fringe in unit.
    ''' </summary>
    Public Class PhaseByte
        Inherits MatrixByte

        Private Const Levels As Integer = 255

        Private mUnit As units.length = units.length.mil
        Private mFringeValue As Single = 1

        Public Property reference_id() As String = ""

        ''' <summary>A phase map with every pixel masked.</summary>
        Public Sub New(ByVal cols As Integer, ByVal rows As Integer)
            MyBase.New(cols, rows)
        End Sub

        Public Sub New(ByVal other As PhaseByte)
            MyBase.New(other)
            mUnit = other.mUnit
            mFringeValue = other.mFringeValue
            reference_id = other.reference_id
        End Sub

        ''' <summary>
        ''' The phase from N ≥ 3 frames taken with the fringes shifted by 2π/N each. Pixels whose modulation
        ''' amplitude is below threshold, or that a mask marks with mask_code, are masked. The header
        ''' (offset, lres, metadata) is the first frame's.
        ''' </summary>
        Public Sub New(ByVal frames As List(Of IntensityByte), ByVal mask As MatrixByte, ByVal threshold As Single)
            MyBase.New(frames(0))
            regen_id()
            Dim n As Integer = frames.Count
            If n < 3 Then Throw New ArgumentException("At least three phase-shifted frames are needed.")
            For i As Integer = 0 To data.Length - 1
                Dim s As Double = 0
                Dim c As Double = 0
                For k As Integer = 0 To n - 1
                    Dim delta As Double = 2 * Math.PI * k / n
                    s += frames(k).data(i) * Math.Sin(delta)
                    c += frames(k).data(i) * Math.Cos(delta)
                Next
                Dim amplitude As Double = 2 / n * Math.Sqrt(s * s + c * c)
                If amplitude <= 0 OrElse amplitude < threshold Then
                    data(i) = maskval
                Else
                    Dim fraction As Double = (Math.Atan2(-s, c) / (2 * Math.PI) + 1) Mod 1
                    data(i) = to_level(fraction)
                End If
            Next
            If mask IsNot Nothing Then set_masked(mask, mask_code)
        End Sub

        Friend Sub New()
        End Sub

        ''' <summary>The value of a masked pixel.</summary>
        Public ReadOnly Property maskval() As Byte
            Get
                Return 0
            End Get
        End Property

        ''' <summary>The unit of fringevalue, and so of the displacement made from this phase.</summary>
        Public Property unit() As units.length
            Get
                Return mUnit
            End Get
            Set(ByVal value As units.length)
                mUnit = value
            End Set
        End Property

        ''' <summary>The height of one fringe, in unit.</summary>
        Public Property fringevalue() As Single
            Get
                Return mFringeValue
            End Get
            Set(ByVal value As Single)
                mFringeValue = value
            End Set
        End Property

        Friend Shared Function to_level(ByVal fraction As Double) As Byte
            Return CByte(Math.Min(Levels, 1 + Math.Floor(fraction * Levels)))
        End Function

        ''' <summary>The fringe fraction 0..1 of an unmasked level.</summary>
        Friend Shared Function to_fraction(ByVal level As Byte) As Single
            Return CSng((level - 1) / Levels)
        End Function

        ''' <summary>Takes the phase levels from a picture's grey levels (as make_bitmap draws them).</summary>
        Public Sub load(ByVal picture As Bitmap)
            load_image(picture)
        End Sub

        ''' <summary>Masks every pixel where mask holds code, over the area both share.</summary>
        Public Sub set_masked(ByVal mask As MatrixByte, ByVal code As Byte)
            For row As Integer = 0 To Math.Min(rows, mask.rows) - 1
                For col As Integer = 0 To Math.Min(cols, mask.cols) - 1
                    If mask.data(row * mask.cols + col) = code Then data(index(col, row)) = maskval
                Next
            Next
        End Sub

        Friend Overrides Sub write(ByVal w As BinaryWriter)
            MyBase.write(w)
            w.Write(mUnit.name)
            w.Write(mFringeValue)
            w.Write(reference_id)
        End Sub

        Friend Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            mUnit = length_unit(r.ReadString)
            mFringeValue = r.ReadSingle
            reference_id = r.ReadString
        End Sub
    End Class

    ''' <summary>A camera frame: grey levels, with where and how part tracking found the part in it.</summary>
    Public Class IntensityByte
        Inherits MatrixByte

        Public Property part_tracking_ftc() As List(Of Single)
        Public Property part_tracking_upper_left() As PointF
        Public Property angle() As Single
        Public Property zoomfactor() As Single = 1

        Public Sub New(ByVal image As Image)
            MyBase.New(image)
        End Sub

        Public Sub New(ByVal other As IntensityByte)
            MyBase.New(other)
            If other.part_tracking_ftc IsNot Nothing Then part_tracking_ftc = New List(Of Single)(other.part_tracking_ftc)
            part_tracking_upper_left = other.part_tracking_upper_left
            angle = other.angle
            zoomfactor = other.zoomfactor
        End Sub

        Friend Sub New()
        End Sub

        Public Shared Function to_matrixbyte(ByVal frame As IntensityByte) As MatrixByte
            Return New MatrixByte(frame)
        End Function

        ''' <summary>
        ''' Cuts the part out of each frame: pixel (i, j) of a result is the frame's pixel at the forward
        ''' transform (A..D) of the model point area.Location + (i, j); points outside the frame are 0.
        ''' </summary>
        Public Shared Function extract(ByVal frames As List(Of IntensityByte), ByVal area As Rectangle, ByVal A As Single, ByVal B As Single, ByVal C As Single, ByVal D As Single) As List(Of IntensityByte)
            Dim result As New List(Of IntensityByte)
            For Each frame As IntensityByte In frames
                Dim part As New IntensityByte(frame)
                part.mCols = area.Width
                part.mRows = area.Height
                part.offset = area.Location
                ReDim part.data(area.Width * area.Height - 1)
                For j As Integer = 0 To area.Height - 1
                    For i As Integer = 0 To area.Width - 1
                        Dim p As Point = forward(area.X + i, area.Y + j, A, B, C, D)
                        If p.X >= 0 AndAlso p.Y >= 0 AndAlso p.X < frame.cols AndAlso p.Y < frame.rows Then
                            part.data(j * area.Width + i) = frame.data(p.Y * frame.cols + p.X)
                        End If
                    Next
                Next
                result.Add(part)
            Next
            Return result
        End Function

        Friend Overrides Sub write(ByVal w As BinaryWriter)
            MyBase.write(w)
            Dim ftc As List(Of Single) = If(part_tracking_ftc, New List(Of Single))
            w.Write(ftc.Count)
            For Each v As Single In ftc
                w.Write(v)
            Next
            w.Write(part_tracking_upper_left.X)
            w.Write(part_tracking_upper_left.Y)
            w.Write(angle)
            w.Write(zoomfactor)
        End Sub

        Friend Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            Dim n As Integer = r.ReadInt32
            If n > 0 Then
                part_tracking_ftc = New List(Of Single)
                For i As Integer = 1 To n
                    part_tracking_ftc.Add(r.ReadSingle)
                Next
            End If
            part_tracking_upper_left = New PointF(r.ReadSingle, r.ReadSingle)
            angle = r.ReadSingle
            zoomfactor = r.ReadSingle
        End Sub
    End Class

End Namespace
