Namespace VelmeRel.Controls

    ''' <summary>
    ''' A scrolling grid of image thumbnails with their file names. LoadFiles fills it, raising
    ''' LoadStart, Loading (percent) and Loaded.
    ''' </summary>
    Public Class ThumbnailViewer
        Inherits UserControl

        ''' <summary>
        ''' Raised on a double-click with the first entry of the list's selected indices, which is
        ''' also the file's position in Filename, because items are added in file order.
        ''' </summary>
        Public Event ItemDoubleClick(ByVal sender As Object, ByVal ItemIndex As Integer)
        Public Event LoadStart(ByVal sender As Object)
        Public Event Loading(ByVal sender As Object, ByVal PercentComplete As Integer)
        Public Event Loaded(ByVal sender As Object)
        Public Event SelectedItemsChanged(ByVal sender As Object, ByVal PreviousSelectedIndices As List(Of Integer), ByVal CurrentSelectedIndices As List(Of Integer))

        ''' <summary>
        ''' WithEvents lets the Handles clauses below attach to the list's DoubleClick, KeyDown and
        ''' SelectedIndexChanged events.
        ''' </summary>
        Private WithEvents lvwThumbs As New ListView
        Private ReadOnly imlThumbs As New ImageList
        ''' <summary>
        ''' Paths in the order shown; after LoadFiles, item i, image i and mFiles(i) refer to the
        ''' same file.
        ''' </summary>
        Private ReadOnly mFiles As New List(Of String)
        ''' <summary>
        ''' The selection reported last, handed to handlers as the previous one; it starts empty.
        ''' </summary>
        Private mPreviousSelection As New List(Of Integer)

        Public Sub New()
            imlThumbs.ColorDepth = ColorDepth.Depth24Bit
            ' Default thumbnail size of 175 by 110 pixels; Thumbsize changes it.
            imlThumbs.ImageSize = New Size(175, 110)
            lvwThumbs.LargeImageList = imlThumbs
            lvwThumbs.View = View.LargeIcon
            lvwThumbs.Dock = DockStyle.Fill
            Controls.Add(lvwThumbs)
        End Sub

        Public Property Thumbsize() As Size
            Get
                Return imlThumbs.ImageSize
            End Get
            Set(ByVal value As Size)
                ' Each side is capped at 256 pixels, so 300 by 200 becomes 256 by 200.
                imlThumbs.ImageSize = New Size(Math.Min(value.Width, 256), Math.Min(value.Height, 256))
                ' The thumbnails are rebuilt at the new size from a copy of mFiles, because
                ' LoadFiles clears mFiles before reading its argument; passing mFiles itself would
                ' load nothing.
                If mFiles.Count > 0 Then LoadFiles(New List(Of String)(mFiles))
            End Set
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mFiles.Count
            End Get
        End Property

        Public ReadOnly Property Filename(ByVal Index As Integer) As String
            Get
                Return mFiles(Index)
            End Get
        End Property

        Public Property SelectedIndices() As List(Of Integer)
            Get
                ' A new list on each read, so callers and handlers can keep it without it changing
                ' under them.
                Dim l As New List(Of Integer)
                For Each i As Integer In lvwThumbs.SelectedIndices
                    l.Add(i)
                Next
                Return l
            End Get
            Set(ByVal value As List(Of Integer))
                ' Indices outside the current items are skipped; an empty list clears the
                ' selection.
                lvwThumbs.SelectedIndices.Clear()
                For Each i As Integer In value
                    If i >= 0 AndAlso i < lvwThumbs.Items.Count Then lvwThumbs.SelectedIndices.Add(i)
                Next
            End Set
        End Property

        ''' <summary>Shows a thumbnail of each image file, in the given order.</summary>
        Public Sub LoadFiles(ByVal Files As List(Of String))
            RaiseEvent LoadStart(Me)
            ' The item, image and path lists are cleared together so their indices restart at 0 in
            ' step.
            lvwThumbs.Items.Clear()
            imlThumbs.Images.Clear()
            mFiles.Clear()
            For i As Integer = 0 To Files.Count - 1
                ' The Using disposes the loaded image once the scaled copy exists, so the file is
                ' not kept open; a file that cannot be read as an image throws out of the loop,
                ' leaving the earlier thumbnails shown and Loaded unraised.
                Using img As Image = Image.FromFile(Files(i))
                    ' The bitmap is stretched to ImageSize without keeping its aspect ratio.
                    imlThumbs.Images.Add(New Bitmap(img, imlThumbs.ImageSize))
                End Using
                mFiles.Add(Files(i))
                ' Image index i matches the image just added, since the image list was cleared
                ' first.
                lvwThumbs.Items.Add(IO.Path.GetFileName(Files(i)), i)
                ' Percent of files done, rounded by CInt: for 3 files it goes 33, 67, 100. With no
                ' files the loop never runs, so the division is never reached.
                RaiseEvent Loading(Me, CInt((i + 1) * 100 / Files.Count))
            Next
            RaiseEvent Loaded(Me)
        End Sub

        Private Sub lvwThumbs_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvwThumbs.DoubleClick
            If lvwThumbs.SelectedIndices.Count > 0 Then RaiseEvent ItemDoubleClick(Me, lvwThumbs.SelectedIndices(0))
        End Sub

        Private Sub lvwThumbs_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lvwThumbs.KeyDown
            ' Passes keys pressed in the list on as this control's own KeyDown event.
            OnKeyDown(e)
        End Sub

        Private Sub lvwThumbs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvwThumbs.SelectedIndexChanged
            ' Current becomes the next call's previous list; each read of SelectedIndices builds a
            ' fresh list, so the list a handler received as current is not changed later.
            Dim Current As List(Of Integer) = SelectedIndices
            RaiseEvent SelectedItemsChanged(Me, mPreviousSelection, Current)
            mPreviousSelection = Current
        End Sub
    End Class

    ''' <summary>A grid that edits the elements of a two-dimensional array within given limits.</summary>
    Public Class ArrayElementEditor
        Inherits UserControl

        ''' <summary>
        ''' Chooses the display format only: Integer shows no decimals, Single shows DecimalPlaces.
        ''' </summary>
        Public Enum ElementStyleValue
            [Single]
            [Integer]
        End Enum

        Private ReadOnly grdElements As New DataGridView
        Private ReadOnly mStyle As ElementStyleValue
        ''' <summary>
        ''' The caller's array itself, not a copy, so edits are written straight into it.
        ''' </summary>
        Private ReadOnly mArray As Single(,)
        Private mDecimalPlaces As Integer
        ''' <summary>
        ''' The limits start at the whole Single range, so until they are set any parsable number is
        ''' accepted.
        ''' </summary>
        Private mMinimum As Single = Single.MinValue
        Private mMaximum As Single = Single.MaxValue

        Public Sub New(ByVal Style As ElementStyleValue, ByVal Owner As Form, ByVal Array As Single(,))
            mStyle = Style
            mArray = Array
            grdElements.Dock = DockStyle.Fill
            grdElements.AllowUserToAddRows = False
            grdElements.RowHeadersVisible = False
            grdElements.ColumnHeadersVisible = False
            ' Columns follow the array's second dimension and rows its first, so element (r, c) is
            ' shown in row r, cell c.
            For c As Integer = 0 To Array.GetLength(1) - 1
                grdElements.Columns.Add("c" & c, "")
                grdElements.Columns(c).Width = 50
            Next
            For r As Integer = 0 To Array.GetLength(0) - 1
                grdElements.Rows.Add()
            Next
            Controls.Add(grdElements)
            ' 50 pixels per column and 24 per row plus a 4-pixel border: a 3 by 4 array gives a
            ' 204 by 76 control.
            Size = New Size(Array.GetLength(1) * 50 + 4, Array.GetLength(0) * 24 + 4)
            AddHandler grdElements.CellValidating, AddressOf Cell_Validating
            AddHandler grdElements.CellEndEdit, AddressOf Cell_EndEdit
            ShowValues()
        End Sub

        Public Property DecimalPlaces() As Integer
            Get
                Return mDecimalPlaces
            End Get
            Set(ByVal value As Integer)
                mDecimalPlaces = value
                ' Re-formats every cell at once with the new number of decimals.
                ShowValues()
            End Set
        End Property

        Public Property MinimumAllowableValue() As Single
            Get
                Return mMinimum
            End Get
            Set(ByVal value As Single)
                ' New limits apply to later edits only; values already in the array are not
                ' checked again.
                mMinimum = value
            End Set
        End Property

        Public Property MaximumAllowableValue() As Single
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Single)
                mMaximum = value
            End Set
        End Property

        Private Sub ShowValues()
            ' Single style with 2 decimal places uses "F2", showing 1.5 as "1.50"; Integer style
            ' always uses "F0", whatever DecimalPlaces holds.
            Dim fmt As String = If(mStyle = ElementStyleValue.Integer, "F0", "F" & mDecimalPlaces)
            For r As Integer = 0 To mArray.GetLength(0) - 1
                For c As Integer = 0 To mArray.GetLength(1) - 1
                    grdElements.Rows(r).Cells(c).Value = mArray(r, c).ToString(fmt)
                Next
            Next
        End Sub

        Private Sub Cell_Validating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            Dim v As Single
            ' Cancelling keeps the cell in edit mode until its text parses as a Single within the
            ' limits; parsing uses the current culture, the same one ShowValues formats with.
            If Not Single.TryParse(CStr(e.FormattedValue), v) OrElse v < mMinimum OrElse v > mMaximum Then e.Cancel = True
        End Sub

        Private Sub Cell_EndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            ' Runs only after Cell_Validating accepted the text, so Parse does not fail here; in
            ' Integer style the value is stored as parsed, fraction included, and only the display
            ' is rounded.
            mArray(e.RowIndex, e.ColumnIndex) = Single.Parse(CStr(grdElements.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
            ' Reformats the edited cell too, so "2.5" shows as "2.50" with 2 decimal places.
            ShowValues()
        End Sub
    End Class

End Namespace
