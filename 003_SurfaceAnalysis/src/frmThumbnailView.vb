' Shows the image files of a folder as a grid of thumbnails inside an MDI child form and opens a
' modal viewer for the image the user picks. The ThumbnailViewer control, created in the
' constructor, raises load, selection, double-click and key events; this form turns them into
' status bar text, a progress bar and calls to ShowImage. ShowImage saves the chosen index, fills
' the viewer and blocks until it closes. While it is open, the viewer's NextImage and
' PreviousImage events move SelectedIndex with wraparound. The nested FileFilter class records
' which kinds of result image are wanted and turns them into a semicolon-separated wildcard
' pattern.
Imports VelmeRel.Controls
Imports System.IO

Public Class frmThumbnailView
    Implements IThumbnails

#Region "Private declarations"
    ''' <summary>
    ''' Created once in the constructor and reused for every load. Each LoadStart hands it to a new
    ''' StatusBarChild, and the Loading events write percentages straight into it.
    ''' </summary>
    Private myProgressBar As ProgressBar
    ''' <summary>
    ''' Created in LoadStart and disposed in Loaded, so the viewer must raise those two events in
    ''' that order.
    ''' </summary>
    Private myStatusBarChild As StatusBarChild
    Private ThumbIndexToSelect As Integer
    Private mSelectedFile As String
    Private mSourceFolder As String
    ''' <summary>
    ''' Written only by the double-click and Enter handlers, just before they call ShowImage.
    ''' </summary>
    Private mSelectedIndex As Integer
    Private mThumbnailSize As ThumbnailSizeValue
    ''' <summary>
    ''' Created on the first ShowImage and kept for later calls, so its NextImage and PreviousImage
    ''' handlers stay wired for the life of this form.
    ''' </summary>
    Private WithEvents myImageDisplay As IImageDisplay
    Private myFileFilter As FileFilter
#End Region

#Region "Properties"
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below bind to the instance assigned in the
    ''' constructor.
    ''' </summary>
    Private WithEvents myThumbnailViewer As VelmeRel.Controls.ThumbnailViewer
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        myProgressBar = New ProgressBar
        myProgressBar.Visible = True
        ' PercentComplete is assigned without scaling, so a Maximum of 100 makes a value of 100
        ' fill the bar.
        myProgressBar.Maximum = 100

        myThumbnailViewer = New VelmeRel.Controls.ThumbnailViewer
        Me.Controls.Add(myThumbnailViewer)
        myThumbnailViewer.Dock = DockStyle.Fill

        ' Must come after the viewer is created, because the setter writes Thumbsize on
        ' myThumbnailViewer.
        ThumbnailSize = ThumbnailSizeValue.Medium

        ' Passing True enables every category, so Pattern starts out listing every known suffix.
        myFileFilter = New FileFilter(True)
    End Sub

    Public Property SourceFolder() As String Implements IThumbnails.SourceFolder
        Get
            Return mSourceFolder
        End Get
        Set(ByVal Value As String)
            mSourceFolder = Value
        End Set
    End Property

    Public Property SelectedFile() As String Implements IThumbnails.SelectedFile
        Get
            Return mSelectedFile
        End Get
        Set(ByVal Value As String)
            mSelectedFile = Value
        End Set
    End Property

    Public Property SelectedIndex() As Integer Implements IThumbnails.SelectedIndex
        Get
            ' Gives -1 when nothing or more than one item is selected. Callers that pass the
            ' result to Filename depend on there being exactly one selection.
            If myThumbnailViewer.SelectedIndices.Count = 1 Then
                Return myThumbnailViewer.SelectedIndices(0)
            Else
                Return -1
            End If

        End Get
        Set(ByVal Value As Integer)
            ' Replaces the whole selection with this one index. The value is not range-checked
            ' here.
            Dim mySelectedIndicies As New List(Of Integer)
            mySelectedIndicies.Add(Value)
            myThumbnailViewer.SelectedIndices = mySelectedIndicies
        End Set
    End Property
    Enum ThumbnailSizeValue
        Small
        Medium
        Large
    End Enum
    Public Property ThumbnailSize() As ThumbnailSizeValue Implements IThumbnails.ThumbnailSize
        Get
            Return mThumbnailSize
        End Get
        Set(ByVal Value As ThumbnailSizeValue)
            mThumbnailSize = Value
            ' Maps each size to fixed pixel dimensions. A value outside the three cases is still
            ' stored in mThumbnailSize but leaves Thumbsize unchanged.
            Select Case Value
                Case ThumbnailSizeValue.Large
                    myThumbnailViewer.Thumbsize = New System.Drawing.Size(305, 196)
                Case ThumbnailSizeValue.Medium
                    myThumbnailViewer.Thumbsize = New System.Drawing.Size(224, 143)
                Case ThumbnailSizeValue.Small
                    myThumbnailViewer.Thumbsize = New System.Drawing.Size(175, 110)
            End Select

        End Set
    End Property

    Public Property FileFilterSettings() As FileFilter Implements IThumbnails.FileFilterSettings
        Get
            Return myFileFilter
        End Get
        Set(ByVal Value As FileFilter)
            myFileFilter = Value
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Sets the maximized state before showing the form, so a maximized form never appears first at
    ''' normal size.
    ''' </summary>
    Public Overloads Sub Show(ByVal Maximize As Boolean) Implements IThumbnails.Show
        If Maximize Then
            Me.WindowState = FormWindowState.Maximized
        End If
        MyBase.Show()
    End Sub
    ''' <summary>
    ''' Passes straight through to the base form. The phase-image handler later casts this value to
    ''' frmMain.
    ''' </summary>
    Public Overloads Property MdiParent() As System.Windows.Forms.Form Implements IThumbnails.MdiParent
        Get
            Return MyBase.MdiParent
        End Get
        Set(ByVal Value As System.Windows.Forms.Form)
            MyBase.MdiParent = Value
        End Set
    End Property

    Public Overloads Property Size() As System.Drawing.Size Implements IThumbnails.Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal Value As System.Drawing.Size)
            MyBase.Size = Value
        End Set
    End Property

    Public Overloads Property Location() As System.Drawing.Point Implements IThumbnails.Location
        Get
            Return MyBase.Location
        End Get
        Set(ByVal Value As System.Drawing.Point)
            MyBase.Location = Value
        End Set
    End Property
    ''' <summary>
    ''' Each of the three size handlers checks its own item and clears the other two, so only one
    ''' size is ever checked.
    ''' </summary>
    Private Sub SmallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallToolStripMenuItem.Click
        SmallToolStripMenuItem.Checked = True
        MediumToolStripMenuItem.Checked = False
        LargeToolStripMenuItem.Checked = False
        ThumbnailSize = ThumbnailSizeValue.Small
    End Sub

    Private Sub MediumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediumToolStripMenuItem.Click
        MediumToolStripMenuItem.Checked = True
        LargeToolStripMenuItem.Checked = False
        SmallToolStripMenuItem.Checked = False
        ThumbnailSize = ThumbnailSizeValue.Medium
    End Sub

    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click

        LargeToolStripMenuItem.Checked = True
        MediumToolStripMenuItem.Checked = False
        SmallToolStripMenuItem.Checked = False
        ThumbnailSize = ThumbnailSizeValue.Large
    End Sub

    Private Sub RefreshThumbnailView()

    End Sub

    ''' <summary>
    ''' ShowImage reads the file through the SelectedIndex property rather than ItemIndex, so it
    ''' depends on the viewer's selection holding just the double-clicked item.
    ''' </summary>
    Private Sub myThumbnailViewer_ItemDoubleClick(ByVal sender As Object, ByVal ItemIndex As Integer) Handles myThumbnailViewer.ItemDoubleClick
        mSelectedIndex = ItemIndex
        ShowImage()
    End Sub

    Private Sub myThumbnailViewer_KeyDown(sender As Object, e As KeyEventArgs) Handles myThumbnailViewer.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter acts only when exactly one item is selected. With several items selected,
                ' nothing happens.
                If myThumbnailViewer.SelectedIndices.Count = 1 Then
                    mSelectedIndex = myThumbnailViewer.SelectedIndices(0)
                    ShowImage()
                    MsgBox("Item: " & myThumbnailViewer.SelectedIndices(0).ToString)
                End If

        End Select
    End Sub

    Private Sub ShowImage()
        If myImageDisplay Is Nothing Then
            myImageDisplay = New frmImageDisplay
        End If
        ' For example, the third of 12 files, C:\img\a_3D.jpg, gives the title "a_3D.jpg (3/12)".
        Dim ImageFile As String = myThumbnailViewer.Filename(SelectedIndex)
        myImageDisplay.Title = System.IO.Path.GetFileName(ImageFile) & " (" _
                               & (SelectedIndex + 1).ToString & "/" & myThumbnailViewer.Count & ")"
        myImageDisplay.Image = Image.FromFile(ImageFile)
        ' Blocks here until the viewer closes. Meanwhile the NextImage and PreviousImage handlers
        ' below change SelectedIndex and the displayed image.
        myImageDisplay.ShowDialog()

        ' Runs only after the modal viewer closes. It resets the selection to the index stored when
        ' the viewer was opened, not to the image last stepped to in the viewer.
        SelectedIndex = mSelectedIndex

    End Sub

    Private Sub myThumbnailViewer_LoadStart(ByVal sender As Object) Handles myThumbnailViewer.LoadStart
        sbpImageName.Text = "Loading"

        myStatusBarChild = New StatusBarChild(myProgressBar, StatusBar1, 1, 2)
        Me.Cursor = Cursors.WaitCursor
        ' Lets the "Loading" text and the wait cursor paint before the viewer goes on loading.
        Application.DoEvents()

    End Sub

    Private Sub myThumbnailViewer_Loading(ByVal sender As Object, ByVal PercentComplete As Integer) Handles myThumbnailViewer.Loading
        myProgressBar.Value = PercentComplete
    End Sub

    ''' <summary>
    ''' Undoes the LoadStart setup: it removes the progress child, shows the final count and
    ''' restores the cursor.
    ''' </summary>
    Private Sub myThumbnailViewer_Loaded(ByVal sender As Object) Handles myThumbnailViewer.Loaded
        myStatusBarChild.Dispose()
        sbpImageCount.Text = "Image Count: " & myThumbnailViewer.Count
        Me.Cursor = Cursors.Default
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Lets the menu open only for a single selection whose file name ends in one of the listed
    ''' suffixes. Any other selection cancels the menu.
    ''' </summary>
    Private Sub myContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles myContextMenuStrip.Opening
        Dim Suffix As String
        Dim n As Integer = myThumbnailViewer.SelectedIndices.Count
        If n = 1 Then
            Dim ImageFile As String = myThumbnailViewer.Filename(myThumbnailViewer.SelectedIndices(0))
            ' The suffix runs from the last underscore in the full path to its end. So run_3D.jpg
            ' gives "_3D.jpg" and the menu opens, run_msk.tif gives "_msk.tif" and it is
            ' cancelled, and a path with no underscore gives "" and it is cancelled.
            Suffix = If(ImageFile.LastIndexOf("_") >= 0, ImageFile.Substring(ImageFile.LastIndexOf("_")), "")
            Select Case Suffix
                Case "_ph.tif"
                Case "_ph.bmp"
                Case "_3D.bmp"
                Case "_3D.jpg"
                Case "_ctr.bmp"
                Case "_ctr.jpg"
                Case "_dia.bmp"
                Case "_dia.jpg"
                Case "_crd.bmp"
                Case "_crd.jpg"
                Case Else
                    e.Cancel = True
            End Select
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub myThumbnailViewer_SelectedItemsChanged(ByVal sender As Object, ByVal PreviousSelectedIndices As System.Collections.Generic.List(Of Integer), ByVal CurrentSelectedIndices As System.Collections.Generic.List(Of Integer)) Handles myThumbnailViewer.SelectedItemsChanged
        ' With two or more items selected there is no matching case, so the status text keeps
        ' whatever it last showed.
        Select Case CurrentSelectedIndices.Count
            Case 0
                sbpImageName.Text = ""
            Case 1
                sbpImageName.Text = Path.GetFileName(myThumbnailViewer.Filename(CurrentSelectedIndices(0)))
        End Select

    End Sub

    ''' <summary>
    ''' Uses -1 for no match, the same convention as the SelectedIndex getter.
    ''' </summary>
    Public Function GetThumbIndexForFilename(ByVal ThumbFilename As String) As Integer
        If myThumbnailViewer.Count > 0 Then
            For i As Integer = 0 To myThumbnailViewer.Count - 1

            Next
        End If
        Return -1
    End Function

    Private Sub AdjustThumbnailDisplayPosition(ByVal ThumbnailIndex As Integer)

    End Sub

    ''' <summary>
    ''' Wraps at the end of the list: with a Count of 5, index 4 moves to 0. Setting SelectedIndex
    ''' also moves the grid's selection, so the thumbnails follow the viewer.
    ''' </summary>
    Private Sub myImageDisplay_NextImage() Handles myImageDisplay.NextImage
        If SelectedIndex = myThumbnailViewer.Count - 1 Then
            SelectedIndex = 0
        Else
            SelectedIndex = SelectedIndex + 1
        End If
        Dim ImageFile As String = myThumbnailViewer.Filename(SelectedIndex)
        myImageDisplay.Title = System.IO.Path.GetFileName(ImageFile) & " (" _
                               & (SelectedIndex + 1).ToString & "/" & myThumbnailViewer.Count & ")"
        myImageDisplay.Image = Image.FromFile(ImageFile)
    End Sub

    ''' <summary>
    ''' Wraps at the start of the list: with a Count of 5, index 0 moves to 4.
    ''' </summary>
    Private Sub myImageDisplay_PreviousImage() Handles myImageDisplay.PreviousImage
        If SelectedIndex = 0 Then
            SelectedIndex = myThumbnailViewer.Count - 1
        Else
            SelectedIndex = SelectedIndex - 1
        End If
        Dim ImageFile As String = myThumbnailViewer.Filename(SelectedIndex)
        myImageDisplay.Title = System.IO.Path.GetFileName(ImageFile) & " (" _
        & (SelectedIndex + 1).ToString & "/" & myThumbnailViewer.Count & ")"
        myImageDisplay.Image = Image.FromFile(ImageFile)

    End Sub


    Private Sub SelectThumbnailFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectThumbnailFolderToolStripMenuItem.Click
        'Invoke the browse for folder dialog
        LaunchBrowseForFolderDialog()
    End Sub
    ''' <summary>
    ''' Opens at the current folder when it exists; Directory.Exists is False for an empty or
    ''' Nothing path. Only OK replaces mSourceFolder, and Cancel leaves it as it was.
    ''' </summary>
    Private Sub LaunchBrowseForFolderDialog()
        Using mFolderNavigate As New System.Windows.Forms.FolderBrowserDialog
            mFolderNavigate.Description = "Select the folder containing the images to view:"
            If System.IO.Directory.Exists(mSourceFolder) Then
                mFolderNavigate.SelectedPath = mSourceFolder
            End If
            If mFolderNavigate.ShowDialog = Windows.Forms.DialogResult.OK Then
                mSourceFolder = mFolderNavigate.SelectedPath
            Else
                Return
            End If
        End Using
    End Sub

    Private Sub FileFilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileFilterToolStripMenuItem.Click
        ' The dialog receives the current settings. They are replaced, and the view refreshed,
        ' only when the dialog returns OK.
        Dim myFileFilterDialog As IThumbnailFileFilter = New frmThumbnailFileFilter(myFileFilter)
        If myFileFilterDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            myFileFilter = myFileFilterDialog.FilterSettings
            Me.RefreshThumbnailView()
        End If
    End Sub

    ''' <summary>
    ''' A selected file that is already a phase image is opened as it is. Any other file has its
    ''' last underscore part replaced by _ph.tif in the same folder, and only the .tif form is
    ''' looked for.
    ''' </summary>
    Private Sub ctxmnuLoadPhaseImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Reads SelectedIndices(0), so at least one item must be selected.
        Dim ImageFile As String = myThumbnailViewer.Filename(myThumbnailViewer.SelectedIndices(0))
        Dim PhaseImageFile As String
        If ImageFile.EndsWith("_ph.tif") Or _
           ImageFile.EndsWith("_ph.bmp") Then
            PhaseImageFile = ImageFile
        Else
            PhaseImageFile = Path.GetFileNameWithoutExtension(ImageFile)
            Dim ImageFolder As String = VelmeRel.Utility.Path.GetDirectoryName(ImageFile)
            Dim suffix As Integer
            Dim BaseName As String = System.IO.Path.GetFileNameWithoutExtension(ImageFile)
            ' Relies on the base name containing an underscore; with none, LastIndexOf returns -1
            ' and Remove throws. For example, D:\data\scan1_3D.jpg has the base name scan1_3D,
            ' which becomes scan1, giving D:\data\scan1_ph.tif.
            suffix = BaseName.LastIndexOf("_")
            BaseName = BaseName.Remove(suffix, BaseName.Length - suffix)
            PhaseImageFile = ImageFolder & "\" & BaseName & "_ph.tif"
        End If

        If File.Exists(PhaseImageFile) Then
            ' Opens the file through the MDI parent, which must be a frmMain for this cast to
            ' succeed.
            Dim x As frmMain = CType(MdiParent, frmMain)
            x.OpenFile(PhaseImageFile)
        Else
            MessageBox.Show("The corresponding phase image file" & vbCr & Path.GetFileName(PhaseImageFile) & vbCr & " was not found in this folder.", "Load Phase Image Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Holds six independent on/off choices. Pattern reads them each time it is called, so a change
    ''' takes effect on the next call.
    ''' </summary>
    Public Class FileFilter
        ''' <summary>
        ''' With SetAllToTrue False, every flag keeps the Boolean default of False.
        ''' </summary>
        Sub New(ByVal SetAllToTrue As Boolean)
            If SetAllToTrue Then
                m3D = True
                mDiagonal = True
                mChord = True
                mPhase = True
                mMask = True
                mLegend = True
            End If
        End Sub
        Private m3D As Boolean
        Private mDiagonal As Boolean
        Private mChord As Boolean
        Private mPhase As Boolean
        Private mMask As Boolean
        Private mLegend As Boolean

        Public Property _3D() As Boolean
            Get
                Return m3D
            End Get
            Set(ByVal Value As Boolean)
                m3D = Value
            End Set
        End Property

        Public Property Diagonal() As Boolean
            Get
                Return mDiagonal
            End Get
            Set(ByVal Value As Boolean)
                mDiagonal = Value
            End Set
        End Property

        Public Property Chord() As Boolean
            Get
                Return mChord
            End Get
            Set(ByVal Value As Boolean)
                mChord = Value
            End Set
        End Property

        Public Property Phase() As Boolean
            Get
                Return mPhase
            End Get
            Set(ByVal Value As Boolean)
                mPhase = Value
            End Set
        End Property

        Public Property Mask() As Boolean
            Get
                Return mMask
            End Get
            Set(ByVal Value As Boolean)
                mMask = Value
            End Set
        End Property

        Public Property Legend() As Boolean
            Get
                Return mLegend
            End Get
            Set(ByVal Value As Boolean)
                mLegend = Value
            End Set
        End Property

        Public Function Pattern() As String
            Dim mFilterPattern As String
            ' This first step assigns rather than appends, because mFilterPattern starts as
            ' Nothing and this is the first piece that can be added.
            If m3D Then mFilterPattern = "*_3D.bmp;*_3D.jpg;"
            If mDiagonal Then mFilterPattern &= "*_dia.bmp;*_dia.jpg;"
            If mChord Then mFilterPattern &= "*_crd.bmp;*_crd.jpg;"
            If mPhase Then mFilterPattern &= "*_ph.tif;*_ph.bmp;"
            ' The mask category adds only a tif pattern, unlike the others, which add two.
            If mMask Then mFilterPattern &= "*_msk.tif;"
            If mLegend Then mFilterPattern &= "*Legend*.bmp;*Legend*.jpg;"
            ' In VB, Nothing compares equal to "", so when no flag is set the fallback pattern is
            ' used. Otherwise the trailing semicolon is cut. For example, with only 3D and Phase
            ' set, the result is "*_3D.bmp;*_3D.jpg;*_ph.tif;*_ph.bmp".
            If mFilterPattern <> "" Then
                mFilterPattern = mFilterPattern.Remove(mFilterPattern.Length - 1, 1)
            Else
                mFilterPattern = "*.bmp;*.jpg;*.png;*.tif"
            End If
            Return mFilterPattern
        End Function

    End Class

#End Region


End Class
