Imports System.Globalization
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility
Imports ZedGraph

Namespace VelmeRel.Graphing

    ''' <summary>
    ''' A window plotting chords (one-row displacements) along their length on a ZedGraph graph. Normalized chords are
    ''' shown relative to the straight line through their end points. Its context menu saves the image, the data and
    ''' the configuration, switches normalizing and changes the displacement unit.
    ''' </summary>
    Public Class frmZedGraph2DDisplay
        Inherits Form
        Implements Ifrm2DDisplay

        Public Event ImageSaved(ByVal sender As Ifrm2DDisplay, ByVal ImageFileFormat As Graphing.Utility.ImageFileFormatValue)
        Public Event DataSaved(ByVal sender As Ifrm2DDisplay, ByVal DataFileFormat As Graphing.Utility.ChordDataFileFormatValue)
        Public Event YUnitsChanged(ByVal sender As Ifrm2DDisplay, ByVal PreviousUnits As units.length, ByVal CurrentUnits As units.length, ByVal Data As List(Of Displacement))
        Public Event NormalizedChanged(ByVal sender As Ifrm2DDisplay, ByVal DisplayedData As List(Of Displacement))

        ''' <summary>
        ''' Graph control filling the whole window; its own context menu is turned off in the
        ''' constructor so the form's menu is shown instead.
        ''' </summary>
        Private ReadOnly mGraph As New ZedGraphControl
        Private ReadOnly mnuSaveImage As New ToolStripMenuItem("Save Image...")
        Private ReadOnly mnuSaveData As New ToolStripMenuItem("Save Data...")
        Private ReadOnly mnuSaveConfiguration As New ToolStripMenuItem("Save Configuration...")
        Private ReadOnly mnuNormalized As New ToolStripMenuItem("Normalized")
        Private ReadOnly mnuYUnits As New ToolStripMenuItem("Y Units")

        ''' <summary>
        ''' The chords currently shown, held as the same list reference the caller set; Nothing is
        ''' allowed and is treated as no chords everywhere.
        ''' </summary>
        Private mData As List(Of Displacement)
        ''' <summary>
        ''' Parallel to mData by index: Populate and SaveConfiguration read entry c for chord c.
        ''' Entries are only ever added, so it can be longer than mData but never shorter after the
        ''' Data setter runs.
        ''' </summary>
        Private ReadOnly mDataAppearance As New List(Of CurveAppearance)
        ''' <summary>The chord appearances read from a configuration file; chords added later take them in order.</summary>
        Private ReadOnly mConfiguredAppearance As New List(Of CurveAppearance)
        ''' <summary>
        ''' Starts at 640 by 480; the constructor pushes this into the window's client size through
        ''' GraphSize.
        ''' </summary>
        Private mGraphSize As New Size(640, 480)
        Private ReadOnly mHeader As New GraphTitle
        Private ReadOnly mFooter As New GraphTitle

        ''' <summary>Border is the width in pixels of the frame drawn round the graph.</summary>
        Public Sub New(ByVal BorderStyle As FormBorderStyle, ByVal StartPosition As FormStartPosition, ByVal Border As Integer)
            ' The border style and start position must be set before the window is shown to take
            ' effect, so they are passed in rather than set later.
            FormBorderStyle = BorderStyle
            Me.StartPosition = StartPosition
            mGraph.Dock = DockStyle.Fill
            ' ZedGraph's built-in menu is suppressed so that right-clicking the graph, which
            ' covers the whole client area, opens the menu built below.
            mGraph.IsShowContextMenu = False
            ' A border of zero or less hides the frame, and the width is still stored so a later
            ' visibility change keeps it.
            mGraph.GraphPane.Border.IsVisible = Border > 0
            mGraph.GraphPane.Border.Width = Border
            Controls.Add(mGraph)

            ' Each unit item carries its units.length value in Tag; YUnit_Click reads the chosen
            ' unit from there and Menu_Opening compares it with the first chord's unit to place
            ' the check mark.
            For Each unit As units.length In New units.length() {units.length.mil, units.length.micron, units.length.inch, units.length.millimeter}
                Dim item As New ToolStripMenuItem(unit.plural_name, Nothing, AddressOf YUnit_Click)
                item.Tag = unit
                mnuYUnits.DropDownItems.Add(item)
            Next
            ' With CheckOnClick the item flips its own Checked state before Click is raised, so
            ' Normalized_Click reads the new state.
            mnuNormalized.CheckOnClick = True
            AddHandler mnuNormalized.Click, AddressOf Normalized_Click
            AddHandler mnuSaveImage.Click, AddressOf SaveImage_Click
            AddHandler mnuSaveData.Click, AddressOf SaveData_Click
            AddHandler mnuSaveConfiguration.Click, AddressOf SaveConfiguration_Click
            ContextMenuStrip = New ContextMenuStrip
            ContextMenuStrip.Items.AddRange(New ToolStripItem() {mnuSaveImage, mnuSaveData, mnuSaveConfiguration, New ToolStripSeparator, mnuNormalized, mnuYUnits})
            AddHandler ContextMenuStrip.Opening, AddressOf Menu_Opening
            ' The same menu instance is given to the graph, since the docked graph receives the
            ' right clicks rather than the form.
            mGraph.ContextMenuStrip = ContextMenuStrip

            ' Routed through the property so the client area is sized to the default 640 by 480.
            GraphSize = mGraphSize
        End Sub

