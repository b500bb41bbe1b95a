Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.Algorithms
Imports VelmeRel.dotAnnotateExtensions
Imports VelmeRel.Utility

Namespace VelmeRel.StudioControls

    ''' <summary>
    ''' An image viewer that outlines named regions of interest (ROIData) on the image and reports
    ''' the one clicked (SelectedROIChanged).
    ''' </summary>
    Public Class ROIViewer
        Inherits AnnotateViewer

        Public Enum DataSourceModeValue
            WhatYouSeeIsWhatYouGet
        End Enum

        ''' <summary>A named region of the image.</summary>
        Public Class ROI
            ''' <summary>
            ''' Location and size are in image pixels, because OnMouseClick converts the click to
            ''' image coordinates before testing it.
            ''' </summary>
            Public ReadOnly Name As String
            Public ReadOnly Location As Point
            Public ReadOnly Size As Size
            Public Sub New(ByVal name As String, ByVal location As Point, ByVal size As Size)
                Me.Name = name
                Me.Location = location
                Me.Size = size
            End Sub
        End Class

        Public Event SelectedROIChanged(ByVal sender As Object, ByVal ROIname As String)

        Private ReadOnly mMode As DataSourceModeValue
        ''' <summary>
        ''' The sorted dictionary sets the order for drawing and for hit-testing. Where regions
        ''' overlap, the one whose key sorts first gets the click.
        ''' </summary>
        Private mROIData As SortedDictionary(Of String, ROI)
        Private mNamesVisible As Boolean = True
        Private ReadOnly mLayer As New Layer("ROIs")

        Public Property ContextMenuFilter() As Integer
        Public Property PhaseVisible() As Boolean

        Public Sub New(ByVal mode As DataSourceModeValue)
            mMode = mode
            ' The layer must be in Annotations.Layers for the outlines that redraw adds to be
            ' shown.
            Annotations.Layers.Add(mLayer)
            mLayer.Lock()
            Annotations.InteractMode = AnnotateInteractMode.None
        End Sub

        Public Property ROIData() As SortedDictionary(Of String, ROI)
            Get
                Return mROIData
            End Get
            Set(ByVal value As SortedDictionary(Of String, ROI))
                ' Only this setter and ROInamesVisible redraw. Changing the dictionary's contents
                ' in place shows nothing until one of them is set again.
                mROIData = value
                redraw()
            End Set
        End Property

        Public Property ROInamesVisible() As Boolean
            Get
                Return mNamesVisible
            End Get
            Set(ByVal value As Boolean)
                mNamesVisible = value
                redraw()
            End Set
        End Property

        Private Sub redraw()
            ' Every outline is rebuilt from scratch. With no data the layer is left empty.
            mLayer.Clear()
            If mROIData IsNot Nothing Then
                For Each r As ROI In mROIData.Values
                    Dim a As New RectangleAnnotation(New RectangleF(r.Location, r.Size), Pens.Lime)
                    If mNamesVisible Then a.Labels.Add(New AnnotationLabel(Color.Lime) With {.Text = r.Name})
                    mLayer.Add(a)
                Next
            End If
            Invalidate()
        End Sub

        ''' <summary>
        ''' The base handler runs first. A click outside every region raises nothing, and
        ''' RectangleF.Contains excludes the right and bottom edges.
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If mROIData Is Nothing Then Return
            Dim p As PointF = ClientToImage(e.Location)
            For Each r As ROI In mROIData.Values
                If New RectangleF(r.Location, r.Size).Contains(p) Then
                    RaiseEvent SelectedROIChanged(Me, r.Name)
                    Return
                End If
            Next
        End Sub
    End Class

    ''' <summary>The results of one acquisition of several tracked parts: the image with each part outlined, and its surface range.</summary>
    Public Class frmMultiROIDIsplay
        Inherits Form

        Private ReadOnly mViewer As New ROIViewer(ROIViewer.DataSourceModeValue.WhatYouSeeIsWhatYouGet)
        ''' <summary>
        ''' The results are kept so that fill_list can rebuild the list whenever ZUnits changes.
        ''' </summary>
        Private ReadOnly mResults As SortedDictionary(Of String, zenvetra_disp)
        Private ReadOnly mList As New ListBox
        Private mZUnits As Misc.ApplicationZunits = Misc.ApplicationZunits.mils

        Public Sub New(ByVal results As SortedDictionary(Of String, zenvetra_disp), ByVal image As Bitmap, ByVal showNames As Boolean, ByVal selected As String)
            mResults = results
            ClientSize = New Size(800, 500)
            mList.Dock = DockStyle.Right
            mList.Width = 220
            mViewer.Dock = DockStyle.Fill
            Controls.Add(mViewer)
            Controls.Add(mList)
            mViewer.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(image)
            ' The names flag is set before ROIData, so the outlines are drawn with the right
            ' labels. The earlier redraw runs with no data and only clears the layer.
            mViewer.ROInamesVisible = showNames
            Dim rois As New SortedDictionary(Of String, ROIViewer.ROI)
            For Each kvp As KeyValuePair(Of String, zenvetra_disp) In results
                ' Entries without disp get neither an outline nor a list line. Outlines share the
                ' result keys, so clicked names match the list.
                If kvp.Value.disp IsNot Nothing Then rois.Add(kvp.Key, New ROIViewer.ROI(kvp.Key, kvp.Value.disp.offset, kvp.Value.disp.size))
            Next
            mViewer.ROIData = rois
            fill_list()
            mList.SelectedItem = selected
        End Sub

        Public ReadOnly Property ROIViewer() As ROIViewer
            Get
                Return mViewer
            End Get
        End Property

        Public Property ZUnits() As Misc.ApplicationZunits
            Get
                Return mZUnits
            End Get
            Set(ByVal value As Misc.ApplicationZunits)
                ' Changing the unit rebuilds every line of the list in the new unit.
                mZUnits = value
                fill_list()
            End Set
        End Property

        ''' <summary>One line per part: its name and max − min in the chosen unit.</summary>
        Private Sub fill_list()
            mList.Items.Clear()
            ' The unit is built from the enum member's name, for example "mils" by default.
            Dim unit As New units.length(mZUnits.ToString)
            For Each kvp As KeyValuePair(Of String, zenvetra_disp) In mResults
                If kvp.Value.disp Is Nothing Then Continue For
                Dim d As New Displacement(kvp.Value.disp)
                d.unit = unit
                ' The range is shown with two decimals, so max 3.456 and min 1.2 give "2.26"
                ' followed by the unit's abbreviation.
                mList.Items.Add(kvp.Key & ": " & (d.max - d.min).ToString("F2") & " " & unit.abbr)
            Next
        End Sub
    End Class

End Namespace
