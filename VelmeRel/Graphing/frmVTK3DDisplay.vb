Imports System.Drawing.Imaging
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility

Namespace VelmeRel.Graphing

    ''' <summary>
    ''' A window showing displacement surfaces: the 3-D scene is built in the vtk wrappers (VTK.MainWindow), whose
    ''' native layer is a stand-in that draws nothing; the window shows and saves the header, a top view of the
    ''' surface in the colours of its legend, lateral axes, legend and footer. Its context menu saves the image, the
    ''' data and the configuration, switches wire frame and changes the height unit.
    ''' </summary>
    Public Class frmVTK3DDisplay
        Inherits Form
        Implements Ifrm3DDisplay

        ''' <summary>
        ''' Raised only when the saved file's extension names a SurfaceDataFileFormatValue member.
        ''' </summary>
        Public Event DataSaved(ByVal sender As Ifrm3DDisplay, ByVal DataFileFormat As Graphing.Utility.SurfaceDataFileFormatValue)
        Public Event ImageSaved(ByVal sender As Ifrm3DDisplay, ByVal ImageFileFormat As Graphing.Utility.ImageFileFormatValue)
        ''' <summary>
        ''' Data is a new Displacement built from the first surface with its unit set to
        ''' CurrentUnits.
        ''' </summary>
        Public Event ZUnitsChanged(ByVal sender As Ifrm3DDisplay, ByVal PreviousUnits As units.length, ByVal CurrentUnits As units.length, ByVal Data As Displacement)

        ''' <summary>
        ''' AutoSize makes the picture box take the size of mImage; the form's AutoScroll scrolls it
        ''' when it is larger than the client area.
        ''' </summary>
        Private ReadOnly picGraph As New PictureBox
        Private ReadOnly mStatusStrip As New StatusStrip
        ''' <summary>
        ''' lblSize and lblRange are set by Populate from the first surface and only while there is
        ''' data, so with no data they keep their last text.
        ''' </summary>
        Private ReadOnly lblSize As New ToolStripStatusLabel
        Private ReadOnly lblRange As New ToolStripStatusLabel
        Private ReadOnly mnuWireFrame As New ToolStripMenuItem("Show As Wire Frame")
        Private ReadOnly mnuSaveImage As New ToolStripMenuItem("Save Image...")
        Private ReadOnly mnuSaveData As New ToolStripMenuItem("Save Data...")
        Private ReadOnly mnuZUnits As New ToolStripMenuItem("Z Units")
        Private ReadOnly mnuSaveConfiguration As New ToolStripMenuItem("Save Configuration...")

        ''' <summary>
        ''' Only the first surface is drawn, shown in the scene and saved; the rest count only for
        ''' the Z range and appearances.
        ''' </summary>
        Private mData As List(Of zenvetra_disp)
        ''' <summary>
        ''' Index-matched to mData; it grows when Data gains surfaces but never shrinks, so styles
        ''' survive replacing Data with a shorter list.
        ''' </summary>
        Private ReadOnly mDataAppearance As New List(Of SurfaceAppearance)
        ''' <summary>
        ''' The style given to appearance entries added later, and the one LoadConfiguration applies
        ''' to all.
        ''' </summary>
        Private mStyle As SurfaceAppearance.StyleValue = SurfaceAppearance.StyleValue.Contour
        Private mView As New Util.View
        Private mGraphSize As New Size(640, 480)
        Private mzUnit As units.length = units.length.mil
        ''' <summary>
        ''' 31 is 1 + 2 + 4 + 8 + 16, every ContextMenuItemsValue flag, so all entries show by
        ''' default.
        ''' </summary>
        Private mContextMenuFilter As Integer = 31
        ''' <summary>
        ''' Owned by the form: Populate disposes the previous bitmap before drawing a new one.
        ''' </summary>
        Private mImage As Bitmap
        ''' <summary>
        ''' Rebuilt by each Populate alongside the bitmap; the picture box shows only the bitmap.
        ''' </summary>
        Private ReadOnly mScene As New VTK.MainWindow

        ''' <summary>Border is the width in pixels of the frame drawn round the graph.</summary>
        Public Sub New(ByVal BorderStyle As FormBorderStyle, ByVal StartPosition As FormStartPosition, ByVal Border As Integer)
            FormBorderStyle = BorderStyle
            Me.StartPosition = StartPosition
            ' Pen width in pixels of the frame round the plot; 0 draws none.
            GraphBorder = Border
            BackColor = Color.White
            AutoScroll = True

            picGraph.SizeMode = PictureBoxSizeMode.AutoSize
            mStatusStrip.Items.AddRange(New ToolStripItem() {lblSize, lblRange})
            Controls.Add(picGraph)
            Controls.Add(mStatusStrip)

            ' Each item's Tag holds its unit, read by ZUnit_Click and by Menu_Opening to tick the
            ' current one.
            For Each unit As units.length In New units.length() {units.length.mil, units.length.micron, units.length.inch, units.length.millimeter}
                Dim item As New ToolStripMenuItem(unit.plural_name, Nothing, AddressOf ZUnit_Click)
                item.Tag = unit
                mnuZUnits.DropDownItems.Add(item)
            Next
            ' With CheckOnClick, Checked is toggled before Click is raised, so WireFrame_Click
            ' reads the new state.
            mnuWireFrame.CheckOnClick = True
            AddHandler mnuWireFrame.Click, AddressOf WireFrame_Click
            AddHandler mnuSaveImage.Click, AddressOf SaveImage_Click
            AddHandler mnuSaveData.Click, AddressOf SaveData_Click
            AddHandler mnuSaveConfiguration.Click, AddressOf SaveConfiguration_Click
            ContextMenuStrip = New ContextMenuStrip
            ' The same strip serves the form and the picture box, so a right click on either opens
            ' it.
            ContextMenuStrip.Items.AddRange(New ToolStripItem() {mnuSaveImage, mnuSaveData, mnuSaveConfiguration, New ToolStripSeparator, mnuWireFrame, mnuZUnits})
            ' Visibility and ticks are worked out each time the menu opens, from the filter and
            ' current state.
            AddHandler ContextMenuStrip.Opening, AddressOf Menu_Opening
            picGraph.ContextMenuStrip = ContextMenuStrip

            ' Goes through the GraphSize setter so the client area fits the default graph; nothing
            ' is drawn until Populate.
            GraphSize = mGraphSize
        End Sub