#Region " Data and appearance "
        Public Property Data() As List(Of Displacement) Implements Ifrm2DDisplay.Data
            Get
                Return mData
            End Get
            Set(ByVal value As List(Of Displacement))
                ' Only adds appearances, one per chord beyond those already held. For example,
                ' with two configured appearances, none held and three chords, entries 0 and 1
                ' copy the configured colour and width and entry 2 keeps CurveAppearance's
                ' defaults. Setting Nothing or a shorter list keeps the existing entries.
                mData = value
                While mDataAppearance.Count < If(value Is Nothing, 0, value.Count)
                    Dim appearance As New CurveAppearance
                    If mDataAppearance.Count < mConfiguredAppearance.Count Then
                        appearance.LineColor = mConfiguredAppearance(mDataAppearance.Count).LineColor
                        appearance.LineWidth = mConfiguredAppearance(mDataAppearance.Count).LineWidth
                    End If
                    mDataAppearance.Add(appearance)
                End While
            End Set
        End Property

        ''' <summary>One entry per chord of Data.</summary>
        Public ReadOnly Property DataAppearance() As List(Of CurveAppearance)
            Get
                Return mDataAppearance
            End Get
        End Property

        ''' <summary>
        ''' Plain flag read by DisplayedData; changing it does not redraw, so Populate must follow.
        ''' </summary>
        Public Property Normalized() As Boolean Implements Ifrm2DDisplay.Normalized

        ''' <summary>The chords as plotted: copies, taken relative to the line through their end points when Normalized.</summary>
        Public Function DisplayedData() As List(Of Displacement)
            Dim result As New List(Of Displacement)
            ' With no data an empty list is returned, so callers such as Populate and SaveData
            ' need not check for Nothing.
            If mData Is Nothing Then Return result
            For Each chord As Displacement In mData
                Dim shown As New Displacement(chord)
                ' The tag is carried over because CurveLabel uses it as the curve's name.
                shown.Tag = chord.Tag
                If Normalized Then
                    ' The reference line runs between the first and last samples that are not NaN,
                    ' so masked samples at either end do not move it.
                    Dim first As Integer = Array.FindIndex(shown.data, Function(v) Not Single.IsNaN(v))
                    Dim last As Integer = Array.FindLastIndex(shown.data, Function(v) Not Single.IsNaN(v))
                    ' When every sample is NaN, first is -1 and the chord is left unchanged.
                    If first >= 0 Then
                        Dim a As Single = shown.data(first), b As Single = shown.data(last)
                        For i As Integer = 0 To shown.data.Length - 1
                            ' Subtracts the value of the straight line at i. For example, with
                            ' data NaN, 1, 3, 5, NaN, first is 1 and last is 3, a is 1 and b is 5;
                            ' at i=2 the line is 1 + 4*1/2 = 3, so 3 becomes 0. NaN samples stay
                            ' NaN. A single valid sample has a subtracted from every point,
                            ' leaving it at 0.
                            shown.data(i) -= If(last = first, a, a + (b - a) * (i - first) / CSng(last - first))
                        Next
                    End If
                End If
                result.Add(shown)
            Next
            Return result
        End Function

        ''' <summary>The size of the graph; the window's client area fits it, and saved images have it.</summary>
        Public Property GraphSize() As Size
            Get
                Return mGraphSize
            End Get
            Set(ByVal value As Size)
                mGraphSize = value
                ' Resizes the window so the graph fills the requested size; saved images use
                ' mGraphSize directly, whatever the window's size.
                ClientSize = value
            End Set
        End Property

        Public ReadOnly Property Graph() As ZedGraphControl
            Get
                Return mGraph
            End Get
        End Property

        ''' <summary>
        ''' These display settings are only read by Populate and ConfigurationSet; changing them has
        ''' no visible effect until Populate runs.
        ''' </summary>
        Public Property xAxisTitle() As String = ""
        Public Property yAxisTitle() As String = ""
        Public Property xDecimalPlaces() As Integer = 2
        Public Property yDecimalPlaces() As Integer = 2
        ''' <summary>Positions along the chord in samples instead of in the chord's lateral unit.</summary>
        Public Property ShowLengthInPixels() As Boolean
        Public Property UseDefaultYMaximum() As Boolean = True
        Public Property UseDefaultYMinimum() As Boolean = True
        ''' <summary>
        ''' A limit whose unit is none is taken as a raw number already in the chords' unit; see
        ''' InUnit.
        ''' </summary>
        Public Property CustomYMaximum() As Single_w_unit = New Single_w_unit(0, units.length.none)
        Public Property CustomYMinimum() As Single_w_unit = New Single_w_unit(0, units.length.none)

        ''' <summary>The graph's legend; set to Nothing to hide it.</summary>
        Public Property Legend() As ZedGraph.Legend
            Get
                ' Returns Nothing while the legend is hidden, so a caller can test for Nothing to
                ' learn whether it is shown.
                Return If(mGraph.GraphPane.Legend.IsVisible, mGraph.GraphPane.Legend, Nothing)
            End Get
            Set(ByVal value As ZedGraph.Legend)
                ' Only whether value is Nothing matters: the pane keeps its own legend object and
                ' just shows or hides it.
                mGraph.GraphPane.Legend.IsVisible = value IsNot Nothing
            End Set
        End Property
