Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Algorithms
Imports VelmeRel.Partitioning
Imports VelmeRel.Utility

Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' Masks areas of a phase image. Mask shapes of the current shape are added over the image;
    ''' while the mask is enabled they are left out of the analysis (MergeAllMask). Burning paints
    ''' them into the phase as masked pixels, after BeforeBurn gives the undo description
    ''' ("Burn: region" or "Burn All: region;region").
    ''' </summary>
    Public Class MaskTool
        Inherits RegionTool

        Public Event BeforeBurn(ByVal Description As String)

        Private Const ClipboardFormat As String = "VelmeRel.Mask"
        Private ReadOnly mPhase As PhaseByte
        Private ReadOnly mMaskColor As Color
        Private ReadOnly mSelectedColor As Color
        Private ReadOnly mEnableItem As ToolStripMenuItem

        Public Sub New(ByVal Viewer As AnnotateViewer, ByVal Phase As PhaseByte, ByVal MaskColor As Color, ByVal SelectedColor As Color)
            Me.New(Viewer, Phase, MaskColor, SelectedColor, New ToolStripMenuItem("Mask"))
        End Sub

        Private Sub New(ByVal Viewer As AnnotateViewer, ByVal Phase As PhaseByte, ByVal MaskColor As Color, ByVal SelectedColor As Color, ByVal Item As ToolStripMenuItem)
            MyBase.New(Viewer, "Mask")
            mPhase = Phase
            mMaskColor = MaskColor
            mSelectedColor = SelectedColor
            mMenuItem = Item
            mMenuItem.Name = "MaskTool"
            mMenuItem.DropDownItems.Clear()
            AddMenuItem("Add Mask", Sub(s, e) AddMask(Shape, DefaultRegion("Mask").Bounds))
            mEnableItem = AddMenuItem("Enable Mask", Sub(s, e) mEnableItem.Checked = Not mEnableItem.Checked)
            mEnableItem.Checked = True
            AddMenuItem("Burn Selected Mask", Sub(s, e) BurnRegions(False))
            AddMenuItem("Burn All Masks", Sub(s, e) BurnRegions(True))
            AddMenuItem("Copy Masks", Sub(s, e) Clipboard.SetData(ClipboardFormat, JoinRegions(Shapes.Select(Function(a) a.Region))))
            AddMenuItem("Delete Selected Mask", Sub(s, e) If CurrentShape() IsNot Nothing Then mLayer.Remove(CurrentShape()))
            AddMenuItem("Clear Masks", Sub(s, e) mLayer.Clear())
        End Sub

        ''' <summary>Adds a mask region of the given shape and bounds.</summary>
        Public Sub AddMask(ByVal Shape As Object, ByVal Bounds As Rectangle)
            Dim a As ShapeAnnotation = AddShape(New RegionOfInterest("Mask " & (mLayer.Count + 1), Bounds, CType(CInt(Shape), RegionOfInterest.ShapeValue)), mMaskColor, mMaskColor)
            a.SelectedColor = mSelectedColor
        End Sub

        Public ReadOnly Property HasMask() As Boolean
            Get
                Return mLayer.Count > 0
            End Get
        End Property

        ''' <summary>Whether the mask shapes are left out of the analysis.</summary>
        Public ReadOnly Property MaskEnabled() As Boolean
            Get
                Return HasMask AndAlso mEnableItem.Checked
            End Get
        End Property

        ''' <summary>A transparent picture of the image size with the mask shapes drawn on it; Nothing without a mask.</summary>
        Public ReadOnly Property MaskMap() As Image
            Get
                If Not HasMask OrElse mViewer.Image Is Nothing Then Return Nothing
                Dim map As New Bitmap(mViewer.Image.Width, mViewer.Image.Height)
                Using g As Graphics = Graphics.FromImage(map)
                    For Each a As ShapeAnnotation In Shapes()
                        ShapeAnnotation.Fill(g, a.Region, mMaskColor)
                    Next
                End Using
                Return map
            End Get
        End Property

        ''' <summary>Puts the mask layer back on the viewer.</summary>
        Public Sub ShowMask()
            If Not mViewer.Annotations.Layers.Contains(mLayer) Then mViewer.Annotations.Layers.Add(mLayer)
            mViewer.Invalidate()
        End Sub

        ''' <summary>A matrix of the phase size: MatrixByte.mask_code inside the mask shapes, 255 elsewhere.</summary>
        Public Function MergeAllMask() As MatrixByte
            Using map As New Bitmap(mPhase.cols, mPhase.rows)
                Using g As Graphics = Graphics.FromImage(map)
                    g.Clear(Color.White)
                    For Each a As ShapeAnnotation In Shapes()
                        ShapeAnnotation.Fill(g, a.Region, Color.FromArgb(MatrixByte.mask_code, MatrixByte.mask_code, MatrixByte.mask_code))
                    Next
                End Using
                Return New MatrixByte(map)
            End Using
        End Function

        ''' <summary>Writes the mask as a picture: black inside the mask shapes, white elsewhere.</summary>
        Public Sub SaveMask(ByVal Filename As String)
            Using bmp As Bitmap = MergeAllMask().make_bitmap, file As New IO.FileStream(Filename, IO.FileMode.Create)
                bmp.Save(file, ImageFiles.ImageFormatOf(Filename))
            End Using
        End Sub

        Private Sub BurnRegions(ByVal All As Boolean)
            Dim list As List(Of ShapeAnnotation) = If(All, Shapes(), New List(Of ShapeAnnotation))
            If Not All AndAlso CurrentShape() IsNot Nothing Then list.Add(CurrentShape())
            If list.Count = 0 OrElse mViewer.Image Is Nothing Then Return
            Dim regions As List(Of RegionOfInterest) = list.Select(Function(a) a.Region).ToList
            RaiseEvent BeforeBurn(If(All, "Burn All: ", "Burn: ") & JoinRegions(regions))
            Dim burnt As New Layer
            For Each a As ShapeAnnotation In list
                mLayer.Remove(a)
                burnt.Add(New ShapeAnnotation(a.Region))
            Next
            Dim picture As Bitmap = Burn(mViewer.Image.GetBitmap, burnt)
            mViewer.Image = AtalaImage.FromBitmap(picture)
            mPhase.load(picture)
        End Sub

        ''' <summary>A copy of the picture with the layer's shapes painted black (masked phase).</summary>
        Public Shared Function Burn(ByVal Picture As Bitmap, ByVal Layer As Layer) As Bitmap
            Dim result As New Bitmap(Picture.Width, Picture.Height, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(result)
                g.DrawImage(Picture, 0, 0, Picture.Width, Picture.Height)
                For Each a As ShapeAnnotation In Layer.OfType(Of ShapeAnnotation)()
                    ShapeAnnotation.Fill(g, a.Region, Color.Black)
                Next
            End Using
            Return result
        End Function

        ''' <summary>The regions a "Burn: ..." or "Burn All: ..." undo description records.</summary>
        Public Shared Function GetMaskRegionsFromUndoDescription(ByVal Description As String) As List(Of RegionOfInterest)
            Return SplitRegions(Description.Substring(Description.IndexOf(":") + 1))
        End Function

        Public Shared ReadOnly Property IsMaskOnClipboard() As Boolean
            Get
                Return ClipboardRegions(ClipboardFormat) IsNot Nothing
            End Get
        End Property

        Public Shared ReadOnly Property MaskSizeOnClipboard() As Size
            Get
                Return Extent(ClipboardRegions(ClipboardFormat))
            End Get
        End Property

        ''' <summary>Adds the mask shapes on the clipboard.</summary>
        Public Sub Paste()
            Dim regions As List(Of RegionOfInterest) = ClipboardRegions(ClipboardFormat)
            If regions Is Nothing Then Return
            For Each r As RegionOfInterest In regions
                AddMask(r.Shape, r.Bounds)
            Next
        End Sub

        ''' <summary>The mask image files the tool reads and writes.</summary>
        Public Shared Function SupportedFileType() As List(Of FileType)
            Return New List(Of FileType) From {New FileType("bmp", "Bitmap"), New FileType("png", "PNG Image")}
        End Function

        ''' <summary>A tool with the same mask shapes on another viewer, for another copy of the phase.</summary>
        Public Function Clone(ByVal Viewer As AnnotateViewer, ByVal Phase As PhaseByte, ByVal Item As ToolStripMenuItem) As MaskTool
            Dim copy As New MaskTool(Viewer, Phase, mMaskColor, mSelectedColor, If(Item, New ToolStripMenuItem("Mask")))
            copy.Shape = Shape
            copy.mEnableItem.Checked = mEnableItem.Checked
            For Each a As ShapeAnnotation In Shapes()
                copy.AddMask(a.Shape, a.Bounds)
            Next
            Return copy
        End Function
    End Class

    Friend Module ImageFiles
        ''' <summary>The picture format a file name's extension names; BMP for any other.</summary>
        Public Function ImageFormatOf(ByVal Filename As String) As Imaging.ImageFormat
            Select Case IO.Path.GetExtension(Filename).ToLower
                Case ".png" : Return Imaging.ImageFormat.Png
                Case ".jpg", ".jpeg" : Return Imaging.ImageFormat.Jpeg
                Case ".tif", ".tiff" : Return Imaging.ImageFormat.Tiff
                Case Else : Return Imaging.ImageFormat.Bmp
            End Select
        End Function
    End Module

End Namespace
