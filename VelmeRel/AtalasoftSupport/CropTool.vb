Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Partitioning

Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' Crops the image to a selected area: "Select Area" puts a selection of the current shape on
    ''' the image (move and size it with the mouse or keys), "Crop To Selection" raises PerformCrop
    ''' with the undo description "Crop: " and the region. After an elliptical crop the area
    ''' outside the ellipse is painted with the mask value and ShapeInscribed is raised.
    ''' </summary>
    Public Class CropTool
        Inherits RegionTool

        Public Event PerformCrop(ByVal Description As String, ByVal Region As Rectangle)
        Public Event ShapeInscribed()

        Private ReadOnly mCropItem As ToolStripMenuItem

        Public Sub New(ByVal Viewer As AnnotateViewer)
            MyBase.New(Viewer, "Crop")
            mMenuItem = New ToolStripMenuItem("Crop")
            mMenuItem.Name = "CropTool"
            AddMenuItem("Select Area", AddressOf SelectArea_Click)
            mCropItem = AddMenuItem("Crop To Selection", AddressOf Crop_Click)
        End Sub

        Private Sub SelectArea_Click(ByVal sender As Object, ByVal e As EventArgs)
            InitializeSelection(DefaultRegion("Area").Bounds)
        End Sub

        ''' <summary>Puts the crop selection, of the current shape, on the given area.</summary>
        Public Sub InitializeSelection(ByVal Area As Rectangle)
            mLayer.Clear()
            AddShape(New RegionOfInterest("Area", Area, CType(CInt(Shape), RegionOfInterest.ShapeValue)), Color.Transparent, Color.Cyan)
        End Sub

        Private Sub Crop_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim selection As ShapeAnnotation = CurrentShape()
            If selection Is Nothing OrElse mViewer.Image Is Nothing Then
                MessageBox.Show("Select the area to crop first.", "Crop", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim Region As RegionOfInterest = selection.Region
            Dim area As Rectangle = Rectangle.Intersect(Region.Bounds, New Rectangle(Point.Empty, mViewer.Image.Size))
            If area.Width < 2 OrElse area.Height < 2 Then Return
            Region.Bounds = area
            mLayer.Clear()
            RaiseEvent PerformCrop("Crop: " & Region.ToString, area)
            If Region.Shape <> RegionOfInterest.ShapeValue.Rectangular Then
                mViewer.Image = AtalaImage.FromBitmap(InscribeShape(mViewer.Image.GetBitmap, Region.Shape, Color.Black))
                RaiseEvent ShapeInscribed()
            End If
        End Sub

        ''' <summary>The crop region that a "Crop: ..." undo description records.</summary>
        Public Shared Function GetCropAreaFromUndoDescription(ByVal Description As String) As RegionOfInterest
            Return RegionOfInterest.Parse(Description.Substring(Description.IndexOf(":") + 1))
        End Function

        ''' <summary>A copy of the picture with everything outside the shape inscribed in it painted Color.</summary>
        Public Shared Function InscribeShape(ByVal Picture As Bitmap, ByVal Shape As RegionOfInterest.ShapeValue, ByVal Color As Color) As Bitmap
            Dim result As New Bitmap(Picture.Width, Picture.Height, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(result)
                g.DrawImage(Picture, 0, 0, Picture.Width, Picture.Height)
                If Shape = RegionOfInterest.ShapeValue.Elliptical Then
                    Using outside As New Drawing2D.GraphicsPath, b As New SolidBrush(Color)
                        outside.AddRectangle(New Rectangle(0, 0, Picture.Width, Picture.Height))
                        outside.AddEllipse(New Rectangle(0, 0, Picture.Width, Picture.Height))
                        outside.FillMode = Drawing2D.FillMode.Alternate
                        g.FillPath(b, outside)
                    End Using
                End If
            End Using
            Return result
        End Function
    End Class

End Namespace
