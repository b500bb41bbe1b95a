Imports System.Xml
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.dotAnnotateExtensions

Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' Draws chords (lines) on the image in sets, each set in its own layer. A chord or the whole
    ''' active set is plotted through Plot / PlotSet; a set is saved as an XML chord-set file.
    ''' </summary>
    Public Class ChordTool

        ''' <summary>The chords a line is recognised as; Custom for any other line.</summary>
        Public Enum PredefinedChordValue
            ''' <summary>
            ''' The menu lists the values in this order, and ChordType tests every value except
            ''' Custom. Custom is the fallback for any other line.
            ''' </summary>
            Horizontal
            Vertical
            MajorDiagonal
            MinorDiagonal
            Top
            Bottom
            Left
            Right
            Custom
        End Enum

        ''' <summary>A named chord from StartingPoint to EndingPoint (image pixels).</summary>
        Public Class ChordInfo
            ''' <summary>
            ''' ChordInfo carries a chord between the XML file, ChordType and AddLine without tying
            ''' it to a layer.
            ''' </summary>
            Public ReadOnly Property Name() As String
            Public ReadOnly Property StartingPoint() As Point
            Public ReadOnly Property EndingPoint() As Point

            Public Sub New(ByVal Name As String, ByVal StartingPoint As Point, ByVal EndingPoint As Point)
                Me.Name = Name
                Me.StartingPoint = StartingPoint
                Me.EndingPoint = EndingPoint
            End Sub
        End Class

        ''' <summary>
        ''' The tool only raises these events, and handlers do the plotting. PlotSet passes every
        ''' line of the active set.
        ''' </summary>
        Public Event Plot(ByVal Chord As LineAnnotation)
        Public Event PlotSet(ByVal Chord As List(Of LineAnnotation))

        Private ReadOnly mViewer As AnnotateViewer
        ''' <summary>
        ''' Each set is a layer this tool added to the viewer; its index in this list is the set
        ''' number. mActiveSet is -1 exactly when there are no sets, and NewSet and ClearSets keep
        ''' the two in step.
        ''' </summary>
        Private ReadOnly mSets As New List(Of Layer)
        Private mActiveSet As Integer = -1
        Private ReadOnly mMenuItem As ToolStripMenuItem

        Public Sub New(ByVal Viewer As AnnotateViewer)
            Me.New(Viewer, New ToolStripMenuItem("Chord"))
        End Sub

        ''' <summary>
        ''' Clone needs this constructor to reuse a caller's menu item. Clearing its drop-down items
        ''' first stops a reused item from getting a second set of entries.
        ''' </summary>
        Private Sub New(ByVal Viewer As AnnotateViewer, ByVal Item As ToolStripMenuItem)
            mViewer = Viewer
            mMenuItem = Item
            mMenuItem.Name = "ChordTool"
            mMenuItem.DropDownItems.Clear()
            Dim add As New ToolStripMenuItem("Add Chord")
            For Each c As PredefinedChordValue In [Enum].GetValues(GetType(PredefinedChordValue))
                ' Copying into a local gives each menu lambda its own kind.
                Dim v As PredefinedChordValue = c
                add.DropDownItems.Add(c.ToString, Nothing, Sub(s, e) AddChord(v))
            Next
            mMenuItem.DropDownItems.Add(add)
            mMenuItem.DropDownItems.Add("New Set", Nothing, Sub(s, e) NewSet())
            mMenuItem.DropDownItems.Add("Plot Chord", Nothing, AddressOf Plot_Click)
            mMenuItem.DropDownItems.Add("Plot Set", Nothing, AddressOf PlotSet_Click)
            ' Deletes the selected chord of any set, or else the newest chord of the active set.
            mMenuItem.DropDownItems.Add("Delete Selected Chord", Nothing, Sub(s, e) If CurrentChord() IsNot Nothing Then CurrentChord().Layer.Remove(CurrentChord()))
            mMenuItem.DropDownItems.Add("Clear Sets", Nothing, Sub(s, e) ClearSets())
        End Sub

        Public ReadOnly Property ContextMenuStripItem() As ToolStripMenuItem
            Get
                Return mMenuItem
            End Get
        End Property

        Public ReadOnly Property SetCount() As Integer
            Get
                Return mSets.Count
            End Get
        End Property

        ''' <summary>The index of the set that new chords go to and that Plot Set and SaveSet use.</summary>
        Public Property ActiveSet() As Integer
            Get
                Return mActiveSet
            End Get
            Set(ByVal value As Integer)
                ' Only existing indexes are accepted, so the -1 "no sets" state can be reached
                ' only through ClearSets.
                If value < 0 OrElse value >= mSets.Count Then Throw New ArgumentOutOfRangeException("ActiveSet")
                mActiveSet = value
            End Set
        End Property

        ''' <summary>The layer of the active set; Nothing without sets.</summary>
        Public ReadOnly Property ActiveSetLayer() As Layer
            Get
                Return If(mActiveSet < 0, Nothing, mSets(mActiveSet))
            End Get
        End Property

        Private Sub NewSet()
            ' Names count from the current number of sets, so after ClearSets numbering restarts
            ' at "Chord Set 1".
            Dim l As New Layer("Chord Set " & (mSets.Count + 1))
            mSets.Add(l)
            mViewer.Annotations.Layers.Add(l)
            ' A new set always becomes the active one.
            mActiveSet = mSets.Count - 1
        End Sub

        Private Sub ClearSets()
            For Each l As Layer In mSets
                ' Only this tool's layers are removed; other annotation layers on the viewer stay.
                mViewer.Annotations.Layers.Remove(l)
            Next
            mSets.Clear()
            mActiveSet = -1
        End Sub

        ''' <summary>Adds a chord (a predefined line across the image) to the active set.</summary>
        Private Sub AddChord(ByVal Kind As PredefinedChordValue)
            If mViewer.Image Is Nothing Then Return
            ' w and h are the last pixel indexes. For a 640×480 image, w = 639 and h = 479, so
            ' Horizontal runs from (0, 239) to (639, 239).
            Dim w As Integer = mViewer.Image.Width - 1, h As Integer = mViewer.Image.Height - 1
            Dim a As Point, b As Point
            Select Case Kind
                Case PredefinedChordValue.Horizontal : a = New Point(0, h \ 2) : b = New Point(w, h \ 2)
                Case PredefinedChordValue.Vertical : a = New Point(w \ 2, 0) : b = New Point(w \ 2, h)
                Case PredefinedChordValue.MajorDiagonal : a = New Point(0, 0) : b = New Point(w, h)
                Case PredefinedChordValue.MinorDiagonal : a = New Point(0, h) : b = New Point(w, 0)
                Case PredefinedChordValue.Top : a = New Point(0, 0) : b = New Point(w, 0)
                Case PredefinedChordValue.Bottom : a = New Point(0, h) : b = New Point(w, h)
                Case PredefinedChordValue.Left : a = New Point(0, 0) : b = New Point(0, h)
                Case PredefinedChordValue.Right : a = New Point(w, 0) : b = New Point(w, h)
                ' The default line runs from a quarter to three quarters of the image; * binds
                ' before \. For 640×480 that is (159, 119) to (479, 359).
                Case Else : a = New Point(w \ 4, h \ 4) : b = New Point(3 * w \ 4, 3 * h \ 4)
            End Select
            ' The chord's label is the enum name, for example "Vertical".
            AddLine(New ChordInfo(Kind.ToString, a, b))
        End Sub

        Private Sub AddLine(ByVal Chord As ChordInfo)
            ' Adding a chord with no sets first creates "Chord Set 1".
            If mActiveSet < 0 Then NewSet()
            Dim line As New LineAnnotation(Chord.StartingPoint, Chord.EndingPoint)
            line.LineLabel.Text = Chord.Name
            mSets(mActiveSet).Add(line)
            ' The new line becomes the only selected annotation, so CurrentChord, Plot Chord and
            ' Delete act on it next.
            For Each other As Annotation In mViewer.Annotations.SelectedAnnotations
                other.Selected = False
            Next
            mViewer.Annotations.ActiveAnnotation = line
        End Sub

        ''' <summary>The selected chord, else the newest chord of the active set.</summary>
        Private Function CurrentChord() As LineAnnotation
            ' A selected line counts if it sits in any of this tool's sets, not only the active
            ' one. Lines in other layers are ignored.
            Dim active As LineAnnotation = TryCast(mViewer.Annotations.ActiveAnnotation, LineAnnotation)
            If active IsNot Nothing AndAlso mSets.Contains(active.Layer) Then Return active
            If ActiveSetLayer Is Nothing Then Return Nothing
            Return ActiveSetLayer.OfType(Of LineAnnotation).LastOrDefault
        End Function

        Private Sub Plot_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim chord As LineAnnotation = CurrentChord()
            If chord IsNot Nothing Then RaiseEvent Plot(chord)
        End Sub

        Private Sub PlotSet_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Nothing is raised without an active set or when its layer is empty.
            If ActiveSetLayer Is Nothing OrElse ActiveSetLayer.Count = 0 Then Return
            RaiseEvent PlotSet(ActiveSetLayer.OfType(Of LineAnnotation).ToList)
        End Sub

        ''' <summary>Writes the active set: &lt;ChordSet&gt; with one &lt;Chord Name X1 Y1 X2 Y2/&gt; a chord.</summary>
        Public Sub SaveSet(ByVal Filename As String)
            ' There must be an active set, because ActiveSetLayer is Nothing otherwise.
            Dim doc As New XmlDocument
            Dim root As XmlElement = doc.CreateElement("ChordSet")
            doc.AppendChild(root)
            For Each line As LineAnnotation In ActiveSetLayer.OfType(Of LineAnnotation)()
                Dim c As XmlElement = doc.CreateElement("Chord")
                c.SetAttribute("Name", line.LineLabel.Text)
                ' CInt rounds the Single coordinates to whole pixels, so a saved chord can move by
                ' up to half a pixel.
                c.SetAttribute("X1", CInt(line.StartPoint.X).ToString)
                c.SetAttribute("Y1", CInt(line.StartPoint.Y).ToString)
                c.SetAttribute("X2", CInt(line.EndPoint.X).ToString)
                c.SetAttribute("Y2", CInt(line.EndPoint.Y).ToString)
                root.AppendChild(c)
            Next
            doc.Save(Filename)
        End Sub

        ''' <summary>The chords of a chord-set file that SaveSet wrote.</summary>
        Public Shared Function Chords(ByVal Filename As String) As List(Of ChordInfo)
            Dim doc As New XmlDocument
            doc.Load(Filename)
            Dim list As New List(Of ChordInfo)
            ' GetElementsByTagName also finds Chord elements nested deeper. A missing coordinate
            ' attribute reads as an empty string, which CInt cannot convert.
            For Each c As XmlElement In doc.DocumentElement.GetElementsByTagName("Chord")
                list.Add(New ChordInfo(c.GetAttribute("Name"), New Point(CInt(c.GetAttribute("X1")), CInt(c.GetAttribute("Y1"))),
                                       New Point(CInt(c.GetAttribute("X2")), CInt(c.GetAttribute("Y2")))))
            Next
            Return list
        End Function

        ''' <summary>
        ''' Which predefined chord a line on an image of the given size is: its ends within 2 % of
        ''' the image size (at least a pixel) of the predefined chord's ends, in either direction.
        ''' </summary>
        Public Shared Function ChordType(ByVal ImageSize As Size, ByVal Chord As ChordInfo) As PredefinedChordValue
            Dim w As Integer = ImageSize.Width - 1, h As Integer = ImageSize.Height - 1
            ' For a 640×480 image the tolerance is Max(1, 0.02·640) = 12.8 pixels.
            Dim tol As Double = Math.Max(1, 0.02 * Math.Max(ImageSize.Width, ImageSize.Height))
            Dim ends As New Dictionary(Of PredefinedChordValue, Point()) From {
                {PredefinedChordValue.Horizontal, {New Point(0, h \ 2), New Point(w, h \ 2)}},
                {PredefinedChordValue.Vertical, {New Point(w \ 2, 0), New Point(w \ 2, h)}},
                {PredefinedChordValue.MajorDiagonal, {New Point(0, 0), New Point(w, h)}},
                {PredefinedChordValue.MinorDiagonal, {New Point(0, h), New Point(w, 0)}},
                {PredefinedChordValue.Top, {New Point(0, 0), New Point(w, 0)}},
                {PredefinedChordValue.Bottom, {New Point(0, h), New Point(w, h)}},
                {PredefinedChordValue.Left, {New Point(0, 0), New Point(0, h)}},
                {PredefinedChordValue.Right, {New Point(w, 0), New Point(w, h)}}}
            ' Each axis is compared on its own, so "near" means inside a square of side 2·tol
            ' around the point.
            Dim near = Function(p As Point, q As Point) Math.Abs(p.X - q.X) <= tol AndAlso Math.Abs(p.Y - q.Y) <= tol
            ' The first entry whose ends match in either direction is returned. On 640×480, a line
            ' from (3, 240) to (636, 238) matches Horizontal, whose ends are (0, 239) and (639,
            ' 239).
            For Each kv In ends
                If (near(Chord.StartingPoint, kv.Value(0)) AndAlso near(Chord.EndingPoint, kv.Value(1))) OrElse
                   (near(Chord.StartingPoint, kv.Value(1)) AndAlso near(Chord.EndingPoint, kv.Value(0))) Then Return kv.Key
            Next
            ' Lines matching no entry, including the quarter-to-three-quarter line AddChord draws
            ' for Custom, come back as Custom.
            Return PredefinedChordValue.Custom
        End Function

        Public Function Clone(ByVal Viewer As AnnotateViewer, ByVal Item As ToolStripMenuItem) As ChordTool
            ' Rebuilding each set through NewSet and AddLine puts new layers and lines into the
            ' new viewer, so the two tools share no layers.
            Dim copy As New ChordTool(Viewer, If(Item, New ToolStripMenuItem("Chord")))
            For Each l As Layer In mSets
                copy.NewSet()
                For Each line As LineAnnotation In l.OfType(Of LineAnnotation)()
                    ' The line's PointF ends are rounded to whole pixels.
                    copy.AddLine(New ChordInfo(line.LineLabel.Text, Point.Round(line.StartPoint), Point.Round(line.EndPoint)))
                Next
            Next
            ' The copy has as many sets as this tool, so the index is valid there. Without it, the
            ' last set would stay active from NewSet.
            If mActiveSet >= 0 Then copy.mActiveSet = mActiveSet
            Return copy
        End Function
    End Class

End Namespace
