Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Algorithms
Imports VelmeRel.dotAnnotateExtensions

Namespace VelmeRel.PartTracking

    ''' <summary>Where a model was found: its index, the forward transform (x' = A·x − B·y + C, y' = B·x + A·y + D), angle and scale.</summary>
    Public Class Occurrence
        ''' <summary>
        ''' Coefficients of a new instance give the identity transform: A is 1 and B, C and D are 0.
        ''' SearchImage only ever sets C and D, so each occurrence it returns is a pure shift.
        ''' </summary>
        Public Class Coefficients
            Public A As Single = 1
            Public B As Single
            Public C As Single
            Public D As Single
        End Class

        Public ModelIndex As Integer
        Public ForwardTransformationCoefficient As New Coefficients
        Public Angle As Single
        ''' <summary>
        ''' Scale starts at 1 and Angle at 0, and SearchImage leaves both as they are.
        ''' </summary>
        Public Scale As Single = 1
    End Class

    Public Class ModelFinderSearchResult
        ''' <summary>
        ''' Holds one entry per model that was found, added in model-index order. A template model
        ''' that matched at no shift has no entry, so ModelIndex can skip numbers.
        ''' </summary>
        Public Occurrence As New List(Of Occurrence)
    End Class

    ''' <summary>
    ''' The models to track (an image model, or a rectangle model that marks where the part is) and
    ''' the search areas, all in percent of the camera field.
    ''' </summary>
    Public Class PartTracker
        ''' <summary>
        ''' The margin is wrapped in a class so that InsetMargin returns the model's own instance
        ''' and callers can change Value in place. Any Value above zero counts as enabled.
        ''' </summary>
        Public Class InsetMarginType
            Public Value As Integer
        End Class

        Public Class SearchAreaSettings
            ''' <summary>
            ''' Bounds is read-only, so a search area is changed by handing a new SearchAreaSettings
            ''' to the SearchArea setter.
            ''' </summary>
            Public ReadOnly Bounds As RectangleF
            Public Sub New(ByVal bounds As RectangleF)
                Me.Bounds = bounds
            End Sub
        End Class

        Friend Class Model
            Public Bounds As RectangleF            ' in pixels of the model image
            Public Template(,) As Byte             ' Nothing for a rectangle model
            ''' <summary>
            ''' Each model gets its own margin instance, and it starts at 0, which means disabled.
            ''' </summary>
            Public Margin As New InsetMarginType
        End Class

        ''' <summary>
        ''' set_model clears this list and adds a single model, so after SetImageModel or
        ''' SetRectangleModel it holds exactly one model.
        ''' </summary>
        Friend ReadOnly Models As New List(Of Model)
        ''' <summary>
        ''' There is one default area, 25% in from the left and top and 50% wide and high, which is
        ''' the centred half of the field. In a 640 x 480 frame that is pixels (160, 120, 320, 240).
        ''' Index 0 is the only area the form reads.
        ''' </summary>
        Private ReadOnly mSearchAreas As New List(Of SearchAreaSettings) From {New SearchAreaSettings(New RectangleF(25, 25, 50, 50))}

        Public Function ModelCount() As Integer
            Return Models.Count
        End Function

        Public Function ModelBounds(ByVal i As Integer) As RectangleF
            Return Models(i).Bounds
        End Function

        Public Function InsetMarginEnabled(ByVal i As Integer) As Boolean
            Return Models(i).Margin.Value > 0
        End Function

        Public Function InsetMargin(ByVal i As Integer) As InsetMarginType
            Return Models(i).Margin
        End Function

        ''' <summary>
        ''' The setter can only replace an existing index. An index at or beyond the count throws,
        ''' so this property cannot add areas.
        ''' </summary>
        Public Property SearchArea(ByVal i As Integer) As SearchAreaSettings
            Get
                Return mSearchAreas(i)
            End Get
            Set(ByVal value As SearchAreaSettings)
                mSearchAreas(i) = value
            End Set
        End Property

        Public Function SearchAreaBounds(ByVal i As Integer) As RectangleF
            Return mSearchAreas(i).Bounds
        End Function
    End Class

    ''' <summary>
    ''' The part-tracking window: turns tracking on and off and holds the models. An image model is
    ''' found in a new image by the shift (within SearchRange pixels) that best matches its grey
    ''' levels; a rectangle model marks the part where the rectangle lies.
    ''' </summary>
    Public Class frmPartTracker
        Inherits Form

        Public Class CornersAndName
            Public Name As String
            Public Corners As New List(Of PointF)
        End Class

        ''' <summary>
        ''' Shifts run from −40 to 40 in steps of 2, which gives 41 values per axis and 1681
        ''' candidate shifts per template model.
        ''' </summary>
        Public Const SearchRange As Integer = 40

        Public Event PartTrackingEnabledChanged(ByVal sender As Object, ByVal enabled As Boolean)
        Public Event SearchAreaChanged(ByVal sender As Object, ByVal bounds As RectangleF)

        Private ReadOnly mTracker As New PartTracker
        ''' <summary>
        ''' This is the size of the last image passed to SetImageModel or SearchImage, and 640 x 480
        ''' before any. SetRectangleModel uses it to turn the percent search area into pixels.
        ''' </summary>
        Private mFrame As Size = New Size(640, 480)
        Private WithEvents chkEnabled As New CheckBox
        Private lstModels As New ListBox
        Private chkRetain As New CheckBox
        Private lstTargets As New ListBox

        Public Sub New()
            Text = "Part Tracking"
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ClientSize = New Size(260, 240)
            chkEnabled.Text = "Part tracking enabled"
            chkEnabled.SetBounds(8, 8, 240, 20)
            lstModels.SetBounds(8, 34, 244, 80)
            chkRetain.Text = "Keep acquired target images"
            chkRetain.SetBounds(8, 120, 240, 20)
            lstTargets.SetBounds(8, 144, 244, 88)
            Controls.AddRange(New Control() {chkEnabled, lstModels, chkRetain, lstTargets})
            ' Tracking starts with a rectangle model in the middle of the search area, which the
            ' camera window's Assign Rectangle Model then replaces.
            SetRectangleModel(New Size(mFrame.Width \ 4, mFrame.Height \ 4))
        End Sub

        Public ReadOnly Property PartTracker() As PartTracker
            Get
                Return mTracker
            End Get
        End Property

        Public Property PartTrackingEnabled() As Boolean
            Get
                Return chkEnabled.Checked
            End Get
            Set(ByVal value As Boolean)
                ' CheckedChanged, and therefore PartTrackingEnabledChanged, fires only when the
                ' value actually changes. Setting the current value again raises nothing.
                chkEnabled.Checked = value
            End Set
        End Property

        Private Sub chkEnabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnabled.CheckedChanged
            RaiseEvent PartTrackingEnabledChanged(Me, chkEnabled.Checked)
            ' Listeners get the search area, in percent, only when tracking is turned on, so they
            ' can show it.
            If chkEnabled.Checked Then RaiseEvent SearchAreaChanged(Me, mTracker.SearchAreaBounds(0))
        End Sub

        Public WriteOnly Property FunctionalityEnabled() As Boolean
            Set(ByVal value As Boolean)
                ' Only the enable box is affected here. ControlsEnabled covers the model list and
                ' the retain box, and the target list is touched by neither.
                chkEnabled.Enabled = value
            End Set
        End Property

        Public WriteOnly Property ControlsEnabled() As Boolean
            Set(ByVal value As Boolean)
                lstModels.Enabled = value
                chkRetain.Enabled = value
            End Set
        End Property

        Public Property SelectedModelIndex() As Integer
            Get
                Return lstModels.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                ' Values at or above the item count are ignored. Setting −1 clears the selection.
                If value < lstModels.Items.Count Then lstModels.SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property RetainAcquiredTargetImages() As Boolean
            Get
                Return chkRetain.Checked
            End Get
        End Property

        Public Sub AddTargetImage(ByVal image As Bitmap, ByVal name As String)
            ' Only a text line is stored. The bitmap is read for its size and is not kept here.
            lstTargets.Items.Add(name & " (" & image.Width & " x " & image.Height & ")")
        End Sub

        ''' <summary>The area of the model image inside the search area becomes the first model.</summary>
        Public Sub SetImageModel(ByVal image As MatrixByte)
            mFrame = image.size
            ' This is search area 0 in pixels of this image. For a 640 x 480 image it is (160,
            ' 120, 320, 240).
            Dim r As Rectangle = PercentageBoundsToAbsolutePixels(image.size, mTracker.SearchAreaBounds(0))
            Dim all(,) As Byte = levels(image)
            ' The template is indexed [x, y], the same as levels returns. The copy needs the
            ' search area to lie within 0..100 percent; otherwise it reads outside all.
            Dim t(r.Width - 1, r.Height - 1) As Byte
            For x As Integer = 0 To r.Width - 1
                For y As Integer = 0 To r.Height - 1
                    t(x, y) = all(r.X + x, r.Y + y)
                Next
            Next
            ' Bounds and template come from the same place, so in SearchImage a shift of (0, 0)
            ' compares the template with the pixels it was cut from.
            set_model(New PartTracker.Model With {.Bounds = r, .Template = t}, "Image model " & r.Width & " x " & r.Height)
        End Sub

        ''' <summary>A rectangle of the given size, centred in the search area, becomes the first model.</summary>
        Public Sub SetRectangleModel(ByVal size As Size)
            Dim area As Rectangle = PercentageBoundsToAbsolutePixels(mFrame, mTracker.SearchAreaBounds(0))
            ' The rectangle is centred in the area with integer halves. With the default 640 x 480
            ' frame the area is (160, 120, 320, 240), so the constructor's 160 x 120 rectangle
            ' lands at (160 + 80, 120 + 60) = (240, 180).
            Dim r As New Rectangle(area.X + (area.Width - size.Width) \ 2, area.Y + (area.Height - size.Height) \ 2, size.Width, size.Height)
            set_model(New PartTracker.Model With {.Bounds = r}, "Rectangle model " & size.Width & " x " & size.Height)
        End Sub

        Private Sub set_model(ByVal model As PartTracker.Model, ByVal name As String)
            ' Clearing both lists together keeps list-box index i naming model i.
            mTracker.Models.Clear()
            mTracker.Models.Add(model)
            lstModels.Items.Clear()
            lstModels.Items.Add(name)
        End Sub

        ''' <summary>
        ''' Each template model is compared with the image at every even shift in ±SearchRange. The
        ''' lowest mean squared difference wins, and its shift becomes C and D. Ties keep the first
        ''' shift scanned, with dy in the outer loop and dx in the inner, each counting up from −40.
        ''' Rectangle models are added with the identity transform, so they are reported exactly
        ''' where they were placed.
        ''' </summary>
        Public Function SearchImage(ByVal image As MatrixByte) As ModelFinderSearchResult
            mFrame = image.size
            Dim result As New ModelFinderSearchResult
            Dim img(,) As Byte = levels(image)
            For i As Integer = 0 To mTracker.Models.Count - 1
                Dim m As PartTracker.Model = mTracker.Models(i)
                Dim o As New Occurrence With {.ModelIndex = i}
                If m.Template IsNot Nothing Then
                    Dim best As Double = Double.MaxValue
                    For dy As Integer = -SearchRange To SearchRange Step 2
                        For dx As Integer = -SearchRange To SearchRange Step 2
                            ' The best value so far is passed as the limit so that difference can
                            ' abandon poor shifts partway through.
                            Dim d As Double = difference(img, m, dx, dy, best)
                            If d < best Then
                                best = d
                                o.ForwardTransformationCoefficient.C = dx
                                o.ForwardTransformationCoefficient.D = dy
                            End If
                        Next
                    Next
                    ' If every shift put the template partly outside the image, best is still
                    ' MaxValue and the model gets no occurrence.
                    If best = Double.MaxValue Then Continue For
                End If
                result.Occurrence.Add(o)
            Next
            Return result
        End Function

        ''' <summary>Mean squared difference of the template shifted by (dx, dy); stops early past limit.</summary>
        Private Shared Function difference(ByVal img(,) As Byte, ByVal m As PartTracker.Model, ByVal dx As Integer, ByVal dy As Integer, ByVal limit As Double) As Double
            ' The whole shifted template must lie inside the image. Right and Bottom are
            ' exclusive, so r.Right + dx may equal the image width. With r = (160, 120, 320, 240)
            ' in a 640 x 480 image, every shift in ±40 fits.
            Dim r As Rectangle = Rectangle.Round(m.Bounds)
            If r.X + dx < 0 Or r.Y + dy < 0 Or r.Right + dx > img.GetLength(0) Or r.Bottom + dy > img.GetLength(1) Then Return Double.MaxValue
            Dim sum As Double = 0
            Dim n As Integer = 0
            ' Only every second row and column is sampled. A 320 x 240 template gives 160 × 120 =
            ' 19,200 samples.
            For y As Integer = 0 To r.Height - 1 Step 2
                For x As Integer = 0 To r.Width - 1 Step 2
                    ' Converting to Double before subtracting keeps the difference signed, from
                    ' −255 to 255, so each square is at most 65,025.
                    Dim d As Double = CDbl(img(r.X + dx + x, r.Y + dy + y)) - m.Template(x, y)
                    sum += d * d
                    n += 1
                Next
                ' After each sampled row, a running mean above four times the limit ends the
                ' candidate. On the first shift the limit is Double.MaxValue, and times 4 that
                ' becomes +Infinity, so that candidate always runs to the end.
                If n > 0 AndAlso sum / n > limit * 4 Then Return Double.MaxValue
            Next
            ' n is 0 only for a template with no width or height, and such a template can never
            ' become best.
            Return If(n = 0, Double.MaxValue, sum / n)
        End Function

        ''' <summary>
        ''' MatrixByte data is row-major, and it is copied into an [x, y] array. With 640 columns,
        ''' pixel x = 3, y = 2 comes from data(2 × 640 + 3) = data(1283).
        ''' </summary>
        Private Shared Function levels(ByVal image As MatrixByte) As Byte(,)
            Dim result(image.cols - 1, image.rows - 1) As Byte
            For y As Integer = 0 To image.rows - 1
                For x As Integer = 0 To image.cols - 1
                    result(x, y) = image.data(y * image.cols + x)
                Next
            Next
            Return result
        End Function

        ''' <summary>Outlines each occurrence on the layer and names it Part1, Part2, ...</summary>
        Public Function DrawSearchResults(ByVal occurrences As List(Of Occurrence), ByVal layer As Layer) As List(Of CornersAndName)
            Dim list As New List(Of CornersAndName)
            layer.Clear()
            For n As Integer = 0 To occurrences.Count - 1
                Dim o As Occurrence = occurrences(n)
                Dim b As RectangleF = mTracker.ModelBounds(o.ModelIndex)
                Dim c As Occurrence.Coefficients = o.ForwardTransformationCoefficient
                Dim item As New CornersAndName With {.Name = "Part" & (n + 1)}
                For Each p As PointF In New PointF() {b.Location, New PointF(b.Right, b.Top), New PointF(b.Right, b.Bottom), New PointF(b.Left, b.Bottom)}
                    item.Corners.Add(New PointF(c.A * p.X - c.B * p.Y + c.C, c.B * p.X + c.A * p.Y + c.D))
                Next
                list.Add(item)
                ' The outline is drawn axis-aligned from the first transformed corner with the
                ' model's original size. Only the returned corners reflect any rotation or scale.
                Dim outline As New RectangleAnnotation(New RectangleF(item.Corners(0), b.Size), Pens.Aqua)
                outline.Labels.Add(New AnnotationLabel(Color.Aqua) With {.Text = item.Name})
                layer.Add(outline)
            Next
            Return list
        End Function

        Public Shared Function AbsolutePixelsToPercentageBounds(ByVal bounds As Rectangle, ByVal frame As Size) As RectangleF
            ' This is the inverse of PercentageBoundsToAbsolutePixels. For example, (160, 120,
            ' 320, 240) in a 640 x 480 frame gives (25, 25, 50, 50).
            Return New RectangleF(100.0F * bounds.X / frame.Width, 100.0F * bounds.Y / frame.Height, 100.0F * bounds.Width / frame.Width, 100.0F * bounds.Height / frame.Height)
        End Function

        Public Shared Function PercentageBoundsToAbsolutePixels(ByVal frame As Size, ByVal bounds As RectangleF) As Rectangle
            ' X, Y, Width and Height are each rounded on their own, so a round trip through
            ' percent can move an edge by a pixel.
            Return Rectangle.Round(New RectangleF(bounds.X * frame.Width / 100, bounds.Y * frame.Height / 100, bounds.Width * frame.Width / 100, bounds.Height * frame.Height / 100))
        End Function
    End Class

End Namespace