#Region " Data and appearance "
        Public Property Data() As List(Of zenvetra_disp) Implements Ifrm3DDisplay.Data
            Get
                Return mData
            End Get
            Set(ByVal value As List(Of zenvetra_disp))
                mData = value
                ' New surfaces get an appearance with the current mStyle; setting Data does not
                ' redraw.
                While mDataAppearance.Count < If(value Is Nothing, 0, value.Count)
                    mDataAppearance.Add(New SurfaceAppearance(mStyle))
                End While
            End Set
        End Property

        ''' <summary>One entry per surface of Data.</summary>
        Public ReadOnly Property DataAppearance() As List(Of SurfaceAppearance)
            Get
                Return mDataAppearance
            End Get
        End Property

        ''' <summary>The camera of the 3-D view; setting it takes a copy.</summary>
        Public Property View() As Util.View
            Get
                Return mView
            End Get
            Set(ByVal value As Util.View)
                ' A copy is stored, so later changes to the caller's object are not seen; the
                ' getter returns the live object, whose changes show at the next Populate.
                mView = If(value Is Nothing, New Util.View, New Util.View(value))
            End Set
        End Property

        ''' <summary>The size of the graph image; the window's client area fits it.</summary>
        Public Property GraphSize() As Size
            Get
                Return mGraphSize
            End Get
            Set(ByVal value As Size)
                ' The status strip's height is added below the graph; the setter does not redraw.
                mGraphSize = value
                ClientSize = New Size(value.Width, value.Height + mStatusStrip.Height)
            End Set
        End Property

        ''' <summary>With ReduceData, at most 200 points are drawn along each side.</summary>
        Public Property ReduceData() As Boolean
        Public Property GraphBorder() As Integer

        ''' <summary>The unit the heights are shown in.</summary>
        Public Property zUnit() As units.length
            Get
                Return mzUnit
            End Get
            Set(ByVal value As units.length)
                ' Does not redraw or raise ZUnitsChanged; ZUnit_Click does both.
                mzUnit = value
            End Set
        End Property

        Public Property zDecimalPlaces() As Integer = 2
        Public Property xyDecimalPlaces() As Integer = 2
        Public Property ShowLateralAxesInPixels() As Boolean Implements Ifrm3DDisplay.ShowLateralAxesInPixels
        Public Property UseDefaultZMaximum() As Boolean = True
        Public Property UseDefaultZMinimum() As Boolean = True
        ''' <summary>
        ''' A limit with unit none is read as already in zUnit, see InZUnit.
        ''' </summary>
        Public Property CustomZMaximum() As Single_w_unit = New Single_w_unit(0, units.length.none)
        Public Property CustomZMinimum() As Single_w_unit = New Single_w_unit(0, units.length.none)
        Public Property ShowLegend() As Boolean = True
        Public Property Legend() As New ColorLegend
