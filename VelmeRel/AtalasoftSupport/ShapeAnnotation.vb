Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Partitioning

Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' A named rectangle or ellipse over the image (image pixels), filled and outlined in the
    ''' tool's colours; the region it marks is its RegionOfInterest.
    ''' </summary>
    Friend Class ShapeAnnotation
        Inherits Annotation

        Public Property Name() As String
        Public Property Shape() As RegionOfInterest.ShapeValue
        ''' <summary>
        ''' Transparent means Draw skips the fill and only outlines the shape, since filling needs
        ''' alpha above 0.
        ''' </summary>
        Public Property FillColor() As Color = Color.Transparent
        Public Property LineColor() As Color = Color.Yellow
        Public Property SelectedColor() As Color = Color.Yellow

        ''' <summary>
        ''' Location and Size hold the region bounds in image pixels; Bounds turns them back into a
        ''' rectangle.
        ''' </summary>
        Public Sub New(ByVal Region As RegionOfInterest)
            Name = Region.Name
            Shape = Region.Shape
            Location = Region.Bounds.Location
            Size = Region.Bounds.Size
        End Sub

        ''' <summary>The whole-pixel bounds (normalised, so a negative size is turned round).</summary>
        Public ReadOnly Property Bounds() As Rectangle
            Get
                ' This normalises a negative width or height. For example, Location (50,40) with
                ' Size (-20,10) gives left 30, top 40, right 50, bottom 50, so the rectangle is
                ' (30,40,20,10).
                Dim r As RectangleF = RectangleF.FromLTRB(Math.Min(Location.X, Location.X + Size.Width), Math.Min(Location.Y, Location.Y + Size.Height),
                                                          Math.Max(Location.X, Location.X + Size.Width), Math.Max(Location.Y, Location.Y + Size.Height))
                ' Rectangle.Round rounds X, Y, Width and Height each on their own.
                Return Rectangle.Round(r)
            End Get
        End Property

        ''' <summary>
        ''' A new object is built on each call, so changing the result (as Extract_Click and
        ''' Crop_Click do) never moves the annotation.
        ''' </summary>
        Public Function Region() As RegionOfInterest
            Return New RegionOfInterest(Name, Bounds, Shape)
        End Function

        Public Overrides Sub Draw(ByVal g As Graphics)
            Dim r As Rectangle = Bounds
            ' When selected, the fill takes SelectedColor at FillColor's alpha, so an unfilled
            ' shape stays unfilled and only its outline changes colour.
            Using b As New SolidBrush(If(Selected, Color.FromArgb(FillColor.A, SelectedColor), FillColor)), p As New Pen(If(Selected, SelectedColor, LineColor), 1)
                If Shape = RegionOfInterest.ShapeValue.Elliptical Then
                    If FillColor.A > 0 Then g.FillEllipse(b, r)
                    g.DrawEllipse(p, r)
                Else
                    If FillColor.A > 0 Then g.FillRectangle(b, r)
                    g.DrawRectangle(p, r)
                End If
            End Using
            ' The name is drawn in black at the top-left corner of the normalised bounds.
            If Not String.IsNullOrEmpty(Name) Then
                Using f As New Font(FontFamily.GenericSansSerif, 8)
                    g.DrawString(Name, f, Brushes.Black, r.Location)
                End Using
            End If
        End Sub

        ''' <summary>Paints the shape's area with a solid colour, e.g. to burn it into an image.</summary>
        Public Shared Sub Fill(ByVal g As Graphics, ByVal Region As RegionOfInterest, ByVal Color As Color)
            ' Any shape that is not elliptical is filled as a rectangle. The region's Bounds are
            ' used as given.
            Using b As New SolidBrush(Color)
                If Region.Shape = RegionOfInterest.ShapeValue.Elliptical Then
                    g.FillEllipse(b, Region.Bounds)
                Else
                    g.FillRectangle(b, Region.Bounds)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>What the tools have in common: the viewer, a layer of shapes and a menu item.</summary>
    Public MustInherit Class RegionTool
        Protected ReadOnly mViewer As Atalasoft.Imaging.Annotate.AnnotateViewer
        Protected mLayer As Layer
        Protected mMenuItem As ToolStripMenuItem
        ''' <summary>
        ''' The shape is kept as frmShapeSelector.ShapeValue and turned into
        ''' RegionOfInterest.ShapeValue through its integer value. That conversion relies on the two
        ''' enumerations having matching numbers.
        ''' </summary>
        Private mShape As frmShapeSelector.ShapeValue

        Protected Sub New(ByVal Viewer As Atalasoft.Imaging.Annotate.AnnotateViewer, ByVal LayerName As String)
            mViewer = Viewer
            mLayer = New Layer(LayerName)
            ' The layer is on the viewer from construction; AddShape and ShowMask put it back if
            ' it was removed.
            mViewer.Annotations.Layers.Add(mLayer)
        End Sub

        ''' <summary>The shape that new regions get.</summary>
        Public Property Shape() As frmShapeSelector.ShapeValue
            Get
                Return mShape
            End Get
            Set(ByVal value As frmShapeSelector.ShapeValue)
                mShape = value
            End Set
        End Property

        Public ReadOnly Property ContextMenuStripItem() As ToolStripMenuItem
            Get
                Return mMenuItem
            End Get
        End Property

        Public ReadOnly Property Layer() As Layer
            Get
                Return mLayer
            End Get
        End Property

        Protected Function AddMenuItem(ByVal Text As String, ByVal Handler As EventHandler) As ToolStripMenuItem
            Dim item As New ToolStripMenuItem(Text, Nothing, Handler)
            ' Items appear in the drop-down in the order the constructors add them.
            mMenuItem.DropDownItems.Add(item)
            Return item
        End Function

        ''' <summary>A region of the current shape over the middle half of the image.</summary>
        Protected Function DefaultRegion(ByVal Name As String) As RegionOfInterest
            ' With no image a 4 x 4 size is used, giving (1,1,2,2). A 101 x 60 image gives
            ' (25,15,50,30). Math.Max keeps a 1-pixel side at width or height 1.
            Dim s As Size = If(mViewer.Image Is Nothing, New Size(4, 4), mViewer.Image.Size)
            Return New RegionOfInterest(Name, New Rectangle(s.Width \ 4, s.Height \ 4, Math.Max(1, s.Width \ 2), Math.Max(1, s.Height \ 2)),
                                        CType(CInt(mShape), RegionOfInterest.ShapeValue))
        End Function

        Friend Function Shapes() As List(Of ShapeAnnotation)
            ' This returns a new list in layer order, so callers such as BurnRegions can remove
            ' shapes from mLayer while looping over it.
            Return mLayer.OfType(Of ShapeAnnotation).ToList
        End Function

        ''' <summary>The selected shape of this tool, else its newest one; Nothing without shapes.</summary>
        Friend Function CurrentShape() As ShapeAnnotation
            Dim list As List(Of ShapeAnnotation) = Shapes()
            Dim active As ShapeAnnotation = TryCast(mViewer.Annotations.ActiveAnnotation, ShapeAnnotation)
            ' The active annotation may belong to another tool's layer. The Contains check keeps
            ' it out, and the newest shape is used instead.
            If active IsNot Nothing AndAlso list.Contains(active) Then Return active
            Return list.LastOrDefault
        End Function

        Friend Function AddShape(ByVal Region As RegionOfInterest, ByVal Fill As Color, ByVal Line As Color) As ShapeAnnotation
            Dim a As New ShapeAnnotation(Region)
            a.FillColor = Fill
            a.LineColor = Line
            If Not mViewer.Annotations.Layers.Contains(mLayer) Then mViewer.Annotations.Layers.Add(mLayer)
            mLayer.Add(a)
            ' The new shape becomes the only selection and the active annotation, so CurrentShape
            ' returns it straight away.
            For Each other As Annotation In mViewer.Annotations.SelectedAnnotations
                other.Selected = False
            Next
            mViewer.Annotations.ActiveAnnotation = a
            Return a
        End Function

        ''' <summary>Moves every shape of the tool by the offset.</summary>
        Public Sub Offset(ByVal Offset As Point)
            For Each a As ShapeAnnotation In Shapes()
                ' Only the location moves; the size stays the same. Fractional locations are kept
                ' and rounded later by Bounds.
                a.Location = New PointF(a.Location.X + Offset.X, a.Location.Y + Offset.Y)
            Next
            mViewer.Invalidate()
        End Sub

        Protected Shared Function JoinRegions(ByVal Regions As IEnumerable(Of RegionOfInterest)) As String
            ' SplitRegions reverses this join, and only holds while RegionOfInterest.ToString
            ' never contains ";". An empty list joins to an empty string.
            Return String.Join(";", Regions.Select(Function(r) r.ToString))
        End Function

        Protected Shared Function SplitRegions(ByVal Text As String) As List(Of RegionOfInterest)
            ' Empty entries are dropped, so empty text gives an empty list rather than a parse of
            ' "".
            Return Text.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) RegionOfInterest.Parse(t)).ToList
        End Function

        ''' <summary>The regions the clipboard holds in the given format; Nothing when it holds none.</summary>
        Protected Shared Function ClipboardRegions(ByVal Format As String) As List(Of RegionOfInterest)
            Try
                If Not Clipboard.ContainsData(Format) Then Return Nothing
                ' Non-string data or a parse failure throws, and the Catch turns it into Nothing,
                ' the same as no data.
                Return SplitRegions(CStr(Clipboard.GetData(Format)))
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>The extent (right and bottom edges) of the regions.</summary>
        Protected Shared Function Extent(ByVal Regions As List(Of RegionOfInterest)) As Size
            If Regions Is Nothing OrElse Regions.Count = 0 Then Return Size.Empty
            ' This is measured from the origin, not the size of the regions' union. A single
            ' region (100,100,10,10) gives 110 x 110.
            Return New Size(Regions.Max(Function(r) r.Bounds.Right), Regions.Max(Function(r) r.Bounds.Bottom))
        End Function
    End Class

End Namespace