#End Region

#Region " Captions and files "
        Public Property WindowCaption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public ReadOnly Property Header() As GraphTitle
            Get
                Return mHeader
            End Get
        End Property

        Public ReadOnly Property Footer() As GraphTitle
            Get
                Return mFooter
            End Get
        End Property

        ''' <summary>The footer text; setting it redraws the graph.</summary>
        Public Property FooterText() As String
            Get
                Return mFooter.Text
            End Get
            Set(ByVal value As String)
                mFooter.Text = value
                ' Unlike the Header and Footer interface setters, this one redraws at once.
                Populate()
            End Set
        End Property

        ''' <summary>
        ''' Interface view of the header as text only; setting it does not redraw.
        ''' </summary>
        Private Property Ifrm2DDisplay_Header() As String Implements Ifrm2DDisplay.Header
            Get
                Return mHeader.Text
            End Get
            Set(ByVal value As String)
                mHeader.Text = value
            End Set
        End Property

        Private Property Ifrm2DDisplay_Footer() As String Implements Ifrm2DDisplay.Footer
            Get
                Return mFooter.Text
            End Get
            Set(ByVal value As String)
                mFooter.Text = value
            End Set
        End Property

        ''' <summary>Names the graph in the save dialog's title.</summary>
        Public Property ImageDescription() As String
        ''' <summary>Appended to the caption to make the proposed file name.</summary>
        Public Property ImageFilenameSuffix() As String
        ''' <summary>
        ''' The last image format chosen; passed to AskFile as the default and updated after each
        ''' save whose extension matches a known format.
        ''' </summary>
        Public Property ImageFileFormat() As Graphing.Utility.ImageFileFormatValue Implements Ifrm2DDisplay.ImageFileFormat
        Public Property DataFileFormat() As Graphing.Utility.ChordDataFileFormatValue Implements Ifrm2DDisplay.DataFileFormat
#End Region