#End Region

#Region " Captions and files "
        Public Property WindowCaption() As String Implements Ifrm3DDisplay.WindowCaption
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property HeaderText() As String
        Public Property FooterText() As String

        ''' <summary>
        ''' Unlike HeaderText, setting the header through the interface redraws at once.
        ''' </summary>
        Private Property Ifrm3DDisplay_Header() As String Implements Ifrm3DDisplay.Header
            Get
                Return HeaderText
            End Get
            Set(ByVal value As String)
                HeaderText = value
                Populate()
            End Set
        End Property

        Private Property Ifrm3DDisplay_Footer() As String Implements Ifrm3DDisplay.Footer
            Get
                Return FooterText
            End Get
            Set(ByVal value As String)
                FooterText = value
                Populate()
            End Set
        End Property

        ''' <summary>Names the graph in the save dialog's title.</summary>
        Public Property ImageDescription() As String
        ''' <summary>Appended to the caption to make the proposed file name.</summary>
        Public Property ImageFilenameSuffix() As String
        ''' <summary>
        ''' Chooses the filter first offered by the save dialog and is updated after each save whose
        ''' extension names a member.
        ''' </summary>
        Public Property ImageFileFormat() As Graphing.Utility.ImageFileFormatValue Implements Ifrm3DDisplay.ImageFileFormat
        Public Property DataFileFormat() As Graphing.Utility.SurfaceDataFileFormatValue Implements Ifrm3DDisplay.DataFileFormat

        Public ReadOnly Property StatusStrip() As StatusStrip
            Get
                Return mStatusStrip
            End Get
        End Property

        ''' <summary>The sum of the ContextMenuItemsValue flags of the menu entries shown.</summary>
        Public Property ContextMenuFilter() As Integer
            Get
                Return mContextMenuFilter
            End Get
            Set(ByVal value As Integer)
                ' Read only in Menu_Opening, so a change shows the next time the menu opens.
                mContextMenuFilter = value
            End Set
        End Property

        Private Property Ifrm3DDisplay_BackColor() As Color Implements Ifrm3DDisplay.BackColor
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
            End Set
        End Property

        Private Property Ifrm3DDisplay_ContextMenuStrip() As ContextMenuStrip Implements Ifrm3DDisplay.ContextMenuStrip
            Get
                Return ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                ' The picture box keeps the strip set in the constructor, and the new strip gets
                ' none of this form's entries or handlers.
                ContextMenuStrip = value
            End Set
        End Property

        Private ReadOnly Property Ifrm3DDisplay_Handle() As IntPtr Implements Ifrm3DDisplay.Handle
            Get
                Return Handle
            End Get
        End Property

        Private Property Ifrm3DDisplay_Icon() As Icon Implements Ifrm3DDisplay.Icon
            Get
                Return Icon
            End Get
            Set(ByVal value As Icon)
                Icon = value
            End Set
        End Property
#End Region

