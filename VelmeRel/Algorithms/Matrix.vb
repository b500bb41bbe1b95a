Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' What every image matrix carries besides its values: its size, its place in the full camera
    ''' field (offset), the lateral size of one pixel (lres), its metadata, an id and a caller's Tag.
    ''' </summary>
    Public MustInherit Class MatrixBase
        Protected mCols As Integer
        Protected mRows As Integer
        Private mLres As New SizeF_w_length(1, 1, units.length.none)
        Private mMetadata As New property_set
        Private mId As String = Guid.NewGuid.ToString

        Public Property Tag() As Object
        Public Property offset() As Point

        Public ReadOnly Property cols() As Integer
            Get
                Return mCols
            End Get
        End Property

        Public ReadOnly Property rows() As Integer
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property size() As Size
            Get
                Return New Size(mCols, mRows)
            End Get
        End Property

        ''' <summary>The width and height of one pixel; units.length.none when the size is in pixels.</summary>
        Public Property lres() As SizeF_w_length
            Get
                Return mLres
            End Get
            Set(ByVal value As SizeF_w_length)
                mLres = New SizeF_w_length(value.val, length_unit(value.unit.name))
            End Set
        End Property

        ''' <summary>The unit of lres; setting it converts lres into the new unit.</summary>
        Public Property lres_unit() As units.length
            Get
                Return mLres.unit
            End Get
            Set(ByVal value As units.length)
                mLres = New SizeF_w_length(mLres.val_as(value), length_unit(value.name))
            End Set
        End Property

        Public ReadOnly Property metadata() As property_set
            Get
                Return mMetadata
            End Get
        End Property

        Public ReadOnly Property id() As String
            Get
                Return mId
            End Get
        End Property

        ''' <summary>Gives the data a new id, after its values changed.</summary>
        Public Sub regen_id()
            mId = Guid.NewGuid.ToString
        End Sub

        Protected Sub copy_header(ByVal other As MatrixBase)
            mCols = other.mCols
            mRows = other.mRows
            Tag = other.Tag
            offset = other.offset
            mLres = New SizeF_w_length(other.mLres)
            mMetadata = other.mMetadata.copy
            mId = other.mId
        End Sub

        ''' <summary>Writes the header fields; the classes write their values after it.</summary>
        Friend Overridable Sub write(ByVal w As BinaryWriter)
            w.Write(mCols)
            w.Write(mRows)
            w.Write(offset.X)
            w.Write(offset.Y)
            w.Write(mLres.val.Width)
            w.Write(mLres.val.Height)
            w.Write(mLres.unit.name)
            w.Write(mId)
            w.Write(If(Tag Is Nothing, "", Tag.ToString))
            w.Write(mMetadata.name)
            w.Write(mMetadata.items.Count)
            For Each p As property_item In mMetadata.items
                w.Write(p.name)
                w.Write(p.to_text)
            Next
        End Sub

        Friend Overridable Sub read(ByVal r As BinaryReader)
            mCols = r.ReadInt32
            mRows = r.ReadInt32
            offset = New Point(r.ReadInt32, r.ReadInt32)
            Dim w As Single = r.ReadSingle
            Dim h As Single = r.ReadSingle
            mLres = New SizeF_w_length(w, h, length_unit(r.ReadString))
            mId = r.ReadString
            Tag = r.ReadString
            If CStr(Tag) = "" Then Tag = Nothing
            mMetadata = New property_set
            mMetadata.name = r.ReadString
            For i As Integer = 1 To r.ReadInt32
                mMetadata.item(r.ReadString).set_text(r.ReadString)
            Next
        End Sub

        ''' <summary>The shared instance of the length unit of that name.</summary>
        Friend Shared Function length_unit(ByVal name As String) As units.length
            Return DirectCast(units.factory.find(units.unit.unit_category.length, name), units.length)
        End Function

        ''' <summary>
        ''' Where the model point (x, y) lies in a camera frame, by the part-tracking forward transform
        ''' x' = A·x − B·y + C, y' = B·x + A·y + D (A = scale·cos, B = scale·sin of the part's angle).
        ''' </summary>
        Protected Shared Function forward(ByVal x As Single, ByVal y As Single, ByVal A As Single, ByVal B As Single, ByVal C As Single, ByVal D As Single) As Point
            Return Point.Round(New PointF(A * x - B * y + C, B * x + A * y + D))
        End Function

        Protected Function index(ByVal col As Integer, ByVal row As Integer) As Integer
            Return row * mCols + col
        End Function
    End Class

    ''' <summary>A matrix of bytes (grey levels, masks).</summary>
    Public Class MatrixByte
        Inherits MatrixBase

        ''' <summary>The value that marks a masked pixel in a mask (black in a mask image).</summary>
        Public Const mask_code As Byte = 0

        Friend data() As Byte

        Public Sub New(ByVal cols As Integer, ByVal rows As Integer)
            mCols = cols
            mRows = rows
            ReDim data(cols * rows - 1)
        End Sub

        ''' <summary>A matrix with every element set to value.</summary>
        Public Sub New(ByVal cols As Integer, ByVal rows As Integer, ByVal value As Byte)
            Me.New(cols, rows)
            For i As Integer = 0 To data.Length - 1
                data(i) = value
            Next
        End Sub

        ''' <summary>The grey levels of an image (the mean of red, green and blue).</summary>
        Public Sub New(ByVal image As Image)
            load_image(image)
        End Sub

        Public Sub New(ByVal other As MatrixByte)
            copy_header(other)
            data = CType(other.data.Clone, Byte())
        End Sub

        ''' <summary>The values rounded and clamped to 0..255; masked (NaN) values become mask_code.</summary>
        Public Sub New(ByVal other As MatrixFloat)
            copy_header(other)
            ReDim data(other.data.Length - 1)
            For i As Integer = 0 To data.Length - 1
                Dim v As Single = other.data(i)
                data(i) = If(Single.IsNaN(v), mask_code, CByte(Math.Max(0, Math.Min(255, Math.Round(v)))))
            Next
        End Sub

        Protected Sub load_image(ByVal image As Image)
            Using bmp As New Bitmap(image)
                mCols = bmp.Width
                mRows = bmp.Height
                Dim bits As BitmapData = bmp.LockBits(New Rectangle(0, 0, mCols, mRows), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                Dim pixels(bits.Stride * mRows - 1) As Byte
                Marshal.Copy(bits.Scan0, pixels, 0, pixels.Length)
                bmp.UnlockBits(bits)
                ReDim data(mCols * mRows - 1)
                For row As Integer = 0 To mRows - 1
                    For col As Integer = 0 To mCols - 1
                        Dim p As Integer = row * bits.Stride + col * 4
                        data(index(col, row)) = CByte((CInt(pixels(p)) + pixels(p + 1) + pixels(p + 2)) \ 3)
                    Next
                Next
            End Using
        End Sub

        ''' <summary>A grey-level picture of the matrix.</summary>
        Public Overridable Function make_bitmap() As Bitmap
            Dim bmp As New Bitmap(mCols, mRows, PixelFormat.Format24bppRgb)
            Dim bits As BitmapData = bmp.LockBits(New Rectangle(0, 0, mCols, mRows), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
            Dim pixels(bits.Stride * mRows - 1) As Byte
            For row As Integer = 0 To mRows - 1
                For col As Integer = 0 To mCols - 1
                    Dim p As Integer = row * bits.Stride + col * 3
                    Dim v As Byte = data(index(col, row))
                    pixels(p) = v
                    pixels(p + 1) = v
                    pixels(p + 2) = v
                Next
            Next
            Marshal.Copy(pixels, 0, bits.Scan0, pixels.Length)
            bmp.UnlockBits(bits)
            Return bmp
        End Function

        ''' <summary>The element-wise mean of matrices of one size.</summary>
        Public Shared Function matrix_mean(ByVal matrices As List(Of MatrixByte)) As MatrixFloat
            Dim result As New MatrixFloat(matrices(0).mCols, matrices(0).mRows)
            For Each m As MatrixByte In matrices
                If m.size <> result.size Then Throw New ArgumentException("The matrices differ in size.")
                For i As Integer = 0 To m.data.Length - 1
                    result.data(i) += m.data(i)
                Next
            Next
            For i As Integer = 0 To result.data.Length - 1
                result.data(i) /= matrices.Count
            Next
            Return result
        End Function

        ''' <summary>A copy with elements of the given type; only Byte elements exist.</summary>
        Public Function cast(ByVal elementType As Type) As MatrixByte
            If elementType IsNot GetType(Byte) Then Throw New NotSupportedException("A MatrixByte holds Byte elements only.")
            Return New MatrixByte(Me)
        End Function

        ''' <summary>Saves the grey-level picture; the format follows the file's extension (TIFF by default).</summary>
        Public Overridable Sub save(ByVal filename As String)
            Using bmp As Bitmap = make_bitmap()
                bmp.Save(filename, If(IO.Path.GetExtension(filename).ToLower = ".bmp", ImageFormat.Bmp, ImageFormat.Tiff))
            End Using
        End Sub

        ''' <summary>Keeps only the block of size width × height at (x, y); the offset moves with it.</summary>
        Friend Sub crop(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            Dim result(width * height - 1) As Byte
            For row As Integer = 0 To height - 1
                Array.Copy(data, index(x, y + row), result, row * width, width)
            Next
            data = result
            mCols = width
            mRows = height
            offset = New Point(offset.X + x, offset.Y + y)
        End Sub

        Friend Overrides Sub write(ByVal w As BinaryWriter)
            MyBase.write(w)
            w.Write(data)
        End Sub

        Friend Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            data = r.ReadBytes(mCols * mRows)
        End Sub

        Friend Sub New()
        End Sub
    End Class

    ''' <summary>A matrix of Singles; NaN marks a masked element.</summary>
    Public Class MatrixFloat
        Inherits MatrixBase

        Friend data() As Single

        Public Sub New(ByVal cols As Integer, ByVal rows As Integer)
            mCols = cols
            mRows = rows
            ReDim data(cols * rows - 1)
        End Sub

        Public Sub New(ByVal other As MatrixFloat)
            copy_header(other)
            data = CType(other.data.Clone, Single())
        End Sub

        Friend Overrides Sub write(ByVal w As BinaryWriter)
            MyBase.write(w)
            For Each v As Single In data
                w.Write(v)
            Next
        End Sub

        Friend Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            ReDim data(mCols * mRows - 1)
            For i As Integer = 0 To data.Length - 1
                data(i) = r.ReadSingle
            Next
        End Sub

        Friend Sub New()
        End Sub
    End Class

End Namespace
