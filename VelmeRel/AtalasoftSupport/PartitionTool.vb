Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Partitioning
Imports VelmeRel.Utility

Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' Divides an image into named regions ("Region 1", ...) of the current shape. "Extract
    ''' Region" raises Extract with the selected region; the regions can be copied, pasted and
    ''' saved as a partition file.
    ''' </summary>
    Public Class PartitionTool
        Inherits RegionTool

        Public Event Extract(ByVal ROI As RegionOfInterest)

        Private Const ClipboardFormat As String = "VelmeRel.PartitionRegion"
        Private ReadOnly mColor As Color

        Public Sub New(ByVal Viewer As AnnotateViewer, ByVal Color As Color)
            MyBase.New(Viewer, "Partition")
            mColor = Color
            mMenuItem = New ToolStripMenuItem("Partition")
            mMenuItem.Name = "PartitionTool"
            ' The new name counts every annotation in the layer, so names can repeat after
            ' deletions. For example, with "Region 1" and "Region 2" present, deleting "Region 1"
            ' and adding a region gives a second "Region 2".
            AddMenuItem("Add Region", Sub(s, e) AddRegion(DefaultRegion("Region " & (mLayer.Count + 1))))
            AddMenuItem("Extract Region", AddressOf Extract_Click)
            AddMenuItem("Copy Regions", Sub(s, e) Clipboard.SetData(ClipboardFormat, JoinRegions(Shapes.Select(Function(a) a.Region))))
            AddMenuItem("Delete Selected Region", Sub(s, e) If CurrentShape() IsNot Nothing Then mLayer.Remove(CurrentShape()))
            AddMenuItem("Clear Regions", Sub(s, e) mLayer.Clear())
        End Sub

        Private Sub AddRegion(ByVal Region As RegionOfInterest)
            ' The fill is the tool colour at alpha 40 of 255, so the region is lightly tinted
            ' while the outline keeps the colour's own alpha.
            AddShape(Region, Color.FromArgb(40, mColor), mColor)
        End Sub

        Private Sub Extract_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim a As ShapeAnnotation = CurrentShape()
            If a Is Nothing OrElse mViewer.Image Is Nothing Then Return
            Dim Region As RegionOfInterest = a.Region
            ' Region is a fresh object built by ShapeAnnotation.Region, so this clipping leaves
            ' the shape on screen unchanged. A selection lying wholly outside the image intersects
            ' to an empty rectangle and raises no event.
            Region.Bounds = Rectangle.Intersect(Region.Bounds, New Rectangle(Point.Empty, mViewer.Image.Size))
            If Region.Bounds.Width > 1 AndAlso Region.Bounds.Height > 1 Then RaiseEvent Extract(Region)
        End Sub

        ''' <summary>
        ''' Counts every annotation in the layer, not only ShapeAnnotation items.
        ''' </summary>
        Public ReadOnly Property Regions() As Integer
            Get
                Return mLayer.Count
            End Get
        End Property

        ''' <summary>
        ''' Regions go into the partition in layer order, which is the order they were added.
        ''' </summary>
        Public Sub SavePartition(ByVal Filename As String)
            Dim p As New Partition
            For Each a As ShapeAnnotation In Shapes()
                p.Add(a.Region)
            Next
            p.Save(Filename)
        End Sub

        Public Sub Paste()
            ' Nothing means the format is absent or reading it threw, so a malformed clipboard
            ' leaves the tool unchanged.
            Dim list As List(Of RegionOfInterest) = ClipboardRegions(ClipboardFormat)
            If list Is Nothing Then Return
            For Each r As RegionOfInterest In list
                ' Pasted regions keep the names and bounds they were copied with. They are not
                ' offset or clipped to the image.
                AddRegion(r)
            Next
        End Sub

        Public Shared ReadOnly Property IsPartitionRegionOnClipboard() As Boolean
            Get
                Return ClipboardRegions(ClipboardFormat) IsNot Nothing
            End Get
        End Property

        Public Shared ReadOnly Property PartitionRegionSizeOnClipboard() As Size
            Get
                ' The result is the largest right and bottom edges. For example, regions
                ' (10,10,20,20) and (0,0,5,50) give 30 x 50.
                Return Extent(ClipboardRegions(ClipboardFormat))
            End Get
        End Property

        Public Shared Function SupportedFileType() As List(Of FileType)
            Return New List(Of FileType) From {New FileType("zenvetra_partition", "Partition")}
        End Function

        Public Function Clone(ByVal Viewer As AnnotateViewer) As PartitionTool
            ' The constructor adds the copy's own layer to the other viewer. Each region is then
            ' re-added with its name, bounds and shape.
            Dim copy As New PartitionTool(Viewer, mColor)
            copy.Shape = Shape
            For Each a As ShapeAnnotation In Shapes()
                copy.AddRegion(a.Region)
            Next
            Return copy
        End Function
    End Class

    ''' <summary>Selects the annotation under the pointer when the viewer's context menu is opened with the right button.</summary>
    Public Class ContextMenuStripManager
        Private WithEvents mViewer As AnnotateViewer

        Public Sub New(ByVal Viewer As AnnotateViewer)
            mViewer = Viewer
        End Sub

        Private Sub mViewer_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mViewer.MouseDown
            If e.Button <> MouseButtons.Right OrElse mViewer.Image Is Nothing Then Return
            Dim p As PointF = mViewer.ClientToImage(e.Location)
            ' Layers are searched from the last added to the first, and within a layer the first
            ' annotation hit wins.
            For i As Integer = mViewer.Annotations.Layers.Count - 1 To 0 Step -1
                For Each a As Annotation In mViewer.Annotations.Layers(i)
                    ' The tolerance is 5 screen pixels turned into image pixels. At zoom 2 it is
                    ' 2.5 image pixels.
                    If a.HitTest(p, CSng(5 / mViewer.Zoom)) Then
                        ' Clearing the other selections and activating the hit leaves it as the
                        ' one active annotation, which CurrentShape then returns for the menu
                        ' commands.
                        For Each other As Annotation In mViewer.Annotations.SelectedAnnotations
                            other.Selected = False
                        Next
                        mViewer.Annotations.ActiveAnnotation = a
                        Return
                    End If
                Next
            Next
        End Sub
    End Class

End Namespace