#Region " Drawing "
        ''' <summary>The lowest and highest height shown, in zUnit: the custom limits where set, else the data's.</summary>
        Public Sub ZRange(ByRef low As Single, ByRef high As Single)
            ' Starting from the infinities lets the first surface set both limits.
            low = Single.PositiveInfinity
            high = Single.NegativeInfinity
            If mData IsNot Nothing Then
                For Each d As zenvetra_disp In mData
                    ' f is one data unit expressed in zUnit, so each surface's min and max are
                    ' scaled into the common unit.
                    Dim f As Single = CSng(d.disp.unit.convert(1, mzUnit))
                    low = Math.Min(low, d.disp.min * f)
                    high = Math.Max(high, d.disp.max * f)
                Next
            End If
            ' Custom limits replace the data limits only when their UseDefault flag is off.
            If Not UseDefaultZMinimum AndAlso CustomZMinimum IsNot Nothing Then low = InZUnit(CustomZMinimum)
            If Not UseDefaultZMaximum AndAlso CustomZMaximum IsNot Nothing Then high = InZUnit(CustomZMaximum)
            ' With no data and no custom limits both end at 0; ColorOf then places every value at
            ' the middle of the legend.
            If Single.IsInfinity(low) OrElse Single.IsNaN(low) Then low = 0
            If Single.IsInfinity(high) OrElse Single.IsNaN(high) Then high = 0
        End Sub

        ''' <summary>A limit in zUnit; a limit without a unit is taken as given in zUnit.</summary>
        Private Function InZUnit(ByVal limit As Single_w_unit) As Single
            Return If(limit.unit.is_none, limit.val, limit.val_as(mzUnit))
        End Function

        ''' <summary>Draws the graph anew from the current data and settings.</summary>
        Public Sub Populate()
            Dim low, high As Single
            ZRange(low, high)
            ' The old bitmap is disposed before the new one is made and put in the picture box.
            If mImage IsNot Nothing Then mImage.Dispose()
            ' Bitmap needs a width and height of at least 1, hence the floor.
            mImage = RenderGraph(Math.Max(mGraphSize.Width, 1), Math.Max(mGraphSize.Height, 1), low, high)
            picGraph.Image = mImage
            If mData IsNot Nothing AndAlso mData.Count > 0 Then
                Dim style As SurfaceAppearance.StyleValue = mDataAppearance(0).Style
                ' For 1000 x 800 pixels with ReduceData the scene takes every 5th point (1000 \
                ' 200); WireFrame and Mesh are both drawn as wire frame.
                mScene.Display(mData(0).disp, style = SurfaceAppearance.StyleValue.WireFrame OrElse style = SurfaceAppearance.StyleValue.Mesh, mView, If(ReduceData, Math.Max(1, Math.Max(mData(0).disp.cols, mData(0).disp.rows) \ 200), 1))
                lblSize.Text = mData(0).disp.cols & " x " & mData(0).disp.rows
                lblRange.Text = low.ToString("F" & zDecimalPlaces) & " to " & high.ToString("F" & zDecimalPlaces) & " " & mzUnit.plural_name
            End If
        End Sub

        Private Function RenderGraph(ByVal width As Integer, ByVal height As Integer, ByVal low As Single, ByVal high As Single) As Bitmap
            Dim image As New Bitmap(width, height)
            ' All three fonts are disposed when drawing ends; the returned bitmap is not.
            Using g As Graphics = Graphics.FromImage(image), font As New Font(FontFamily.GenericSansSerif, 9), axisFont As New Font(FontFamily.GenericSansSerif, 8), headerFont As New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold)
                g.Clear(BackColor)
                ' Header at the top, footer at the bottom, legend 80 px wide plus an 8 px gap at
                ' the right; the plot takes the rest, leaving 44 px at the left and 20 px below
                ' for the axis labels.
                Dim top As Integer = 4
                If Not String.IsNullOrEmpty(HeaderText) Then
                    Dim s As SizeF = g.MeasureString(HeaderText, headerFont, width)
                    g.DrawString(HeaderText, headerFont, Brushes.Black, New RectangleF(0, top, width, s.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                    top += CInt(s.Height) + 4
                End If
                Dim bottom As Integer = height - 4
                If Not String.IsNullOrEmpty(FooterText) Then
                    Dim s As SizeF = g.MeasureString(FooterText, font, width)
                    bottom -= CInt(s.Height)
                    g.DrawString(FooterText, font, Brushes.Black, New RectangleF(0, bottom, width, s.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                    bottom -= 4
                End If
                Dim right As Integer = width - 4
                If ShowLegend Then
                    DrawLegend(g, New Rectangle(right - 80, top, 80, Math.Max(bottom - top, 1)), low, high, zDecimalPlaces, Legend, mzUnit.plural_name)
                    right -= 88
                End If
                ' Without data the image holds only header, footer and legend.
                If mData Is Nothing OrElse mData.Count = 0 Then Return image
                ' For 640 x 480 with no header or footer and the legend on: top 4, bottom 476,
                ' right 548, so the plot spans 44 to 548 across and 4 to 456 down.
                Dim plot As Rectangle = Rectangle.FromLTRB(44, top, right, bottom - 20)
                If plot.Width < 2 OrElse plot.Height < 2 Then Return image
                ' plot is passed ByRef; DrawSurface shrinks it to the surface's aspect, so the
                ' axes and border that follow fit the drawn area.
                DrawSurface(g, plot, mData(0).disp, mDataAppearance(0).Style, low, high)
                DrawAxes(g, plot, mData(0).disp, axisFont)
                If GraphBorder > 0 Then
                    Using pen As New Pen(Color.Black, GraphBorder)
                        g.DrawRectangle(pen, plot)
                    End Using
                End If
            End Using
            Return image
        End Function

        ''' <summary>A top view of the surface, fitted into plot with its aspect kept: filled cells, or grid lines for wire frame and mesh.</summary>
        Private Sub DrawSurface(ByVal g As Graphics, ByRef plot As Rectangle, ByVal disp As Displacement, ByVal style As SurfaceAppearance.StyleValue, ByVal low As Single, ByVal high As Single)
            ' For a 504 x 452 plot and 1000 x 800 pixels, scale is min(0.504, 0.565) = 0.504, and
            ' the plot becomes 504 x 403.
            Dim scale As Single = Math.Min(plot.Width / CSng(disp.cols), plot.Height / CSng(disp.rows))
            plot = New Rectangle(plot.X, plot.Y, Math.Max(CInt(disp.cols * scale), 1), Math.Max(CInt(disp.rows * scale), 1))
            Dim stepSize As Integer = 1
            If ReduceData Then stepSize = Math.Max(1, Math.Max(disp.cols, disp.rows) \ 200)
            ' Wire frame and mesh draw no more than about 40 lines per side: 1000 pixels give
            ' every 25th.
            If style = SurfaceAppearance.StyleValue.WireFrame OrElse style = SurfaceAppearance.StyleValue.Mesh Then stepSize = Math.Max(stepSize, Math.Max(disp.cols, disp.rows) \ 40)
            Dim f As Single = CSng(disp.unit.convert(1, mzUnit))
            Dim cell As Single = scale * stepSize
            For row As Integer = 0 To disp.rows - 1 Step stepSize
                For col As Integer = 0 To disp.cols - 1 Step stepSize
                    ' Pixels are stored row by row; NaN pixels are left in the background colour.
                    Dim v As Single = disp.data(row * disp.cols + col)
                    If Single.IsNaN(v) Then Continue For
                    Dim c As Color = Legend.ColorOf(v * f, low, high)
                    Dim x As Single = plot.X + col * scale
                    Dim y As Single = plot.Y + row * scale
                    If style = SurfaceAppearance.StyleValue.WireFrame OrElse style = SurfaceAppearance.StyleValue.Mesh Then
                        Using pen As New Pen(c)
                            ' Lines are cut at the plot's edges, so the last row and column do not
                            ' overrun it.
                            g.DrawLine(pen, x, y, Math.Min(x + cell, plot.Right), y)
                            g.DrawLine(pen, x, y, x, Math.Min(y + cell, plot.Bottom))
                        End Using
                    Else
                        Using brush As New SolidBrush(c)
                            ' The extra half pixel overlaps neighbouring cells so rounding leaves
                            ' no gaps.
                            g.FillRectangle(brush, x, y, cell + 0.5F, cell + 0.5F)
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>The lateral extent of the data under and beside the plot, in pixels or in its lateral unit.</summary>
        Private Sub DrawAxes(ByVal g As Graphics, ByVal plot As Rectangle, ByVal disp As Displacement, ByVal font As Font)
            Dim width As String, height As String
            ' Pixels are shown when asked for, or when the data has no lateral resolution or it
            ' has no unit.
            If ShowLateralAxesInPixels OrElse disp.lres Is Nothing OrElse disp.lres.unit.is_none Then
                width = disp.cols & " px"
                height = disp.rows & " px"
            Else
                ' Extent is pixel count times size per pixel: 1000 columns at 0.5 per pixel read
                ' 500.
                width = (disp.cols * disp.lres.val.Width).ToString("F" & xyDecimalPlaces) & " " & disp.lres.unit.abbr
                height = (disp.rows * disp.lres.val.Height).ToString("F" & xyDecimalPlaces) & " " & disp.lres.unit.abbr
            End If
            g.DrawString("0", font, Brushes.Black, plot.Left, plot.Bottom + 2)
            Dim s As SizeF = g.MeasureString(width, font)
            g.DrawString(width, font, Brushes.Black, plot.Right - s.Width, plot.Bottom + 2)
            s = g.MeasureString(height, font)
            ' Kept at x 0 or more so a wide label stays inside the image.
            g.DrawString(height, font, Brushes.Black, Math.Max(0, plot.Left - s.Width - 2), plot.Bottom - s.Height)
        End Sub

        ''' <summary>A vertical colour bar in area with a label at each legend colour, from low at the bottom to high at the top.</summary>
        Private Shared Sub DrawLegend(ByVal g As Graphics, ByVal area As Rectangle, ByVal low As Single, ByVal high As Single, ByVal decimals As Integer, ByVal legend As ColorLegend, ByVal unitName As String)
            Dim font As Font = legend.Font
            Dim unitHeight As Integer = CInt(g.MeasureString(unitName, font).Height)
            ' The bar sits below the unit name, a quarter of the area wide but at least 8 px.
            Dim bar As New Rectangle(area.X + 2, area.Y + unitHeight + 6, Math.Max(area.Width \ 4, 8), Math.Max(area.Height - unitHeight - 14, 2))
            g.DrawString(unitName, font, Brushes.Black, area.X, area.Y)
            For y As Integer = 0 To bar.Height - 1
                ' Each row takes the legend colour of 1 down to 0, so the top shows the highest
                ' colour; a 101-row bar gives 1 at row 0 and 0 at row 100.
                Using pen As New Pen(legend.ColorOf(CSng(1 - y / Math.Max(bar.Height - 1, 1)), 0, 1))
                    g.DrawLine(pen, bar.Left, bar.Top + y, bar.Right, bar.Top + y)
                End Using
            Next
            g.DrawRectangle(Pens.Black, bar)
            Dim n As Integer = legend.Colors.Count
            For i As Integer = 0 To n - 1
                ' Labels fall at the legend colours, evenly spaced: five colours from 0 to 10 give
                ' 0, 2.5, 5, 7.5 and 10.
                Dim value As Single = low + (high - low) * i / Math.Max(n - 1, 1)
                Dim y As Single = bar.Bottom - bar.Height * i / CSng(Math.Max(n - 1, 1))
                Dim label As String = value.ToString("F" & decimals)
                g.DrawString(label, font, Brushes.Black, bar.Right + 3, y - g.MeasureString(label, font).Height / 2)
            Next
        End Sub

        ''' <summary>
        ''' Writes a legend image of the given size: the colour bar from zMin to zMax with labels of decimals places and
        ''' the unit name, on BackColor. The image format follows the file's extension.
        ''' </summary>
        Public Shared Sub SaveLegend(ByVal file As String, ByVal size As Size, ByVal BackColor As Color, ByVal zMin As Single_w_unit, ByVal zMax As Single_w_unit, ByVal decimals As Integer, ByVal legend As ColorLegend, ByVal unitName As String)
            Using image As New Bitmap(size.Width, size.Height), g As Graphics = Graphics.FromImage(image)
                g.Clear(BackColor)
                ' The limits' values are used as given, without unit conversion.
                DrawLegend(g, New Rectangle(0, 0, size.Width, size.Height), zMin.val, zMax.val, decimals, legend, unitName)
                image.Save(file, Graphing.Utility.ImageFilenameToImageFormat(file))
            End Using
        End Sub

        ''' <summary>Fits the graph to the window's client area and draws it anew.</summary>
        Public Sub SizeGraphToClient()
            ' Set on the field, not through GraphSize, so the window is not resized again; the
            ' status strip's height is left out.
            mGraphSize = New Size(Math.Max(ClientSize.Width, 1), Math.Max(ClientSize.Height - mStatusStrip.Height, 1))
            Populate()
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            ' Redraws only once an image exists, so background changes before the first Populate
            ' do not draw early.
            If mImage IsNot Nothing Then Populate()
        End Sub
