Imports Atalasoft.Imaging.Annotate

Namespace VelmeRel.dotAnnotateExtensions

    ''' <summary>An annotation that can carry an image drawn inside its bounds (e.g. a phase result).</summary>
    Public Interface IAnnotation
        Property image() As Image
    End Interface

    Partial Public Class AnnotationLabel
        ''' <summary>
        ''' These defaults apply to the parameterless constructor; the other constructor changes
        ''' only Color.
        ''' </summary>
        Public Property Color() As Color = Color.Blue
        Public Property Anchor() As ContentAlignment = ContentAlignment.TopLeft
        Public Property Font() As Font = New Font(FontFamily.GenericSansSerif, 8)

        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub

        ''' <summary>Draws the text inside bounds at its anchor.</summary>
        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As RectangleF)
            If String.IsNullOrEmpty(Text) Then Return
            Dim textSize As SizeF = g.MeasureString(Text, Font)
            Dim x As Single = bounds.Left
            Dim y As Single = bounds.Top
            ' Horizontal and vertical placement are picked separately; left and top anchors keep
            ' bounds.Left and bounds.Top. For example, bounds 100 wide and text 40 wide with a
            ' centre anchor give x = Left + 30. Text wider than the bounds starts before Left.
            Select Case Anchor
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = bounds.Left + (bounds.Width - textSize.Width) / 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = bounds.Right - textSize.Width
            End Select
            Select Case Anchor
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = bounds.Top + (bounds.Height - textSize.Height) / 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = bounds.Bottom - textSize.Height
            End Select
            Using b As New SolidBrush(Color)
                g.DrawString(Text, Font, b, x, y)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A rectangle drawn with an optional pen and fill, its labels and an optional image inside it.
    ''' It stays within Constraints (unless empty) and reports each move and resize.
    ''' </summary>
    Public Class RectangleAnnotation
        Inherits Annotation
        Implements IAnnotation

        Private mConstraints As RectangleF
        Private mImage As Image
        ''' <summary>
        ''' Labels hands out this list itself, so callers add and remove labels directly. Draw
        ''' paints them in list order.
        ''' </summary>
        Private ReadOnly mLabels As New List(Of AnnotationLabel)

        ''' <summary>
        ''' Each change raises a pair: Move or Resize with no data, then Moved or Resized with the
        ''' new bounds.
        ''' </summary>
        Public Event Move(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Moved(ByVal sender As Object, ByVal bounds As RectangleF)
        Public Event Resize(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Resized(ByVal sender As Object, ByVal bounds As RectangleF)

        Public Property Pen() As Pen
        Public Property Brush() As Brush

        Public Sub New()
            ' Built without arguments, it gets a lime pen and no fill.
            Pen = Pens.Lime
        End Sub

        Public Sub New(ByVal bounds As RectangleF, ByVal pen As Pen)
            Me.New(bounds, pen, Nothing)
        End Sub

        Public Sub New(ByVal bounds As RectangleF, ByVal pen As Pen, ByVal brush As Brush)
            Me.Pen = pen
            Me.Brush = brush
            ' Set through MyBase, so no events are raised and no constraints apply while
            ' constructing.
            MyBase.Location = bounds.Location
            MyBase.Size = bounds.Size
        End Sub

        Public ReadOnly Property Labels() As List(Of AnnotationLabel)
            Get
                Return mLabels
            End Get
        End Property

        ''' <summary>The area the rectangle must stay in; empty for none.</summary>
        Public Property Constraints() As RectangleF
            Get
                Return mConstraints
            End Get
            Set(ByVal value As RectangleF)
                mConstraints = value
                ' Only the location of the constrained rectangle is kept, and it is set through
                ' MyBase. The rectangle is moved in without Move events, and a stored size larger
                ' than the constraints isn't shrunk.
                MyBase.Location = constrain(New RectangleF(MyBase.Location, MyBase.Size)).Location
            End Set
        End Property

        Public Property image() As Image Implements IAnnotation.image
            Get
                Return mImage
            End Get
            Set(ByVal value As Image)
                mImage = value
                Refresh()
            End Set
        End Property

        ''' <summary>A rectangle moved into the constraints (shrunk first if larger than they are).</summary>
        Private Function constrain(ByVal r As RectangleF) As RectangleF
            ' RectangleF.IsEmpty holds when width or height is 0 or less, so such constraints
            ' count as none.
            If mConstraints.IsEmpty Then Return r
            r.Width = Math.Min(r.Width, mConstraints.Width)
            r.Height = Math.Min(r.Height, mConstraints.Height)
            ' The shrunk size decides how far right or down the rectangle can sit. For example,
            ' with constraints (0,0,100,100) and r at X 90 with width 30, X = max(0, min(90, 70))
            ' = 70. A width of 150 is cut to 100, so X becomes 0.
            r.X = Math.Max(mConstraints.Left, Math.Min(r.X, mConstraints.Right - r.Width))
            r.Y = Math.Max(mConstraints.Top, Math.Min(r.Y, mConstraints.Bottom - r.Height))
            Return r
        End Function

        Public Overrides Property Location() As PointF
            Get
                Return MyBase.Location
            End Get
            Set(ByVal value As PointF)
                Dim r As RectangleF = constrain(New RectangleF(value, MyBase.Size))
                ' No events are raised when constraining leaves the location as it was.
                If r.Location = MyBase.Location Then Return
                MyBase.Location = r.Location
                RaiseEvent Move(Me, EventArgs.Empty)
                RaiseEvent Moved(Me, GetBounds)
            End Set
        End Property

        Public Overrides Property Size() As SizeF
            Get
                Return MyBase.Size
            End Get
            Set(ByVal value As SizeF)
                ' Compared with the size as asked, before any constraining.
                If value = MyBase.Size Then Return
                MyBase.Size = value
                ' The stored size stays as given, even if larger than the constraints; only the
                ' location is pulled in, through MyBase. A resize that shifts the rectangle
                ' therefore raises Resize and Resized but no Move events.
                MyBase.Location = constrain(New RectangleF(MyBase.Location, value)).Location
                RaiseEvent Resize(Me, EventArgs.Empty)
                RaiseEvent Resized(Me, GetBounds)
            End Set
        End Property

        Public Function GetBounds() As RectangleF
            Return New RectangleF(MyBase.Location, MyBase.Size)
        End Function

        Public Overrides Sub Draw(ByVal g As Graphics)
            Dim r As RectangleF = GetBounds()
            ' The image is drawn first, then the fill, the outline and the labels on top, so an
            ' opaque brush covers the image.
            If mImage IsNot Nothing Then g.DrawImage(mImage, r)
            If Brush IsNot Nothing Then g.FillRectangle(Brush, r)
            If Pen IsNot Nothing Then g.DrawRectangle(Pen, r.X, r.Y, r.Width, r.Height)
            For Each label As AnnotationLabel In mLabels
                label.Draw(g, r)
            Next
        End Sub
    End Class

    ''' <summary>Annotations moved and sized together, as one, within Constraints.</summary>
    Public Class GroupAnnotation
        Inherits Annotation

        ''' <summary>
        ''' Holds the collection's annotations as they were at construction; later changes to the
        ''' collection don't reach the group.
        ''' </summary>
        Private ReadOnly mMembers As New List(Of Annotation)
        ''' <summary>
        ''' Empty (width or height 0 or less) means none. Unlike RectangleAnnotation.Constraints,
        ''' setting it doesn't move the group.
        ''' </summary>
        Public Property Constraints() As RectangleF

        Public Sub New(ByVal annotations As AnnotationCollection)
            mMembers.AddRange(annotations)
            Dim r As RectangleF = RectangleF.Empty
            For Each a As Annotation In mMembers
                Dim b As New RectangleF(a.Location, a.Size)
                ' The group's box is the union of the members' boxes. While the running box is
                ' still empty, the next box replaces it instead of joining it.
                r = If(r.IsEmpty, b, RectangleF.Union(r, b))
            Next
            MyBase.Location = r.Location
            MyBase.Size = r.Size
        End Sub

        ''' <summary>Moving the group moves each member by the same step.</summary>
        Public Overrides Property Location() As PointF
            Get
                Return MyBase.Location
            End Get
            Set(ByVal value As PointF)
                If Not Constraints.IsEmpty Then
                    ' Clamped like RectangleAnnotation's constrain, but without shrinking, so a
                    ' group wider than the constraints lands at their left edge.
                    value.X = Math.Max(Constraints.Left, Math.Min(value.X, Constraints.Right - Size.Width))
                    value.Y = Math.Max(Constraints.Top, Math.Min(value.Y, Constraints.Bottom - Size.Height))
                End If
                ' The step is taken before MyBase.Location changes. Each member moves through its
                ' own Location setter, so a member with constraints of its own may stop short of
                ' the step and raise its own events.
                Dim dx As Single = value.X - MyBase.Location.X
                Dim dy As Single = value.Y - MyBase.Location.Y
                MyBase.Location = value
                For Each a As Annotation In mMembers
                    a.Location = New PointF(a.Location.X + dx, a.Location.Y + dy)
                Next
            End Set
        End Property

        ''' <summary>Sizing the group scales each member's place and size about the group's corner.</summary>
        Public Overrides Property Size() As SizeF
            Get
                Return MyBase.Size
            End Get
            Set(ByVal value As SizeF)
                ' A zero-sized group has no scale to apply, so the new size is stored and the
                ' members stay as they are.
                If MyBase.Size.Width = 0 Or MyBase.Size.Height = 0 Then
                    MyBase.Size = value
                    Return
                End If
                ' For example, a group at (10,10), 100 x 50, resized to 200 x 50 gives sx = 2 and
                ' sy = 1. A member at (60,20), 10 x 10, then moves to (110,20) and becomes 20 x
                ' 10, while the group's top-left stays fixed.
                Dim sx As Single = value.Width / MyBase.Size.Width
                Dim sy As Single = value.Height / MyBase.Size.Height
                Dim origin As PointF = MyBase.Location
                For Each a As Annotation In mMembers
                    a.Location = New PointF(origin.X + (a.Location.X - origin.X) * sx, origin.Y + (a.Location.Y - origin.Y) * sy)
                    a.Size = New SizeF(a.Size.Width * sx, a.Size.Height * sy)
                Next
                MyBase.Size = value
            End Set
        End Property

        Public Overrides Sub Draw(ByVal g As Graphics)
            ' Members draw in the order they were added; the group draws nothing of its own.
            For Each a As Annotation In mMembers
                a.Draw(g)
            Next
        End Sub
    End Class

End Namespace