#Region " Drawing "
        Private Function Position(ByVal chord As Displacement, ByVal i As Integer) As Double
            ' Without a lateral resolution, or when pixels are asked for, positions are plain
            ' sample indices; otherwise the index is scaled by the resolution width, so with a
            ' width of 0.5 sample 4 sits at 2.0.
            If ShowLengthInPixels OrElse chord.lres Is Nothing Then Return i
            Return i * chord.lres.val.Width
        End Function

        Private Shared Function InUnit(ByVal limit As Single_w_unit, ByVal unit As units.length) As Double
            ' A limit with no unit is returned unchanged, while one with a unit is converted into
            ' the chords' unit.
            Return If(limit.unit.is_none, limit.val, limit.val_as(unit))
        End Function

        ''' <summary>Draws the graph anew from the current data and settings.</summary>
        Public Sub Populate() Implements Ifrm2DDisplay.Populate
            Dim pane As GraphPane = mGraph.GraphPane
            ' Both lists are cleared because every call re-adds all curves and the footer text
            ' object; without this, repeated calls would stack duplicates.
            pane.CurveList.Clear()
            pane.GraphObjList.Clear()
            pane.Title.Text = mHeader.Text
            pane.Title.FontSpec.Size = mHeader.Size
            pane.XAxis.Title.Text = xAxisTitle
            pane.YAxis.Title.Text = yAxisTitle
            ' Gives fixed-point scale labels; with 2 places the format is F2.
            pane.XAxis.Scale.Format = "F" & xDecimalPlaces
            pane.YAxis.Scale.Format = "F" & yDecimalPlaces
            Dim shown As List(Of Displacement) = DisplayedData()
            If shown.Count > 0 Then
                ' The axis titles take their units from the first chord only, so all chords are
                ' assumed to share the first one's units.
                If Not ShowLengthInPixels AndAlso shown(0).lres IsNot Nothing AndAlso Not shown(0).lres.unit.is_none Then pane.XAxis.Title.Text &= " (" & shown(0).lres.unit.plural_name & ")"
                pane.YAxis.Title.Text &= " (" & shown(0).unit.plural_name & ")"
            End If
            For c As Integer = 0 To shown.Count - 1
                Dim points As New PointPairList
                For i As Integer = 0 To shown(c).data.Length - 1
                    Dim v As Single = shown(c).data(i)
                    ' Masked samples become PointPair.Missing, which ZedGraph leaves as a gap in
                    ' the line instead of plotting a value.
                    points.Add(Position(shown(c), i), If(Single.IsNaN(v), PointPair.Missing, v))
                Next
                ' Relies on mDataAppearance having an entry for every chord, which the Data setter
                ' ensures when the list is assigned through it.
                Dim curve As LineItem = pane.AddCurve(CurveLabel(shown(c), c), points, mDataAppearance(c).LineColor, SymbolType.None)
                curve.Line.Width = mDataAppearance(c).LineWidth
            Next
            ' Auto scaling is turned off only for the ends that have a custom limit.
            pane.YAxis.Scale.MaxAuto = UseDefaultYMaximum
            pane.YAxis.Scale.MinAuto = UseDefaultYMinimum
            If shown.Count > 0 Then
                ' Custom limits are converted into the first chord's unit, so they keep their
                ' meaning after the Y unit changes.
                If Not UseDefaultYMaximum Then pane.YAxis.Scale.Max = InUnit(CustomYMaximum, shown(0).unit)
                If Not UseDefaultYMinimum Then pane.YAxis.Scale.Min = InUnit(CustomYMinimum, shown(0).unit)
            End If
            ' Reset on every call so that removing the footer restores the default bottom margin.
            pane.Margin.Bottom = 10
            If Not String.IsNullOrEmpty(mFooter.Text) Then
                ' Placed at the bottom centre of the pane by pane fraction, so it stays put when
                ' the graph is resized.
                Dim footer As New TextObj(mFooter.Text, 0.5, 1, CoordType.PaneFraction, AlignH.Center, AlignV.Bottom)
                footer.FontSpec.Size = mFooter.Size
                footer.FontSpec.Border.IsVisible = False
                footer.FontSpec.Fill.IsVisible = False
                pane.GraphObjList.Add(footer)
                ' Adds room for every line of footer text. For example, a size of 12 with two
                ' lines separated by a line feed gives 10 + 12*1.6*2 = 48.4.
                pane.Margin.Bottom = 10 + mFooter.Size * 1.6F * (mFooter.Text.Split(ControlChars.Lf).Length)
            End If
            ' AxisChange recomputes the axis ranges for the new curves and limits; Invalidate then
            ' repaints the control.
            mGraph.AxisChange()
            mGraph.Invalidate()
        End Sub

        Private Shared Function CurveLabel(ByVal chord As Displacement, ByVal index As Integer) As String
            ' Chords with no tag are named by their 1-based position, so the third chord becomes
            ' Chord 3.
            Return If(chord.Tag IsNot Nothing, chord.Tag.ToString, "Chord " & (index + 1))
        End Function

        ''' <summary>
        ''' Writes a legend image of the given size: one entry per curve, a line in the curve's colour and its label, in
        ''' the legend's font and fill. The image format follows the file's extension.
        ''' </summary>
        Public Shared Sub SaveLegend(ByVal file As String, ByVal size As Size, ByVal curves As CurveList, ByVal legend As ZedGraph.Legend)
            ' The bitmap, graphics and font are all disposed when the block ends, including on
            ' error.
            Using image As New Bitmap(size.Width, size.Height), g As Graphics = Graphics.FromImage(image), font As New Font(legend.FontSpec.Family, legend.FontSpec.Size)
                ' An empty fill colour falls back to white so the image has a solid background.
                g.Clear(If(legend.Fill.Color.IsEmpty, Color.White, legend.Fill.Color))
                Dim x As Single = 4
                For Each curve As CurveItem In curves
                    Using pen As New Pen(curve.Color, 2)
                        ' Each entry is a 24-pixel line across the vertical middle, with its label
                        ' 4 pixels after it.
                        g.DrawLine(pen, x, size.Height / 2.0F, x + 24, size.Height / 2.0F)
                    End Using
                    Dim textSize As SizeF = g.MeasureString(curve.Label.Text, font)
                    g.DrawString(curve.Label.Text, font, Brushes.Black, x + 28, (size.Height - textSize.Height) / 2)
                    ' The next entry starts 40 pixels plus the label's width further right; with a
                    ' label 50 wide, an entry starting at 4 is followed by one at 94. Entries are
                    ' not wrapped, so ones past the width fall outside the image.
                    x += 40 + textSize.Width
                Next
                image.Save(file, Graphing.Utility.ImageFilenameToImageFormat(file))
            End Using
        End Sub
#End Region

#Region " Files "
        ''' <summary>Writes the graph, at GraphSize, in the image format the file's extension names.</summary>
        Public Sub SaveImage(ByVal file As String) Implements Ifrm2DDisplay.SaveImage
            ' Rendered off-screen at 96 dpi and at GraphSize, so the file's size does not depend
            ' on the window's current size.
            Using image As Bitmap = mGraph.GraphPane.GetImage(mGraphSize.Width, mGraphSize.Height, 96)
                image.Save(file, Graphing.Utility.ImageFilenameToImageFormat(file))
            End Using
        End Sub

        ''' <summary>
        ''' Writes the chords as plotted, two tab-separated columns each (position, displacement), one line per
        ''' sample; masked samples are NaN, and a shorter chord's columns end empty. A .txt file starts with a line of
        ''' column titles.
        ''' </summary>
        Public Sub SaveData(ByVal file As String) Implements Ifrm2DDisplay.SaveData
            ' Writes the same values the graph shows, normalized or not.
            Dim shown As List(Of Displacement) = DisplayedData()
            Using w As New IO.StreamWriter(file)
                Dim line As New List(Of String)
                ' The extension test ignores case, so .TXT files also get the title line.
                If IO.Path.GetExtension(file).ToLower = ".txt" Then
                    For c As Integer = 0 To shown.Count - 1
                        ' The position column is labelled pixels whenever Position returns plain
                        ' indices, matching the values written below.
                        Dim lateral As String = If(ShowLengthInPixels OrElse shown(c).lres Is Nothing OrElse shown(c).lres.unit.is_none, "pixels", shown(c).lres.unit.plural_name)
                        line.Add(CurveLabel(shown(c), c) & " Position (" & lateral & ")")
                        line.Add(CurveLabel(shown(c), c) & " Displacement (" & shown(c).unit.plural_name & ")")
                    Next
                    w.WriteLine(String.Join(vbTab, line))
                End If
                ' One row per sample of the longest chord. For example, with chords of 3 and 5
                ' samples there are 5 rows, and rows 3 and 4 have two empty fields for the shorter
                ' chord.
                Dim rows As Integer = If(shown.Count = 0, 0, shown.Max(Function(d) d.data.Length))
                For i As Integer = 0 To rows - 1
                    line.Clear()
                    For Each chord As Displacement In shown
                        If i < chord.data.Length Then
                            ' Invariant culture keeps the decimal point a full stop in every
                            ' locale; masked samples are written as NaN.
                            line.Add(Position(chord, i).ToString(CultureInfo.InvariantCulture))
                            line.Add(chord.data(i).ToString(CultureInfo.InvariantCulture))
                        Else
                            line.Add("")
                            line.Add("")
                        End If
                    Next
                    w.WriteLine(String.Join(vbTab, line))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Builds the named set from the current settings; SaveConfiguration writes it, and
        ''' LoadConfiguration hands it to the reader so that every item looked up afterwards exists.
        ''' </summary>
        Private Function ConfigurationSet() As property_set
            Dim ps As New property_set
            ps.name = "ChordGraph"
            ps.add(New property_item("GraphSize", mGraphSize))
            ps.add(New property_item("xDecimalPlaces", xDecimalPlaces))
            ps.add(New property_item("yDecimalPlaces", yDecimalPlaces))
            ps.add(New property_item("UseDefaultYMaximum", UseDefaultYMaximum))
            ps.add(New property_item("UseDefaultYMinimum", UseDefaultYMinimum))
            ' A missing custom limit is stored as zero with no unit so the item always has a
            ' value.
            ps.add(New property_item("CustomYMaximum", If(CustomYMaximum, New Single_w_unit(0, units.length.none))))
            ps.add(New property_item("CustomYMinimum", If(CustomYMinimum, New Single_w_unit(0, units.length.none))))
            ps.add(New property_item("ShowLegend", mGraph.GraphPane.Legend.IsVisible))
            ps.add(New property_item("HeaderSize", mHeader.Size))
            ps.add(New property_item("FooterSize", mFooter.Size))
            Return ps
        End Function

        ''' <summary>Saves graph size, decimals, Y scale, legend, title sizes and the chords' colours and widths to an XML file.</summary>
        Public Sub SaveConfiguration(ByVal file As String)
            Dim ps As property_set = ConfigurationSet()
            ' Colours and widths are stored as numbered pairs from 0 upward; LoadConfiguration
            ' reads them back until the first missing number.
            For i As Integer = 0 To mDataAppearance.Count - 1
                ps.add(New property_item("LineColor" & i, mDataAppearance(i).LineColor))
                ps.add(New property_item("LineWidth" & i, mDataAppearance(i).LineWidth))
            Next
            property_set.to_xml_file(New List(Of property_set)(New property_set() {ps}), file)
        End Sub

        ''' <summary>Restores the settings SaveConfiguration wrote; chord colours apply to the chords shown and to those added later.</summary>
        Public Sub LoadConfiguration(ByVal file As String) Implements Ifrm2DDisplay.LoadConfiguration
            ' Starts from the current values under the name ChordGraph, the name SaveConfiguration
            ' gives its set.
            Dim ps As property_set = ConfigurationSet()
            property_set.from_xml_file(file, ps, "ChordGraph")
            ' Goes through GraphSize so the window is resized too. Nothing here redraws, so
            ' Populate must be called for the loaded settings to show.
            GraphSize = CType(ps("GraphSize").val_obj, Size)
            xDecimalPlaces = CInt(ps("xDecimalPlaces").val_obj)
            yDecimalPlaces = CInt(ps("yDecimalPlaces").val_obj)
            UseDefaultYMaximum = CBool(ps("UseDefaultYMaximum").val_obj)
            UseDefaultYMinimum = CBool(ps("UseDefaultYMinimum").val_obj)
            CustomYMaximum = CType(ps("CustomYMaximum").val_obj, Single_w_unit)
            CustomYMinimum = CType(ps("CustomYMinimum").val_obj, Single_w_unit)
            mGraph.GraphPane.Legend.IsVisible = CBool(ps("ShowLegend").val_obj)
            mHeader.Size = CSng(ps("HeaderSize").val_obj)
            mFooter.Size = CSng(ps("FooterSize").val_obj)
            mConfiguredAppearance.Clear()
            Dim i As Integer = 0
            ' Reads LineColor0, LineColor1 and so on until the first missing number; each colour
            ' is expected to have a LineWidth with the same number, as SaveConfiguration writes.
            While ps.exists("LineColor" & i)
                Dim appearance As New CurveAppearance
                appearance.LineColor = CType(New ColorConverter().ConvertFromInvariantString(ps("LineColor" & i).val), Color)
                ' Parsed with the invariant culture so a decimal point reads the same in every
                ' locale.
                appearance.LineWidth = Single.Parse(ps("LineWidth" & i).val, CultureInfo.InvariantCulture)
                mConfiguredAppearance.Add(appearance)
                ' Chords already shown take the loaded appearance at once; later ones get it from
                ' mConfiguredAppearance through the Data setter.
                If i < mDataAppearance.Count Then
                    mDataAppearance(i).LineColor = appearance.LineColor
                    mDataAppearance(i).LineWidth = appearance.LineWidth
                End If
                i += 1
            End While
        End Sub
#End Region

#Region " Context menu "
        Private Sub Menu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
            ' The menu is brought up to date each time it opens, because Normalized and the units
            ' can change outside the menu.
            mnuNormalized.Checked = Normalized
            mnuSaveData.Enabled = mData IsNot Nothing AndAlso mData.Count > 0
            For Each item As ToolStripMenuItem In mnuYUnits.DropDownItems
                ' A unit is checked only when it matches the first chord's unit; with no data none
                ' is checked.
                item.Checked = mData IsNot Nothing AndAlso mData.Count > 0 AndAlso CType(item.Tag, units.length) = mData(0).unit
            Next
        End Sub

        Private Sub Normalized_Click(ByVal sender As Object, ByVal e As EventArgs)
            Normalized = mnuNormalized.Checked
            ' The event carries the chords as now displayed, computed after Normalized has taken
            ' the new value.
            RaiseEvent NormalizedChanged(Me, DisplayedData())
            Populate()
        End Sub

        ''' <summary>Converts the chords to another unit and reports the change with the chords as plotted.</summary>
        Private Sub YUnit_Click(ByVal sender As Object, ByVal e As EventArgs)
            If mData Is Nothing OrElse mData.Count = 0 Then Exit Sub
            ' The first chord's unit is reported as the previous unit for all chords.
            Dim previous As units.length = mData(0).unit
            Dim current As units.length = CType(CType(sender, ToolStripMenuItem).Tag, units.length)
            ' Picking the unit already in use does nothing and raises no event.
            If current = previous Then Exit Sub
            For Each chord As Displacement In mData
                chord.unit = current
            Next
            ' Raised before the redraw, with the chords as displayed in their new unit.
            RaiseEvent YUnitsChanged(Me, previous, current, DisplayedData())
            Populate()
        End Sub

        Private Sub SaveImage_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim file As String = Graphing.Utility.AskFile(Me, "Save " & ImageDescription & " Image", GetType(Graphing.Utility.ImageFileFormatValue), ImageFileFormat, ImageFilenameSuffix)
            ' Nothing means the user cancelled the dialog.
            If file Is Nothing Then Exit Sub
            SaveImage(file)
            ' The format is remembered and reported only when the chosen extension matches a known
            ' image format; otherwise the image is still written but no event is raised.
            Dim format As Object = Graphing.Utility.FormatOfFile(GetType(Graphing.Utility.ImageFileFormatValue), file)
            If format IsNot Nothing Then
                ImageFileFormat = CType(format, Graphing.Utility.ImageFileFormatValue)
                RaiseEvent ImageSaved(Me, ImageFileFormat)
            End If
        End Sub

        Private Sub SaveData_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' The image suffix also forms the proposed data file name.
            Dim file As String = Graphing.Utility.AskFile(Me, "Save Data", GetType(Graphing.Utility.ChordDataFileFormatValue), DataFileFormat, ImageFilenameSuffix)
            If file Is Nothing Then Exit Sub
            SaveData(file)
            Dim format As Object = Graphing.Utility.FormatOfFile(GetType(Graphing.Utility.ChordDataFileFormatValue), file)
            If format IsNot Nothing Then
                DataFileFormat = CType(format, Graphing.Utility.ChordDataFileFormatValue)
                RaiseEvent DataSaved(Me, DataFileFormat)
            End If
        End Sub

        Private Sub SaveConfiguration_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Configurations go to their own extension, unlike images and data, which use AskFile.
            Using dialog As New SaveFileDialog
                dialog.Filter = "Velmerel 2D Configuration (*.zenvetra_2dConfig)|*.zenvetra_2dConfig"
                If dialog.ShowDialog(Me) = DialogResult.OK Then SaveConfiguration(dialog.FileName)
            End Using
        End Sub
#End Region

    End Class

End Namespace