#End Region

#Region " Files "
        ''' <summary>Writes the graph image in the format the file's extension names.</summary>
        Public Sub SaveImage(ByVal file As String)
            ' Renders first when the window has never been drawn.
            If mImage Is Nothing Then Populate()
            mImage.Save(file, Graphing.Utility.ImageFilenameToImageFormat(file))
        End Sub

        ''' <summary>Writes the first surface: the whole displacement file for .zenvetra_disp, else its heights as text.</summary>
        Public Sub SaveData(ByVal file As String)
            ' The extension is compared in lower case; Save Data is hidden while mData is Nothing.
            If IO.Path.GetExtension(file).ToLower = ".zenvetra_disp" Then
                mData(0).save(file)
            Else
                mData(0).disp.save(file)
            End If
        End Sub

        ''' <summary>
        ''' LoadConfiguration fills this same set from the file, so the names here are the ones both
        ''' save and load use.
        ''' </summary>
        Private Function ConfigurationSet() As property_set
            Dim ps As New property_set
            ps.name = "SurfaceGraph"
            ps.add(New property_item("Altitude", mView.Altitude))
            ps.add(New property_item("Rotation", mView.Rotation))
            ps.add(New property_item("GraphSize", mGraphSize))
            ' Falls back to mStyle when there are no surfaces yet.
            ps.add(New property_item("Style", If(mDataAppearance.Count > 0, mDataAppearance(0).Style, mStyle)))
            ps.add(New property_item("zDecimalPlaces", zDecimalPlaces))
            ps.add(New property_item("xyDecimalPlaces", xyDecimalPlaces))
            ps.add(New property_item("ShowLegend", ShowLegend))
            ps.add(New property_item("UseDefaultZMaximum", UseDefaultZMaximum))
            ps.add(New property_item("UseDefaultZMinimum", UseDefaultZMinimum))
            ' A Nothing limit is stored as 0 without unit.
            ps.add(New property_item("CustomZMaximum", If(CustomZMaximum, New Single_w_unit(0, units.length.none))))
            ps.add(New property_item("CustomZMinimum", If(CustomZMinimum, New Single_w_unit(0, units.length.none))))
            ps.add(New property_item("BackColor", BackColor))
            Return ps
        End Function

        ''' <summary>Saves the view, graph size, style, decimals, Z scale, legend and background to an XML file.</summary>
        Public Sub SaveConfiguration(ByVal file As String)
            property_set.to_xml_file(New List(Of property_set)(New property_set() {ConfigurationSet()}), file)
        End Sub

        ''' <summary>Restores the settings SaveConfiguration wrote; the style applies to every surface.</summary>
        Public Sub LoadConfiguration(ByVal file As String)
            Dim ps As property_set = ConfigurationSet()
            property_set.from_xml_file(file, ps, "SurfaceGraph")
            mView.Altitude = CSng(ps("Altitude").val_obj)
            mView.Rotation = CSng(ps("Rotation").val_obj)
            ' Through the setter, so the client area is resized to the loaded graph size.
            GraphSize = CType(ps("GraphSize").val_obj, Size)
            mStyle = CType(ps("Style").val_obj, SurfaceAppearance.StyleValue)
            ' Replaces every surface's own style with the loaded one.
            For Each appearance As SurfaceAppearance In mDataAppearance
                appearance.Style = mStyle
            Next
            zDecimalPlaces = CInt(ps("zDecimalPlaces").val_obj)
            xyDecimalPlaces = CInt(ps("xyDecimalPlaces").val_obj)
            ShowLegend = CBool(ps("ShowLegend").val_obj)
            UseDefaultZMaximum = CBool(ps("UseDefaultZMaximum").val_obj)
            UseDefaultZMinimum = CBool(ps("UseDefaultZMinimum").val_obj)
            CustomZMaximum = CType(ps("CustomZMaximum").val_obj, Single_w_unit)
            CustomZMinimum = CType(ps("CustomZMinimum").val_obj, Single_w_unit)
            ' Set last; when the colour changes and an image exists, OnBackColorChanged redraws
            ' with all the loaded settings, and otherwise the graph is not redrawn here.
            BackColor = CType(ps("BackColor").val_obj, Color)
        End Sub
