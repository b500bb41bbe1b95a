Namespace VelmeRel.Partitioning

    ''' <summary>A named region of an image: its bounding rectangle in pixels and its shape.</summary>
    Public Class RegionOfInterest

        ''' <summary>
        ''' The shape is written and read by member name, so renaming a member stops Parse reading
        ''' lines that were written with the old name.
        ''' </summary>
        Public Enum ShapeValue
            Rectangular
            Elliptical
        End Enum

        Private mName As String
        Private mBounds As Rectangle
        Private mShape As ShapeValue

        Public Sub New(ByVal Name As String, ByVal Bounds As Rectangle, ByVal Shape As ShapeValue)
            mName = Name
            mBounds = Bounds
            mShape = Shape
        End Sub

        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
            End Set
        End Property

        Public Property Bounds() As Rectangle
            Get
                Return mBounds
            End Get
            Set(ByVal value As Rectangle)
                mBounds = value
            End Set
        End Property

        Public Property Shape() As ShapeValue
            Get
                Return mShape
            End Get
            Set(ByVal value As ShapeValue)
                mShape = value
            End Set
        End Property

        ''' <summary>"Name,Shape,X,Y,Width,Height": one line of a partition file or an undo description.</summary>
        Public Overrides Function ToString() As String
            ' The numbers are written as plain integers. A region named "Die 1" with bounds (10,
            ' 20, 30, 40) gives "Die 1,Elliptical,10,20,30,40".
            Return String.Join(",", mName, mShape.ToString, mBounds.X, mBounds.Y, mBounds.Width, mBounds.Height)
        End Function

        ''' <summary>Reads the text ToString writes.</summary>
        Public Shared Function Parse(ByVal Text As String) As RegionOfInterest
            ' Fields are taken from the end, so a name containing commas survives.
            ' "a,b,Rectangular,1,2,3,4" splits into 7 fields and rejoins f(0) and f(1) as the name
            ' "a,b". A line with fewer than 5 fields makes the join throw.
            Dim f() As String = Text.Trim.Split(","c)
            Dim n As Integer = f.Length
            Return New RegionOfInterest(String.Join(",", f, 0, n - 5),
                                        New Rectangle(CInt(f(n - 4)), CInt(f(n - 3)), CInt(f(n - 2)), CInt(f(n - 1))),
                                        CType([Enum].Parse(GetType(ShapeValue), f(n - 5)), ShapeValue))
        End Function
    End Class

    ''' <summary>
    ''' The regions of a partition file (.zenvetra_partition): a text file with one region a line,
    ''' as RegionOfInterest.ToString writes it.
    ''' </summary>
    Public Class Partition
        Private ReadOnly mRegions As New List(Of RegionOfInterest)

        Public Sub New()
        End Sub

        Public Sub New(ByVal Filename As String)
            ' Blank lines are skipped. A malformed line throws from Parse and stops the
            ' constructor.
            For Each Line As String In IO.File.ReadAllLines(Filename)
                If Line.Trim.Length > 0 Then mRegions.Add(RegionOfInterest.Parse(Line))
            Next
        End Sub

        Public Sub Add(ByVal Region As RegionOfInterest)
            mRegions.Add(Region)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mRegions.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As RegionOfInterest
            Get
                Return mRegions(Index)
            End Get
        End Property

        Public Sub Save(ByVal Filename As String)
            ' One line is written per region, in the order added, so the constructor reads the
            ' same regions back.
            IO.File.WriteAllLines(Filename, mRegions.ConvertAll(Function(r) r.ToString).ToArray)
        End Sub
    End Class

End Namespace