#End Region

#Region " Context menu "
        Private Sub Menu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
            ' An entry shows when its flag is set in the filter.
            mnuWireFrame.Visible = (mContextMenuFilter And Ifrm3DDisplay.ContextMenuItemsValue.ShowAsWireFrame) <> 0
            mnuSaveImage.Visible = (mContextMenuFilter And Ifrm3DDisplay.ContextMenuItemsValue.SaveImage) <> 0
            ' Also hidden without data, since SaveData reads the first surface.
            mnuSaveData.Visible = (mContextMenuFilter And Ifrm3DDisplay.ContextMenuItemsValue.SaveData) <> 0 AndAlso mData IsNot Nothing
            mnuZUnits.Visible = (mContextMenuFilter And Ifrm3DDisplay.ContextMenuItemsValue.ZUnits) <> 0
            mnuSaveConfiguration.Visible = (mContextMenuFilter And Ifrm3DDisplay.ContextMenuItemsValue.SaveConfiguration) <> 0
            ' Ticked only for WireFrame on the first surface; Mesh is drawn as lines but leaves it
            ' unticked.
            mnuWireFrame.Checked = mDataAppearance.Count > 0 AndAlso mDataAppearance(0).Style = SurfaceAppearance.StyleValue.WireFrame
            For Each item As ToolStripMenuItem In mnuZUnits.DropDownItems
                item.Checked = CType(item.Tag, units.length) = mzUnit
            Next
        End Sub

        Private Sub WireFrame_Click(ByVal sender As Object, ByVal e As EventArgs)
            For Each appearance As SurfaceAppearance In mDataAppearance
                ' Unchecking sets Contour on every surface, not each surface's earlier style.
                appearance.Style = If(mnuWireFrame.Checked, SurfaceAppearance.StyleValue.WireFrame, SurfaceAppearance.StyleValue.Contour)
            Next
            Populate()
        End Sub

        ''' <summary>Shows the heights in another unit and reports the change with the first surface in the new unit.</summary>
        Private Sub ZUnit_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim previous As units.length = mzUnit
            Dim current As units.length = CType(CType(sender, ToolStripMenuItem).Tag, units.length)
            ' Choosing the current unit again does nothing.
            If current = previous Then Exit Sub
            mzUnit = current
            ' mzUnit is already the new unit when handlers run, and the redraw follows them.
            Dim converted As New Displacement(mData(0).disp)
            converted.unit = current
            RaiseEvent ZUnitsChanged(Me, previous, current, converted)
            Populate()
        End Sub

        Private Sub SaveImage_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' The proposed file name is the window caption plus ImageFilenameSuffix.
            Dim file As String = Graphing.Utility.AskFile(Me, "Save " & ImageDescription & " Image", GetType(Graphing.Utility.ImageFileFormatValue), ImageFileFormat, ImageFilenameSuffix)
            If file Is Nothing Then Exit Sub
            SaveImage(file)
            ' A name ending in .jpeg is saved as JPEG but names no member, so ImageFileFormat
            ' stays and ImageSaved is not raised.
            Dim format As Object = Graphing.Utility.FormatOfFile(GetType(Graphing.Utility.ImageFileFormatValue), file)
            If format IsNot Nothing Then
                ImageFileFormat = CType(format, Graphing.Utility.ImageFileFormatValue)
                RaiseEvent ImageSaved(Me, ImageFileFormat)
            End If
        End Sub

        Private Sub SaveData_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim file As String = Graphing.Utility.AskFile(Me, "Save Data", GetType(Graphing.Utility.SurfaceDataFileFormatValue), DataFileFormat, "")
            If file Is Nothing Then Exit Sub
            SaveData(file)
            ' An extension of .zenvetra_disp maps to the zenvetra_disp member.
            Dim format As Object = Graphing.Utility.FormatOfFile(GetType(Graphing.Utility.SurfaceDataFileFormatValue), file)
            If format IsNot Nothing Then
                DataFileFormat = CType(format, Graphing.Utility.SurfaceDataFileFormatValue)
                RaiseEvent DataSaved(Me, DataFileFormat)
            End If
        End Sub

        Private Sub SaveConfiguration_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using dialog As New SaveFileDialog
                ' Uses its own dialog with a single filter, not AskFile, and proposes no file
                ' name.
                dialog.Filter = "Velmerel 3D Configuration (*.zenvetra_3dConfig)|*.zenvetra_3dConfig"
                If dialog.ShowDialog(Me) = DialogResult.OK Then SaveConfiguration(dialog.FileName)
            End Using
        End Sub
#End Region

    End Class

End Namespace
