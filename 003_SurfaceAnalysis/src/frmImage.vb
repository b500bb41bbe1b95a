' Shows one zenvetra_phase in an MDI child window, lets the user edit it and turns it into a
' displacement that the parent window plots. A constructor either reads a .zenvetra_phase file or
' takes a ready phase, and NewPhase then builds the viewer image, the crop, mask, chord and
' partition tools, the view and rotation menus and the size display. The first activation runs
' OnLoading, which applies the configured physical size, smoothing and analysis. Each edit
' (smooth, rotate, shift, crop, burn) first stores a snapshot in myUndoManager, then changes
' mZenvetraPhase and ends in frmImage_UndoAdded, which marks the window modified and rebuilds the
' undo menu. AnalyzePhase builds a masked copy, corrects it and stores mZenvetraDisplacement,
' which Analyze and the chord plot handlers pass to the parent window. On closing, the phase can
' be saved, and masks, partitions and chord sets are written to a timestamped folder.
Imports VelmeRel.Algorithms
Imports VelmeRel.Partitioning
Imports VelmeRel.Controls
Imports VelmeRel.Utility
Imports VelmeRel.Utility.Path
Imports VelmeRel.Utility.units.length
Imports VelmeRel.Utility.Files
Imports VelmeRel.Utility.units
Imports VelmeRel.Utility.Measurement
Imports VelmeRel.Utility.Threading
Imports VelmeRel.Utility.Imaging
Imports VelmeRel.Utility.Misc

Imports VelmeRel.Utility.Math
Imports VelmeRel.AtalasoftSupport

Imports VelmeRel.dotAnnotateExtensions

Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.Annotate
Imports Atalasoft.Imaging.ImageProcessing
Imports Atalasoft.Imaging.ImageProcessing.Transforms

''' <summary>
''' The form's state is held in these fields. mZenvetraPhase is the data being edited,
''' mZenvetraDisplacement is the last successful analysis, and the four tools keep the overlays
''' drawn on wvrDisplay. Most menu handlers change one of these and then refresh the viewer image
''' from the phase.
''' </summary>
Public Class frmImage

#Region "Events"

#Region "Layout"

    ''' <summary>
    ''' Event that is raised when any Undoable operation has done. 
    ''' </summary>
    ''' <remarks>
    ''' The functional item must be added before the event is raised: 
    '''             myUndoManager.AddUndo(mZenvetraPhase, "Smooth Phase")
    ''' </remarks>
    Public Event UndoAdded()

    ''' <summary>
    ''' Event that is raised when the image is reverted back to a previous state.
    ''' </summary>
    Public Event Undo()

#End Region

#Region "File handling"

    ''' <summary>
    ''' Event that is raised when the ImageWindow object is closed
    ''' </summary>
    Public Event ClosedByMDIParent(ByVal sender As frmImage)

    ''' <summary>
    ''' Event that is raised when the ImageWindow object is saved
    ''' </summary>
    Public Event FileSaved(ByVal Filename As String)

#End Region

#Region "Tools handled"
#End Region

#End Region

    ''' <summary>
    ''' Set only by CloseAndSaveChangesWithoutPrompt. FormClosing then saves a modified phase
    ''' without asking, either to its own file or, for a phase that has never been saved, into the
    ''' close folder.
    ''' </summary>
    Private mNoPrompt As Boolean
    ''' <summary>
    ''' Set only by CloseAndIgnoreChanges. FormClosing then skips the whole save decision, but it
    ''' still writes masks, partitions and chord sets to the close folder.
    ''' </summary>
    Private mIgnoreModified As Boolean
    ''' <summary>
    ''' Created in NewPhase rather than by the designer. myContextMenuStrip_Opening removes it on
    ''' every opening and inserts it again only when the clipboard holds a mask or partition region
    ''' that fits the image.
    ''' </summary>
    Private PasteToolStripMenuItem As ToolStripMenuItem
    Private myToolTip As ToolTip
    ''' <summary>
    ''' True from the first non-client hover until the next non-client leave, so that each hover
    ''' over the title area shows the file name tooltip only once.
    ''' </summary>
    Private NC_MouseHoverState As Boolean
    ''' <summary>
    ''' Set by CommonNew and cleared on the first Activated event, so OnLoading runs once per
    ''' window.
    ''' </summary>
    Private InitialActivation As Boolean
    ''' <summary>
    ''' Default file filter index
    ''' </summary>
    ''' <remarks></remarks>
    Private mFileFilterIndex As Integer = 1

    ''' <summary>
    ''' The four tools are declared WithEvents so that the PerformCrop, ShapeInscribed, BeforeBurn,
    ''' Plot, PlotSet and Extract handlers below attach to them. NewPhase creates them, and Clone
    ''' replaces three of them in the copy.
    ''' </summary>
    Private WithEvents myCropTool As CropTool
    Private WithEvents myMaskTool As MaskTool
    Private WithEvents myChordTool As ChordTool
    Private WithEvents myPartitionTool As PartitionTool
    Private myContextMenuManager As ContextMenuStripManager
    ''' <summary>
    ''' Holds the phase snapshots with a description each. The newest entry is at index 0 of Undos,
    ''' and Undo pops and returns it.
    ''' </summary>
    Private myUndoManager As zenvetraUndoManager

    ''' <summary>
    ''' These six items are created in NewPhase. The Rotation setter clicks them, so it can be used
    ''' only after NewPhase has added them to the menu.
    ''' </summary>
    Private NoRotationToolStripMenuItem As ToolStripMenuItem
    Private LSFRotationToolStripMenuItem As ToolStripMenuItem
    Private LSFLow0RotationToolStripMenuItem As ToolStripMenuItem
    Private LSFHigh0RotationToolStripMenuItem As ToolStripMenuItem
    Private ThreePointRotationToolStripMenuItem As ToolStripMenuItem
    Private FourPointRotationToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' The phase, intensities, reference and grating of this window. An undo replaces the whole
    ''' object with the snapshot returned by myUndoManager.
    ''' </summary>
    Private mZenvetraPhase As zenvetra_phase
    ''' <summary>
    ''' Stays Nothing until AnalyzePhase first succeeds. Analyze and the chord plot handlers read it
    ''' right after calling AnalyzePhase.
    ''' </summary>
    Private mZenvetraDisplacement As zenvetra_disp
    Private mMask As MatrixByte
    ''' <summary>
    ''' NewPhase is the only place that assigns it in the code shown, and it sets ZenvetraPhase.
    ''' </summary>
    Private mContent As ContentValue

    ''' <summary>
    '''     Preserve the initial Lateral resolution so that 
    '''     the "Modified" status property is determined
    '''     correctly.
    ''' </summary>
    ''' <remarks></remarks>
    Private InitialLres As SizeF_w_length

    ''' <summary>
    ''' Indicates whether the data has been 
    ''' modified and not yet saved.
    ''' </summary>
    Private mModified As Boolean

    ''' <summary>
    ''' Location of last mouse right click
    ''' </summary>
    Private Popuplocation As Point
    ''' <summary>
    ''' Indicates if any Popup is showing. 
    ''' This is currently managed only for 
    ''' ToolTip-like popup (the mouse over file name tooltip)
    ''' </summary>
    Private PopupShowing As Boolean

    ''' <summary>
    ''' Indicates whether the displacement reflects the current phase and settings
    ''' </summary>
    Private IsAnalyzed As Boolean

    ''' <summary>
    ''' Taken from MdiParent on the first activation. Analyze also fills it if it is still Nothing.
    ''' The graph and Open calls go through it.
    ''' </summary>
    Private myParent As frmMain

    Private Const myDateTimeFilenamePattern As String = "^\d{4}-\d{2}-\d{2} \d{2}h\d{2}m\d{2}s"

    ''' <summary>
    ''' The rotation currently in effect
    ''' </summary>
    Public Property Rotation() As AvailableRotation
        Set(ByVal value As AvailableRotation)
            ' mRotation is stored before the click. RotationToolStripMenuItems_Click then reads
            ' the new value as the old rotation, so setting the property does not clear
            ' IsAnalyzed.
            mRotation = value
            Select Case value
                Case AvailableRotation.None
                    ' PerformClick runs RotationToolStripMenuItems_Click, which checks only this
                    ' item and parses its text back into mRotation. An item that is already
                    ' checked is ignored.
                    NoRotationToolStripMenuItem.PerformClick()
                Case AvailableRotation.LSF
                    LSFRotationToolStripMenuItem.PerformClick()
                Case AvailableRotation.LSF_Low0
                    LSFLow0RotationToolStripMenuItem.PerformClick()
                Case AvailableRotation.LSF_High0
                    LSFHigh0RotationToolStripMenuItem.PerformClick()
                Case AvailableRotation.ThreePoint
                    ThreePointRotationToolStripMenuItem.PerformClick()
                Case AvailableRotation.FourPoint
                    FourPointRotationToolStripMenuItem.PerformClick()
            End Select
        End Set
        Get
            Return mRotation
        End Get
    End Property
    Private mRotation As AvailableRotation

    Private mCompensationAvailable As Boolean
    Public Property CompensationAvailable() As Boolean
        Set(ByVal value As Boolean)
            ' The value passed in only decides whether anything is refreshed. The stored flag
            ' comes from whether the grating has a CompensationSurface, and the menu item's
            ' Enabled state follows it.
            If value <> mCompensationAvailable Then
                mCompensationAvailable = Not (mZenvetraPhase.grating.CompensationSurface Is Nothing)
                IsAnalyzed = False
                CompensationToolStripMenuItem.Enabled = mCompensationAvailable
            End If
        End Set
        Get
            Return mCompensationAvailable
        End Get
    End Property
    Public Property CompensationActive() As Boolean
        Set(ByVal value As Boolean)
            ' The menu item's Checked state is the only store for this property. A change clears
            ' IsAnalyzed because the compensation step of AnalyzePhase depends on it.
            If value <> CompensationToolStripMenuItem.Checked Then
                IsAnalyzed = False
                CompensationToolStripMenuItem.Checked = value
            End If
        End Set
        Get
            Return CompensationToolStripMenuItem.Checked
        End Get
    End Property

    ''' <summary>
    ''' The type of image that is being displayed within this instance of ImageWindow
    ''' </summary>
    Public ReadOnly Property Content() As ContentValue
        Get
            Return mContent
        End Get
    End Property
    Public Enum ContentValue
        ZenvetraPhase
        Composite
    End Enum

    ''' <summary>
    ''' The view currently in effect
    ''' </summary>
    Public Property View() As ViewValue
        Set(ByVal value As ViewValue)
            mView = value
        End Set
        Get
            Return mView
        End Get
    End Property
    Private mView As ViewValue
    Public Enum ViewValue
        Brightness
        Intensity
        Phase
    End Enum

    ''' <summary>
    ''' The file name of the displayed phase
    ''' </summary>
    Public ReadOnly Property FileName() As String
        Get
            ' Empty for a phase that has never been saved, such as one built by Clone or by a
            ' partition extract. Save and FormClosing test this to decide whether a file name must
            ' be asked for.
            Return mZenvetraPhase.filename
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the data has been modified and not yet saved
    ''' </summary>
    Public ReadOnly Property Modified() As Boolean
        Get
            Return mModified
        End Get
    End Property

    ''' <summary>
    ''' Shared by both constructors. The tooltip delays set here are 1000 ms before showing and 1500
    ''' ms before hiding, but WndProc passes its own 3500 ms duration to Show.
    ''' </summary>
    Private Sub CommonNew()
        InitialActivation = True
        myToolTip = New ToolTip()
        myToolTip.InitialDelay = 1000
        myToolTip.AutoPopDelay = 1500
    End Sub

    ''' <summary>
    ''' Must run after mZenvetraPhase is assigned. It puts the phase bitmap into the viewer, builds
    ''' the tools and menus, and sets up the size display from the phase's lateral resolution.
    ''' </summary>
    Private Sub NewPhase()
        mContent = ContentValue.ZenvetraPhase
        Me.wvrDisplay.Image = AtalaImage.FromBitmap(mZenvetraPhase.phase.make_bitmap)
        ' The old annotation layers are cleared before the tools are created, because each tool
        ' adds its own layer to this viewer.
        Me.wvrDisplay.Annotations.Layers.Clear()

        Dim ctxMenuItem As ToolStripMenuItem
        Dim i As Integer

        Me.myCropTool = New CropTool(wvrDisplay)
        Me.myMaskTool = New MaskTool(wvrDisplay, mZenvetraPhase.phase, Color.FromArgb(100, 255, 0, 0), Color.FromArgb(100, 255, 255, 0))
        Me.myChordTool = New ChordTool(wvrDisplay)
        Me.myPartitionTool = New PartitionTool(wvrDisplay, Color.LightGreen)
        ' All three tools start with the shape currently chosen in the shared shape selector, and
        ' ShapeChanged keeps them in step afterwards.
        myCropTool.Shape = frmShapeSelector.thefrmShapeSelector.Shape
        myMaskTool.Shape = frmShapeSelector.thefrmShapeSelector.Shape
        myPartitionTool.Shape = frmShapeSelector.thefrmShapeSelector.Shape
        Me.myContextMenuManager = New ContextMenuStripManager(wvrDisplay)
        ' A new window starts with an empty undo history. Clone overwrites it with a copy of the
        ' source window's history.
        myUndoManager = New zenvetraUndoManager()

        PasteToolStripMenuItem = New ToolStripMenuItem("Paste", Nothing, AddressOf PasteToolStripMenuItem_Click)

        ' The Surface view averages the intensities, so it is enabled only when the phase has
        ' intensities. Its shortcut S is matched by wvrDisplay_KeyDown.
        ctxMenuItem = ViewToolStripMenuItem.DropDownItems.Add("Surface", Nothing, AddressOf ShowSurfaceImageToolStripMenuItem_Click)
        ctxMenuItem.ShortcutKeyDisplayString = "S"
        ctxMenuItem.Enabled = Not (mZenvetraPhase.intensity Is Nothing)
        If mZenvetraPhase.intensity IsNot Nothing Then
            ' Adds one view item per intensity, shown from 1 but tagged from 0. For three
            ' intensities the items are "Intensity 1" to "Intensity 3", with keys 1 to 3 and Tags
            ' 0 to 2, and SetView uses the Tag as the index.
            For i = 0 To mZenvetraPhase.intensity.Count - 1
                ctxMenuItem = ViewToolStripMenuItem.DropDownItems.Add("Intensity " & (i + 1).ToString, Nothing, AddressOf ShowIntensityImageToolStripMenuItem_Click)
                ctxMenuItem.ShortcutKeyDisplayString = (i + 1).ToString
                ctxMenuItem.Tag = i
                ctxMenuItem.Enabled = Not (mZenvetraPhase.intensity Is Nothing)
            Next
        End If
        mView = ViewValue.Phase

        ' A phase that carries a reference cannot be rotated from the menu, because RotateImage
        ' drops the reference.
        If mZenvetraPhase.reference IsNot Nothing Then
            RotateToolStripMenuItem.Enabled = False
        End If

        ' The tool items are placed at the top of the Advanced menu in this order. Clone finds two
        ' of them again by their Name.
        AdvancedToolStripMenuItem.DropDownItems.Insert(0, myMaskTool.ContextMenuStripItem)
        AdvancedToolStripMenuItem.DropDownItems.Insert(1, myCropTool.ContextMenuStripItem)
        AdvancedToolStripMenuItem.DropDownItems.Insert(2, myPartitionTool.ContextMenuStripItem)
        AdvancedToolStripMenuItem.DropDownItems.Insert(3, myChordTool.ContextMenuStripItem)

        ' This handler is on a shared selector form, so FormClosing removes it again.
        AddHandler frmShapeSelector.thefrmShapeSelector().ShapeChanged, AddressOf ShapeChanged

        ' The enum names become the item texts with "_" turned into spaces.
        ' RotationToolStripMenuItems_Click reverses this, for example "LSF Low0" back to LSF_Low0.
        NoRotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.None.ToString, Nothing, AddressOf RotationToolStripMenuItems_Click)
        LSFRotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.LSF.ToString, Nothing, AddressOf RotationToolStripMenuItems_Click)
        LSFLow0RotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.LSF_Low0.ToString.Replace("_", " "), Nothing, AddressOf RotationToolStripMenuItems_Click)
        LSFHigh0RotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.LSF_High0.ToString.Replace("_", " "), Nothing, AddressOf RotationToolStripMenuItems_Click)
        ThreePointRotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.ThreePoint.ToString.Replace("_", " "), Nothing, AddressOf RotationToolStripMenuItems_Click)
        FourPointRotationToolStripMenuItem = RotationToolStripMenuItem.DropDownItems.Add(AvailableRotation.FourPoint.ToString.Replace("_", " "), Nothing, AddressOf RotationToolStripMenuItems_Click)
        ' Runs only after all six items exist, because the setter clicks the item for the
        ' configured rotation.
        Rotation = UserConfiguration.Singleton.Rotation

        ' Compensation needs a grating that has a CompensationSurface. Only in that case does the
        ' menu follow the configured default.
        If mZenvetraPhase.grating Is Nothing Then
            CompensationToolStripMenuItem.Enabled = False
        ElseIf mZenvetraPhase.grating.CompensationSurface Is Nothing Then
            CompensationToolStripMenuItem.Enabled = False
        Else
            CompensationToolStripMenuItem.Checked = UserConfiguration.Singleton.GratingCompensation
        End If

        ' A copy of the resolution at opening. The unit handlers and AssignSize compare against it
        ' to decide whether the window is modified, and Save resets it.
        If mZenvetraPhase.phase.lres IsNot Nothing Then
            InitialLres = New SizeF_w_length(mZenvetraPhase.phase.lres)
        Else
            ' With no resolution, the reference value is 1 x 1 with no unit, so any physical size
            ' given later counts as a change.
            InitialLres = New SizeF_w_length(1.0F, 1.0F, units.length.none)
        End If

        ' Without a physical unit the size is shown in pixels. Units other than inch and
        ' millimeter are converted to the configured lateral unit before AssignSize picks the
        ' matching menu item.
        If mZenvetraPhase.phase.lres Is Nothing OrElse mZenvetraPhase.phase.lres.unit = units.length.none Then
            PixelsToolStripMenuItem.PerformClick()
        Else
            If mZenvetraPhase.phase.lres.unit <> units.length.inch And mZenvetraPhase.phase.lres.unit <> units.length.millimeter Then
                mZenvetraPhase.phase.lres = New SizeF_w_length(mZenvetraPhase.phase.lres.val_as(UserConfiguration.Singleton.LateralUnit), UserConfiguration.Singleton.LateralUnit)
            End If
            AssignSize()
        End If
    End Sub

    ''' <summary>
    ''' Only .zenvetra_phase files are accepted, in any letter case. Any other file ends the whole
    ''' application.
    ''' </summary>
    Public Sub New(ByVal Filename As String)
        Me.InitializeComponent()
        Me.CommonNew()
        ' Only the extension is tested, in any letter case. The zenvetra_phase constructor reads
        ' the file.
        If Filename.ToLower.EndsWith(".zenvetra_phase") Then
            mZenvetraPhase = New zenvetra_phase(Filename)
            Text = IO.Path.GetFileName(mZenvetraPhase.filename)
            Me.NewPhase()
        Else
            MessageBox.Show("The supplied file is unsupported: " & IO.Path.GetFileName(Filename))
            End
        End If

        ' Gives the size display a fixed pixel text and removes the context menu for content that
        ' is not a phase. NewPhase sets ZenvetraPhase, so this path leaves the menus in place.
        If Me.mContent <> ContentValue.ZenvetraPhase Then
            wvrDisplay.ContextMenuStrip = Nothing
            tsslImageSize.ShowDropDownArrow = False
            tsslImageSize.Enabled = False
            tsslImageSize.Text = mZenvetraPhase.phase.cols.ToString & " x " & mZenvetraPhase.phase.rows.ToString & " pixels"
        End If
    End Sub

    ''' <summary>
    ''' Used for phases built in memory, such as a Clone or a partition extract. The caller gives
    ''' the window title because the phase has no file name.
    ''' </summary>
    Public Sub New(ByVal zenvetraPhase As zenvetra_phase, ByVal Name As String)
        Me.InitializeComponent()
        ' mZenvetraPhase is assigned first because NewPhase reads it.
        Me.mZenvetraPhase = zenvetraPhase
        ' CommonNew sets InitialActivation, so OnLoading also runs for these windows when they are
        ' first activated.
        Me.CommonNew()
        Text = Name
        Me.NewPhase()
        ' Mark the created Phase as modified in order to trigger Save dialog in Saving of Workspace
        Me.mModified = True
    End Sub

    ''' <summary>
    ''' Saves or discards the changes when the window closes and keeps a copy 
    ''' of the masks, partitions and chord sets in the user's documents.
    ''' </summary>
    Public Sub frmImage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim TimeStamp As String
        ' The close folder lives under the user's documents, and it is created when missing before
        ' a subfolder is made for this window.
        Dim CloseFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velmerel\Surface Analysis"
        If Not IO.Directory.Exists(CloseFolder) Then
            IO.Directory.CreateDirectory(CloseFolder)
        End If
        Dim SaveFolder As String
        Dim myFilename As String
        Dim Message As String
        Dim i As Integer

        ' A timestamp with milliseconds keeps closings in quick succession in separate folders.
        ' The space between the date and the time is replaced by " at ".
        TimeStamp = Now.ToString("yyyy.MM.dd HH.mm.ss.fff")
        TimeStamp = TimeStamp.Replace(" ", " at ")
        ' The folder name is the timestamp, " - Close" and the quoted file name, or the window
        ' title when the phase has no file.
        SaveFolder = CloseFolder & "\" & TimeStamp & " - Close"
        If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
            SaveFolder = SaveFolder & " '" & Me.Text & "'"
        Else
            SaveFolder = SaveFolder & " '" & IO.Path.GetFileName(mZenvetraPhase.filename) & "'"
        End If
        ' The folder is created before the user is asked anything. It is removed again on Cancel,
        ' or at the end if nothing was written into it.
        IO.Directory.CreateDirectory(SaveFolder)

        ' The save decision has three outcomes. Ignore-changes and unmodified windows skip it. The
        ' no-prompt mode saves silently. Otherwise the user is asked, but only when the user
        ' closes the window; closes for any other reason go on without saving.
        If Not mIgnoreModified Then
            If mModified Then
                If mNoPrompt Then
                    If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                        ' An unnamed phase saved without a prompt goes into the close folder,
                        ' named with the timestamp and the window title.
                        myFilename = SaveFolder & "\" & TimeStamp & " " & Me.Text & ".zenvetra_phase"
                    Else
                        myFilename = mZenvetraPhase.filename
                    End If
                    mZenvetraPhase.save(myFilename)
                ElseIf e.CloseReason = CloseReason.UserClosing Then
                    If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                        Message = "Do you want to save """ & Me.Text & """?"
                    Else
                        Message = "Do you want to save the changes made to """ & Me.Text & """?"
                    End If
                    ' Yes saves and No falls through to a close without saving. Cancel keeps the
                    ' window open and leaves no empty folder behind.
                    Select Case MessageBox.Show(Message, "Close Window", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                        Case DialogResult.Cancel
                            e.Cancel = True
                            IO.Directory.Delete(SaveFolder)
                            Return
                        Case DialogResult.Yes
                            If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                                ' After an invalid name Save returns None even when the repeated
                                ' dialog saved, so the file name tells whether the phase was saved.
                                Me.Save()
                                If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                                    e.Cancel = True
                                    IO.Directory.Delete(SaveFolder)
                                    Return
                                End If
                            Else
                                mZenvetraPhase.save(mZenvetraPhase.filename)
                            End If
                    End Select
                End If
            End If
        End If

        ' Removed here because the selector outlives this window and would otherwise keep calling
        ' ShapeChanged on it.
        RemoveHandler frmShapeSelector.thefrmShapeSelector().ShapeChanged, AddressOf ShapeChanged
        ' The window is hidden before the overlay files are written, so it disappears while they
        ' are saved.
        Me.Hide()

        ' The mask, the partition and every chord set are written into the close folder, each
        ' named with the same timestamp.
        If myMaskTool.HasMask Then
            myMaskTool.SaveMask(SaveFolder & "\" & TimeStamp & " Mask.bmp")
        End If
        If myPartitionTool.Regions > 0 Then
            myPartitionTool.SavePartition(SaveFolder & "\" & TimeStamp & " Partition.zenvetra_partition")
        End If
        If myChordTool.SetCount > 0 Then
            ' Each set is made active before SaveSet, with file numbers starting at 1. Two sets,
            ' for example, give "Chordset 1" and "Chordset 2".
            For i = 0 To myChordTool.SetCount - 1
                myChordTool.ActiveSet = i
                myChordTool.SaveSet(SaveFolder & "\" & TimeStamp & " Chordset " & (i + 1).ToString & ".zenvetra_chordset")
            Next
        End If

        ' A close that wrote nothing leaves no folder behind.
        If IO.Directory.GetFiles(SaveFolder).Length = 0 Then
            IO.Directory.Delete(SaveFolder)
        End If
    End Sub

    Public Sub CloseAndIgnoreChanges()
        ' The flag must be set before Close, because FormClosing reads it.
        mIgnoreModified = True
        Me.Close()
    End Sub

    Public Sub CloseAndSaveChangesWithoutPrompt()
        ' The flag must be set before Close, so FormClosing saves without a dialog.
        mNoPrompt = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fits the window to the zoomed image within the MDI client area
    ''' </summary>
    Private Sub SetSize()
        ' Each dimension either overflows the MDI area, in which case the window is stretched to
        ' that edge and the viewer scrolls, or the window is fitted to the zoomed image with a
        ' minimum of 190 pixels and room for the other scrollbar.
        Dim ExceedsWidth As Boolean
        Dim ExceedsHeight As Boolean
        Dim MdiArea As Rectangle
        Dim myHeight As Integer
        Dim MinimumDimension As Integer
        Dim myParentForm As Form = MdiParent
        Dim myWidth As Integer

        If myParentForm IsNot Nothing Then
            For Each ParentControl As Control In myParentForm.Controls
                If TypeOf ParentControl Is MdiClient Then
                    ' MdiArea is the client rectangle of the parent's MdiClient control. It stays
                    ' an empty rectangle when there is no MDI parent.
                    MdiArea = ParentControl.ClientRectangle
                End If
            Next
        End If

        MinimumDimension = 190

        ' Compares the zoomed width with the room right of the window. For example, an 800 pixel
        ' image at zoom 1 with an MDI width of 900, X at 200 and a border of 4 leaves 692, so the
        ' window is widened to 700 and the viewer scrolls.
        If wvrDisplay.Image.Width * wvrDisplay.Zoom > MdiArea.Width - SystemInformation.FixedFrameBorderSize.Width * 2 - Me.Location.X Then
            ExceedsWidth = True
            Me.Width = MdiArea.Width - Me.Location.X
            wvrDisplay.Width = Me.ClientSize.Width
        End If

        ' Same test for the height, where the caption height is also subtracted. The status strip,
        ' when visible, takes its height from the viewer.
        If wvrDisplay.Image.Height * wvrDisplay.Zoom > MdiArea.Height - SystemInformation.CaptionHeight - SystemInformation.FixedFrameBorderSize.Width * 2 - Me.Location.Y Then
            ExceedsHeight = True
            Me.Height = MdiArea.Height - Me.Location.Y
            wvrDisplay.Height = Me.ClientSize.Height
            If ssInfo.Visible Then
                wvrDisplay.Height = Me.ClientSize.Height - ssInfo.Height
            End If
        End If

        If Not ExceedsWidth Then
            ' Small images still give a 190 pixel window. For example, a 100 pixel wide image at
            ' zoom 1.5 is 150, so the width becomes 190.
            If wvrDisplay.Image.Width * wvrDisplay.Zoom < MinimumDimension Then
                myWidth = MinimumDimension
            Else
                myWidth = CInt(wvrDisplay.Image.Width * wvrDisplay.Zoom)
            End If
            ' When the height overflows, the viewer shows a vertical scrollbar, so its width is
            ' added to keep the whole image width visible.
            If ExceedsHeight Then
                myWidth += SystemInformation.VerticalScrollBarWidth
            End If
            Me.ClientSize = New Size(myWidth, Me.ClientSize.Height)
        End If

        If Not ExceedsHeight Then
            If wvrDisplay.Image.Height * wvrDisplay.Zoom < MinimumDimension Then
                wvrDisplay.Height = MinimumDimension
                myHeight = MinimumDimension
            Else
                myHeight = CInt(wvrDisplay.Image.Height * wvrDisplay.Zoom)
            End If
            ' The same for a horizontal scrollbar when the width overflows. The status strip
            ' height is added to the client height when the strip is visible.
            If ExceedsWidth Then
                myHeight += SystemInformation.HorizontalScrollBarHeight
            End If
            If ssInfo.Visible Then
                Me.ClientSize = New Size(Me.ClientSize.Width, myHeight + ssInfo.Height)
            Else
                Me.ClientSize = New Size(Me.ClientSize.Width, myHeight)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the startup options on the first activation and keeps a reference to the MDI parent
    ''' </summary>
    Private Sub frmImage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' OnLoading is run on the first activation rather than in the constructor, so it sees the
        ' MDI parent and a form that is already shown.
        If InitialActivation Then
            Me.OnLoading()
            InitialActivation = False
            Me.myParent = MdiParent()
        End If
    End Sub

    ''' <summary>
    ''' Applies the configured physical size, smoothing and analysis to a newly opened phase
    ''' </summary>
    Private Sub OnLoading()
        ' Startup processing applies only to phase content.
        If Me.mContent <> ContentValue.ZenvetraPhase Then
            Return
        End If

        Dim SynchronizePhysicalSize As Boolean
        ' The configured physical size is applied only when the phase has no physical unit of its
        ' own and a non-empty size is configured.
        SynchronizePhysicalSize = (mZenvetraPhase.phase.lres Is Nothing OrElse mZenvetraPhase.phase.lres.unit = units.length.none) And
                                    Not UserConfiguration.Singleton.InitialPhysicalSize.IsEmpty

        If SynchronizePhysicalSize Then
            InchesToolStripMenuItem.Enabled = True
            MillimetersToolStripMenuItem.Enabled = True
            ' The physical size is divided by the pixel counts to give a per-pixel resolution. For
            ' example, 50 mm over 500 columns gives 0.1 mm per pixel.
            mZenvetraPhase.phase.lres = New SizeF_w_length(New SizeF(UserConfiguration.Singleton.InitialPhysicalSize.Width / mZenvetraPhase.phase.cols,
                                                                UserConfiguration.Singleton.InitialPhysicalSize.Height / mZenvetraPhase.phase.rows),
                                                      UserConfiguration.Singleton.LateralUnit)

            ' Clicking the unit item refreshes the size label and recomputes mModified. Since
            ' InitialLres had no unit, the window counts as modified after this.
            If CType(UserConfiguration.Singleton.LateralUnit, units.unit).Equals(units.length.inch) Then
                InchesToolStripMenuItem.PerformClick()
            ElseIf CType(UserConfiguration.Singleton.LateralUnit, units.unit).Equals(units.length.millimeter) Then
                MillimetersToolStripMenuItem.PerformClick()
            End If
        End If

        ' Smoothing runs before analysis so that the analysis sees the smoothed phase. Smoothing
        ' also adds an undo step.
        If UserConfiguration.Singleton.SmoothPhaseOnOpen Then
            Me.Smooth()
        End If
        If UserConfiguration.Singleton.AnalyzeOnOpen Then

            ' The analysis is relative only when a global reference surface is configured.
            If UserConfiguration.Singleton.Reference IsNot Nothing AndAlso UserConfiguration.Singleton.Reference.Surface IsNot Nothing Then
                Me.Analyze(True)
            Else
                Me.Analyze(False)
            End If
        End If
    End Sub


    Private Sub frmGrayscaleDisplay_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub

    Private Sub frmGrayscaleDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The window is sized on Load, after the constructor has put the phase image into the
        ' viewer.
        Me.SetSize()
    End Sub

    ''' <summary>
    ''' Resets the popup state when the window is moved
    ''' </summary>
    ''' <remarks>
    ''' The ToolTip is not moved with the parent window
    ''' </remarks>
    Private Sub frmGrayscaleDisplay_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' The tooltip is not moved with the window, so the showing flag is simply cleared.
        If PopupShowing Then PopupShowing = False
    End Sub

    ''' <summary>
    ''' Shows the file name as a ToolTip while the mouse hovers over the window's title area
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The base handler runs first, so for a hit-test message m.Result already holds the area
        ' the base handler found under the cursor.
        MyBase.WndProc(m)

        Select Case m.Msg
            ' Clicking anywhere on this MDI child, including the viewer, brings the window
            ' forward.
            Case &H21 ' WM_MOUSEACTIVATE
                Me.Activate()
            Case &H2A0 ' WM_NCMOUSEHOVER
                ' Shows the full path when there is one, otherwise the window title. In VB a
                ' Nothing file name also equals "", so an unsaved phase shows the title.
                If Not NC_MouseHoverState Then
                    NC_MouseHoverState = True
                    Dim NCLocation As Point = Me.PointToClient(Cursor.Position)
                    If mZenvetraPhase.filename <> "" Then
                        ' Placed just below the cursor, offset by the 3D border plus 2 across and
                        ' by the caption height plus the cursor height divided by 1.2 down, for
                        ' 3500 ms.
                        myToolTip.Show(mZenvetraPhase.filename, Me,
                                       New Point(NCLocation.X + SystemInformation.Border3DSize.Width + 2,
                                                 NCLocation.Y + SystemInformation.CaptionHeight + Me.Cursor.Size.Height / 1.2),
                                       3500)
                    Else
                        myToolTip.Show(Me.Text, Me,
                                       New Point(NCLocation.X + SystemInformation.Border3DSize.Width + 2,
                                                 NCLocation.Y + SystemInformation.CaptionHeight + Me.Cursor.Size.Height / 1.2),
                                       3500)
                    End If
                End If
            Case &H2A2 ' WM_NCMOUSELEAVE
                If myToolTip IsNot Nothing Then myToolTip.Hide(Me) ' Does not always work.
                NC_MouseHoverState = False
            Case &H84 ' WM_NCHITTEST
                ' Non-client hover and leave messages arrive only after TrackMouseEvent asks for
                ' them, and each request ends after it fires. So tracking is set up again on every
                ' hit test that returns 2; any other result hides the tooltip.
                If m.Result.ToInt32 = 2 Then
                    Dim tme As New Win32API.tagTRACKMOUSEEVENT
                    ' cbSize must hold the size of the structure for the call to accept it.
                    tme.cbSize = Runtime.InteropServices.Marshal.SizeOf(GetType(Win32API.tagTRACKMOUSEEVENT))
                    tme.dwFlags = &H13 ' TME_HOVER Or TME_LEAVE Or TME_NONCLIENT
                    tme.dwHoverTime = -1
                    tme.hwndTrack = Handle.ToInt32

                    Win32API.TrackMouseEvent(tme)
                Else
                    If myToolTip IsNot Nothing Then myToolTip.Hide(Me) ' Does not always work.
                End If
        End Select
    End Sub

    Public Sub ReplacePhase(ByVal Filename As String)

    End Sub


    ''' <summary>
    ''' Create a clone of the current ImageWindow
    ''' </summary>
    ''' <returns>
    ''' ImageWindow with identical properties
    ''' </returns>
    ''' <remarks></remarks>
    Public Function Clone() As frmImage
        ' The copy gets no file name, so saving it asks for a new name and never overwrites the
        ' source file.
        Dim Clonedphase As zenvetra_phase = New zenvetra_phase(mZenvetraPhase)
        Clonedphase.clear_filename()

        Dim CloneName As String = IO.Path.GetFileNameWithoutExtension(Me.Text)
        ' The name is derived from the title without its extension and made unique among the
        ' parent's phase windows.
        CloneName = frmMain.UniquePhaseWindowName(CloneName)

        ' The new form runs NewPhase, so it has its own tools and menu items, and its constructor
        ' marks it modified.
        Dim ClonedImage As New frmImage(Clonedphase, CloneName)
        ' The copied history lets the clone undo to the same earlier states. UpdateUndoList then
        ' rebuilds its undo menu.
        ClonedImage.myUndoManager = Me.myUndoManager.Clone
        ClonedImage.UpdateUndoList()
        Dim myMaskToolIndex As Integer
        Dim myChordToolIndex As Integer
        Dim clonedROIcontextMenuStripItem As ToolStripMenuItem
        Dim clonedChordcontextMenuStripItem As ToolStripMenuItem

        ' Finds the mask tool's item in the clone's Advanced menu by Name, so the cloned tool can
        ' take it over. If no item has that Name, Nothing is passed.
        For myMaskToolIndex = 0 To ClonedImage.AdvancedToolStripMenuItem.DropDownItems.Count - 1
            If ClonedImage.AdvancedToolStripMenuItem.DropDownItems(myMaskToolIndex).Name = "MaskTool" Then
                clonedROIcontextMenuStripItem = ClonedImage.AdvancedToolStripMenuItem.DropDownItems(myMaskToolIndex)
                Exit For
            End If
        Next
        ' The mask tool is cloned onto the clone's viewer together with a new PhaseByte built from
        ' this window's phase.
        ClonedImage.myMaskTool = Me.myMaskTool.Clone(ClonedImage.wvrDisplay, New PhaseByte(mZenvetraPhase.phase), clonedROIcontextMenuStripItem)
        ClonedImage.myPartitionTool = Me.myPartitionTool.Clone(ClonedImage.wvrDisplay)

        ' The same Name search for the chord tool's menu item.
        For myChordToolIndex = 0 To ClonedImage.AdvancedToolStripMenuItem.DropDownItems.Count - 1
            If ClonedImage.AdvancedToolStripMenuItem.DropDownItems(myChordToolIndex).Name = "ChordTool" Then
                clonedChordcontextMenuStripItem = ClonedImage.AdvancedToolStripMenuItem.DropDownItems.Item(myChordToolIndex)
                Exit For
            End If
        Next
        ClonedImage.myChordTool = Me.myChordTool.Clone(ClonedImage.wvrDisplay, clonedChordcontextMenuStripItem)

        Return ClonedImage
    End Function

    ''' <summary>
    ''' Analyze image
    ''' </summary>
    ''' <param name="SubtractReference">
    ''' Indicates if the global reference should be used or not
    ''' </param>
    ''' <remarks></remarks>
    Private Sub Analyze(ByVal SubtractReference As Boolean)
        ' Any analysis error is shown and stops here, so no outputs are produced from a failed
        ' analysis.
        Try
            Me.AnalyzePhase(SubtractReference)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        If UserConfiguration.Singleton.Output.Count > 0 Then
            Dim Title As String
            ' Graph titles use the file name without extension, or the window title for an unsaved
            ' phase.
            If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                Title = Me.Text
            Else
                Title = IO.Path.GetFileNameWithoutExtension(mZenvetraPhase.filename)
            End If

            If myParent Is Nothing Then
                myParent = MdiParent()
            End If
            ' Infinite bounds mean no fixed Z range. With FixedSurfaceZScale set, the configured
            ' minimum and maximum are passed instead.
            Dim myMax As Single = Single.PositiveInfinity
            Dim myMin As Single = Single.NegativeInfinity
            If UserConfiguration.Singleton.FixedSurfaceZScale Then
                myMax = UserConfiguration.Singleton.FixedSurfaceZmaximum
                myMin = UserConfiguration.Singleton.FixedSurfaceZminimum
            End If

            Dim i As Integer
            Dim GaugeValues As List(Of VelmeRel.Utility.GaugeValue)
            Dim GaugeResults As String

            ' The enabled outputs are handled from the last configured to the first, so the graphs
            ' are created in reverse order of the configuration.
            For i = UserConfiguration.Singleton.Output.Count - 1 To 0 Step -1

                If UserConfiguration.Singleton.Output(i).Enabled Then

                    ' The output kind is chosen by the lower-case runtime type name of each output
                    ' entry.
                    Select Case UserConfiguration.Singleton.Output(i).GetType.Name.ToLower

                        Case "surfaceoutput"
                            ' Gauges are computed at most once per call, for the first surface
                            ' output handled. GaugeResults stays Nothing when no gauges are
                            ' configured.
                            If UserConfiguration.Singleton.Gauge.Count > 0 And GaugeValues Is Nothing Then
                                GaugeValues = CalculateSurfaceGauges(mZenvetraDisplacement.disp, UserConfiguration.Singleton.Gauge)
                                GaugeResults = GaugeResultsToString(GaugeValues, UserConfiguration.Singleton.GaugeDisplayOrientation)
                            End If
                            ' The third argument is True only for the output named ColorContour.
                            ' Every other surface output gets False with the same remaining
                            ' arguments.
                            If UserConfiguration.Singleton.Output(i).Name = "ColorContour" Then
                                myParent.GenerateSurfaceGraph(mZenvetraDisplacement, Title,
                                                              True,
                                                                 UserConfiguration.Singleton.Output(i).ConfigurationFile,
                                                                 GaugeResults,
                                                                 Me.PixelsToolStripMenuItem.Checked, UserConfiguration.Singleton.Output(i).Name,
                                                                 UserConfiguration.Singleton.Output(i).GraphImageFilenameSuffix,
                                                                 UserConfiguration.Singleton.DisplacementUnit,
                                                                 myMax, myMin, Nothing)
                            Else
                                myParent.GenerateSurfaceGraph(mZenvetraDisplacement, Title,
                                                             False,
                                                                 UserConfiguration.Singleton.Output(i).ConfigurationFile,
                                                                 GaugeResults,
                                                                 Me.PixelsToolStripMenuItem.Checked, UserConfiguration.Singleton.Output(i).Name,
                                                                 UserConfiguration.Singleton.Output(i).GraphImageFilenameSuffix,
                                                                 UserConfiguration.Singleton.DisplacementUnit,
                                                                 myMax, myMin, Nothing)
                            End If


                        Case "chordoutput"
                            Dim ChordValue As ChordOutput.PredefinedChordValue
                            Try
                                ' The output name with "_" in front gives the enum member, for
                                ' example "Diagonals" gives _Diagonals. If parsing fails,
                                ' ChordValue keeps its default value of zero.
                                ChordValue = [Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & UserConfiguration.Singleton.Output(i).Name)
                            Catch ex As Exception

                            End Try
                            myParent.GenerateChordGraph(mZenvetraDisplacement.disp, Title, ChordValue, UserConfiguration.Singleton.Output(i).ConfigurationFile, Me.PixelsToolStripMenuItem.Checked)

                    End Select

                End If

            Next
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Me.Save()
    End Sub

    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click
        Me.SaveImage()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AnalyzeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnalyzeToolStripMenuItem.Click, AnalyzeRelativeToolStripMenuItem.Click
        ' One handler serves both Analyze items and tells them apart by the item's Name.
        Dim ctxMenuItem As ToolStripMenuItem = sender

        If ctxMenuItem.Name.ToLower.StartsWith("analyzerelative") Then
            Me.Analyze(True)
        Else
            Me.Analyze(False)
        End If

        ' The chord tool's menu item is enabled after each menu analysis, whether or not the
        ' analysis succeeded.
        myChordTool.ContextMenuStripItem.Enabled = True
    End Sub

    Private Sub RotationToolStripMenuItems_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ThisMenuItem As ToolStripMenuItem = sender
        ' Clicking the item that is already checked does nothing, which also stops the Rotation
        ' setter from changing anything when the value is the same.
        If ThisMenuItem.Checked Then Exit Sub
        Dim ctxMenuItem As ToolStripMenuItem
        Dim i As Integer
        ' The sibling items are found through the parent item, so the radio-style check covers
        ' exactly the rotation items.
        Dim MyParentMenuItem As ToolStripMenuItem = ThisMenuItem.OwnerItem

        Dim OldRotation As AvailableRotation = mRotation

        For i = 0 To MyParentMenuItem.DropDownItems.Count - 1

            ctxMenuItem = MyParentMenuItem.DropDownItems(i)

            If ctxMenuItem Is ThisMenuItem Then
                ctxMenuItem.Checked = True
                ' The item text is turned back into the enum name, for example "LSF High0" into
                ' LSF_High0.
                mRotation = [Enum].Parse(GetType(AvailableRotation), ctxMenuItem.Text.Replace(" ", "_"))
            Else
                ctxMenuItem.Checked = False
            End If

        Next

        ' The current analysis no longer matches the settings only when the rotation really
        ' changed.
        If mRotation <> OldRotation Then
            IsAnalyzed = False
        End If
    End Sub

    Private Sub PhaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowPhaseToolStripMenuItem.Click
        ' The checks are set first, then SetView replaces the viewer image.
        Me.ManageViewContextMenuItems(sender)
        Me.SetView(ViewValue.Phase)
    End Sub

    Private Sub ShowSurfaceImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctxMenuItem As ToolStripMenuItem
        ctxMenuItem = sender
        Me.ManageViewContextMenuItems(ctxMenuItem)
        Me.SetView(ViewValue.Brightness)
    End Sub

    Private Sub ShowIntensityImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctxMenuItem As ToolStripMenuItem
        ctxMenuItem = sender
        Me.ManageViewContextMenuItems(ctxMenuItem)
        ' The Tag holds the zero-based intensity index that NewPhase gave the item.
        Me.SetView(ViewValue.Intensity, ctxMenuItem.Tag)
    End Sub

    ''' <summary>
    ''' Replaces the viewer image with the chosen data and records the view. The intensity checks
    ''' come first, so a failing call leaves mView and the image unchanged.
    ''' </summary>
    Private Sub SetView(ByVal theView As ViewValue, Optional ByVal IntensityIndex As Integer = -1)

        If theView = ViewValue.Intensity Then
            If mZenvetraPhase.intensity Is Nothing Then
                Throw New ArgumentOutOfRangeException("theView", "There is no Intensity to display.")
            End If
            ' The index must lie inside the intensity list. With three intensities, 0 to 2 are
            ' accepted and 3 throws.
            If IntensityIndex < 0 Or IntensityIndex > mZenvetraPhase.intensity.Count - 1 Then
                Throw New ArgumentOutOfRangeException("IntensityIndex", "Index of out bounds.")
            End If
        End If

        Select Case theView

            Case ViewValue.Brightness
                ' The Brightness view is the pixel-wise mean of all intensities after converting
                ' them to byte matrices, converted back to bytes for display.
                Dim Average As MatrixFloat = MatrixByte.matrix_mean(mZenvetraPhase.intensity.ConvertAll(Of MatrixByte)(AddressOf IntensityByte.to_matrixbyte))
                Dim matb As MatrixByte = New MatrixByte(Average)
                Me.wvrDisplay.Image = AtalaImage.FromBitmap(matb.make_bitmap)

            Case ViewValue.Intensity
                Me.wvrDisplay.Image = AtalaImage.FromBitmap(CType(mZenvetraPhase.intensity(IntensityIndex), MatrixByte).make_bitmap)

            Case ViewValue.Phase

                ' When a mask map exists, it is drawn over a bitmap of the phase, so the phase
                ' view shows the masked areas.
                If myMaskTool.MaskMap IsNot Nothing Then
                    Dim myBitmap As Bitmap = CType(mZenvetraPhase.phase, MatrixByte).make_bitmap
                    Dim g As Graphics
                    g = Graphics.FromImage(myBitmap)
                    g.DrawImage(myMaskTool.MaskMap, 0, 0)
                    g.Dispose()
                    Me.wvrDisplay.Image = AtalaImage.FromBitmap(myBitmap)
                    myBitmap.Dispose()
                Else
                    Me.wvrDisplay.Image = AtalaImage.FromBitmap(CType(mZenvetraPhase.phase, MatrixByte).make_bitmap)
                End If

        End Select

        mView = theView
    End Sub

    Private Sub ManageViewContextMenuItems(ByVal ActiveItem As ToolStripMenuItem)
        Dim ctxMenuItem As ToolStripMenuItem
        For Each ctxMenuItem In Me.ViewToolStripMenuItem.DropDownItems
            ' Only one view item is checked at a time.
            ctxMenuItem.Checked = False
        Next
        ActiveItem.Checked = True
    End Sub

    Private Sub myContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles myContextMenuStrip.Opening
        ' The paste item is taken out on every opening, so it is never listed twice and never
        ' offered for stale clipboard content.
        If Me.myContextMenuStrip.Items.Contains(Me.PasteToolStripMenuItem) Then
            Me.PasteToolStripMenuItem.ShortcutKeys = Nothing
            Me.myContextMenuStrip.Items.Remove(Me.PasteToolStripMenuItem)
        End If

        ' A mask on the clipboard is offered first. A partition region is offered only when no
        ' mask is there. Both must fit inside the image in each dimension.
        If MaskTool.IsMaskOnClipboard Then
            Dim myMaskSize As Size = MaskTool.MaskSizeOnClipboard
            If myMaskSize.Width <= Me.wvrDisplay.Image.Size.Width And _
                myMaskSize.Height <= Me.wvrDisplay.Image.Size.Height Then

                Me.PasteToolStripMenuItem.Text = "Paste Mask"
                Me.PasteToolStripMenuItem.ShortcutKeys = Keys.Control Or Keys.V
                ' The paste item goes in just before the last item of the context menu.
                Me.myContextMenuStrip.Items.Insert(myContextMenuStrip.Items.Count - 1, PasteToolStripMenuItem)
            End If

        ElseIf PartitionTool.IsPartitionRegionOnClipboard Then

            Dim myPartitionRegionSize As Size = PartitionTool.PartitionRegionSizeOnClipboard
            If myPartitionRegionSize.Width <= Me.wvrDisplay.Image.Size.Width And _
                myPartitionRegionSize.Height <= Me.wvrDisplay.Image.Size.Height Then

                Me.PasteToolStripMenuItem.Text = "Paste Partition Region"
                Me.PasteToolStripMenuItem.ShortcutKeys = Keys.Control Or Keys.V
                Me.myContextMenuStrip.Items.Insert(myContextMenuStrip.Items.Count - 1, PasteToolStripMenuItem)
            End If
        End If

        ' Relative analysis is offered only when a global reference surface exists. Plain Analyze
        ' is shown in bold when it is the only choice.
        If UserConfiguration.Singleton.Reference IsNot Nothing AndAlso _
            UserConfiguration.Singleton.Reference.Surface IsNot Nothing Then
            AnalyzeRelativeToolStripMenuItem.Visible = True
            ' A new Font is created only when the style has to change.
            If AnalyzeToolStripMenuItem.Font.Style <> FontStyle.Regular Then AnalyzeToolStripMenuItem.Font = New Font(AnalyzeToolStripMenuItem.Font, FontStyle.Regular)
        Else
            AnalyzeRelativeToolStripMenuItem.Visible = False
            If AnalyzeToolStripMenuItem.Font.Style <> FontStyle.Bold Then AnalyzeToolStripMenuItem.Font = New Font(AnalyzeToolStripMenuItem.Font, FontStyle.Bold)
        End If

        Me.CompensationToolStripMenuItem.Checked = Me.CompensationToolStripMenuItem.Checked

    End Sub

    Private Sub ShiftToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShiftToolStripMenuItem.Click
        Me.LaunchShiftImageDialog()

    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        Me.ShowPropertiesDialog()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim casender As ToolStripMenuItem = sender
        ' The item text set while the menu opened decides which tool pastes.
        If casender.Text.ToLower.Contains("mask") Then
            Me.myMaskTool.Paste()
        ElseIf casender.Text.ToLower.Contains("partition") Then
            Me.myPartitionTool.Paste()
        End If
    End Sub

    Private Sub SmoothToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SmoothToolStripMenuItem.Click
        Me.Smooth()
    End Sub

    Private Sub Smooth()
        ' The resolution and unit are captured before filtering and written back after it, so
        ' smoothing never changes the phase's physical size or unit.
        Dim OriginalResolution As SizeF_w_length = mZenvetraPhase.phase.lres
        Dim OriginalUnit As units.unit = mZenvetraPhase.phase.unit

        ' The snapshot is taken before the filter changes the phase in place, so this step can be
        ' undone.
        myUndoManager.AddUndo(mZenvetraPhase, "Smooth Phase")
        Dim smoothFilter As New VelmeRel.Algorithms.Filters.AKMPhase()
        mModified = True
        CType(smoothFilter, VelmeRel.Algorithms.Filters.IFilter).apply(mZenvetraPhase.phase)
        mZenvetraPhase.phase.regen_id()
        mZenvetraPhase.phase.lres.[readonly] = False
        Me.mZenvetraPhase.phase.lres = OriginalResolution
        Me.mZenvetraPhase.phase.unit = OriginalUnit


        ' In another view, clicking Show Phase shows the smoothed data through SetView. In the
        ' phase view the image is rebuilt directly and the mask is shown again when it is enabled.
        If mView <> ViewValue.Phase Then
            Me.ShowPhaseToolStripMenuItem.PerformClick()
        Else
            Me.wvrDisplay.Image = AtalaImage.FromBitmap(mZenvetraPhase.phase.make_bitmap)
            If myMaskTool.MaskEnabled Then myMaskTool.ShowMask()
        End If

        ' Marks the window modified and rebuilds the undo menu.
        Me.frmImage_UndoAdded()

    End Sub
    Private Sub PixelsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PixelsToolStripMenuItem.Click
        ' Only the display is switched to pixels. The phase's resolution stays unchanged.
        PixelsToolStripMenuItem.Checked = True
        InchesToolStripMenuItem.Checked = False
        MillimetersToolStripMenuItem.Checked = False
        Me.tsslImageSize.Text = mZenvetraPhase.phase.cols.ToString & " x " & mZenvetraPhase.phase.rows.ToString & " pixels"
        Me.tsslImageSize.ToolTipText = "Image Size"
    End Sub

    Private Sub InchesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InchesToolStripMenuItem.Click
        PixelsToolStripMenuItem.Checked = False
        InchesToolStripMenuItem.Checked = True
        MillimetersToolStripMenuItem.Checked = False

        ' The phase's lateral unit is set to inch. The window counts as modified when the unit or
        ' the values differ from InitialLres, so switching back to the unit it opened with clears
        ' the flag.
        Me.mZenvetraPhase.phase.lres_unit = inch()
        mModified = Me.InitialLres.unit <> Me.mZenvetraPhase.phase.lres.unit Or _
                    Me.InitialLres.val <> Me.mZenvetraPhase.phase.lres.val
        ' A reference in the same phase is kept in the same lateral unit, which AnalyzePhase
        ' relies on when it subtracts it.
        If Me.mZenvetraPhase.reference IsNot Nothing Then Me.mZenvetraPhase.reference.lres_unit = Me.mZenvetraPhase.phase.lres_unit
        Dim myImageDimension As SizeF = mZenvetraPhase.phase.lres.val
        ' The size is the per-pixel resolution times the pixel counts. For example, 0.004 in times
        ' 500 columns is shown as "2.00", with two decimals for inches.
        myImageDimension = New SizeF(myImageDimension.Width * mZenvetraPhase.phase.cols,
                                     mZenvetraPhase.phase.lres.val.Height * mZenvetraPhase.phase.rows)
        Me.tsslImageSize.Text = myImageDimension.Width.ToString("F2") & " x " & myImageDimension.Height.ToString("F2") & " " & mZenvetraPhase.phase.lres.unit.abbr
        Me.tsslImageSize.ToolTipText = "Image Size (" & mZenvetraPhase.phase.cols & " x " & mZenvetraPhase.phase.rows & " pixels)"
    End Sub

    Private Sub MillimetersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MillimetersToolStripMenuItem.Click
        PixelsToolStripMenuItem.Checked = False
        InchesToolStripMenuItem.Checked = False
        MillimetersToolStripMenuItem.Checked = True

        ' The same as the inch case, but in millimeters.
        Me.mZenvetraPhase.phase.lres_unit = millimeter()
        mModified = Me.InitialLres.unit <> Me.mZenvetraPhase.phase.lres.unit Or _
                    Me.InitialLres.val <> Me.mZenvetraPhase.phase.lres.val
        If Me.mZenvetraPhase.reference IsNot Nothing Then Me.mZenvetraPhase.reference.lres_unit = Me.mZenvetraPhase.phase.lres_unit
        Dim myImageDimension As SizeF = mZenvetraPhase.phase.lres.val
        myImageDimension = New SizeF(myImageDimension.Width * mZenvetraPhase.phase.cols,
                                     mZenvetraPhase.phase.lres.val.Height * mZenvetraPhase.phase.rows)
        ' Millimeters are shown with one decimal. For example, 0.1 mm times 500 gives "50.0 x ..."
        ' with the unit abbreviation.
        Me.tsslImageSize.Text = myImageDimension.Width.ToString("F1") & " x " & myImageDimension.Height.ToString("F1") & " " & mZenvetraPhase.phase.lres.unit.abbr
        Me.tsslImageSize.ToolTipText = "Image Size (" & mZenvetraPhase.phase.cols & " x " & mZenvetraPhase.phase.rows & " pixels)"
    End Sub

    Private Sub AssignSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AssignSizeToolStripMenuItem.Click
        Dim physicalSizeDlg As IPhysicalSize
        ' The dialog starts from the pixel size, the current resolution and the configured lateral
        ' unit.
        physicalSizeDlg = New frmPhysicalSize(mZenvetraPhase.phase.size,
                                              mZenvetraPhase.phase.lres,
                                              UserConfiguration.Singleton.LateralUnit)

        Dim Result As DialogResult
        Result = physicalSizeDlg.ShowDialog(FormStartPosition.CenterParent)

        If Result = DialogResult.OK Then
            ' Modified is computed against the resolution at opening or at the last save, before
            ' the new resolution is stored.
            mModified = Me.InitialLres <> physicalSizeDlg.LateralResolution
            Me.mZenvetraPhase.phase.lres = physicalSizeDlg.LateralResolution
            AssignSize()
        End If
    End Sub

    ''' <summary>
    ''' Spreads the phase's resolution to the other data and selects the matching unit item. It
    ''' makes both physical units selectable, because a resolution now exists.
    ''' </summary>
    Private Sub AssignSize()

        InchesToolStripMenuItem.Enabled = True
        MillimetersToolStripMenuItem.Enabled = True

        If mZenvetraPhase.intensity IsNot Nothing Then
            For Each myIntensity As IntensityByte In mZenvetraPhase.intensity
                ' Each intensity gets its own copy of the resolution.
                myIntensity.lres = New SizeF_w_length(mZenvetraPhase.phase.lres)
            Next
        End If

        If mZenvetraPhase.reference IsNot Nothing Then
            mZenvetraPhase.reference.lres_unit = mZenvetraPhase.phase.lres_unit
        End If

        ' Clicking the matching item refreshes the label and mModified. A unit other than inch or
        ' millimeter leaves the display as it is.
        If (CType(mZenvetraPhase.phase.lres.unit, units.unit)).Equals(inch) Then
            Me.InchesToolStripMenuItem.PerformClick()
        ElseIf (CType(mZenvetraPhase.phase.lres.unit, units.unit)).Equals(millimeter) Then
            Me.MillimetersToolStripMenuItem.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the checked unit item again recomputes the size label after crop, rotate or undo
    ''' changes the pixel counts.
    ''' </summary>
    Private Sub UpdateDimensions()
        If PixelsToolStripMenuItem.Checked Then PixelsToolStripMenuItem.PerformClick()
        If InchesToolStripMenuItem.Checked Then InchesToolStripMenuItem.PerformClick()
        If MillimetersToolStripMenuItem.Checked Then MillimetersToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs after UndoMenuItemClicked has replaced mZenvetraPhase and put its bitmap into the
    ''' viewer. It loads that image back into the phase and resizes for undone crops or rotations.
    ''' </summary>
    Private Sub frmGrayscaleDisplay_Undo() Handles Me.Undo
        mZenvetraPhase.phase.load(wvrDisplay.Image.GetBitmap())
        ' Undoing a rotation brings the intensities back, and with them the views that need them.
        For Each viewItem As ToolStripMenuItem In ViewToolStripMenuItem.DropDownItems
            viewItem.Enabled = viewItem Is ShowPhaseToolStripMenuItem OrElse mZenvetraPhase.intensity IsNot Nothing
        Next
        Me.SetSize()
        Me.UpdateDimensions()
        Me.UpdateUndoList()
    End Sub
    Private Sub frmImage_UndoAdded() Handles Me.UndoAdded
        ' Every edit ends here: the window becomes modified, and rebuilding the list also clears
        ' IsAnalyzed.
        mModified = True
        Me.UpdateUndoList()
    End Sub

    ''' <summary>
    ''' Rebuilds the undo submenu from myUndoManager, newest first, so the item at index k undoes
    ''' k+1 steps.
    ''' </summary>
    Private Sub UpdateUndoList()

        UndoToolStripMenuItem.DropDownItems.Clear()

        If myUndoManager.Undos.Count = 0 Then
            Me.UndoToolStripMenuItem.Enabled = False
            Return
        Else
            Me.UndoToolStripMenuItem.Enabled = True
        End If

        Dim BracketIndex As Integer
        Dim UndoActionName As String
        Dim ListedUndo As List(Of ToolStripMenuItem) = New List(Of ToolStripMenuItem)
        For Each Undo As String In myUndoManager.Undos

            ' Crop and single burn descriptions carry extra data after a comma. The menu shows
            ' only the text before the first comma, without colons, so "Burn: A, B" is listed as
            ' "Burn A".
            If Undo.ToLower.StartsWith("crop") Then
                BracketIndex = Undo.IndexOf(",")
                UndoActionName = Undo.Substring(0, BracketIndex).Replace(":", "")
            ElseIf Undo.ToLower.StartsWith("burn:") Then
                BracketIndex = Undo.IndexOf(",")
                UndoActionName = Undo.Substring(0, BracketIndex).Replace(":", "")
            ElseIf Undo.ToLower.StartsWith("burn all:") Then
                UndoActionName = Undo.Substring(0, Undo.IndexOf(":"))
            Else
                UndoActionName = Undo
            End If
            ListedUndo.Add(UndoToolStripMenuItem.DropDownItems.Add(UndoActionName, Nothing, AddressOf UndoMenuItemClicked))
            ' The item Name is its list index as text. UndoMenuItemClicked reads it as the number
            ' of extra steps to undo.
            ListedUndo(ListedUndo.Count - 1).Name = ListedUndo.Count - 1
        Next

        Me.IsAnalyzed = False
    End Sub

    Private Sub UndoMenuItemClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim UndoMenuItem As ToolStripMenuItem = sender
        ' The item Name is read as an Integer and used as the last loop index, so Name 0 undoes
        ' one step.
        If UndoMenuItem.Enabled = False Then Return

        ' Item Names hold their list index. Index k undoes k+1 steps, and each step pops the entry
        ' at the start of Undos, the newest.
        Dim MaxUndoLevel As Integer = UndoMenuItem.Name

        Dim CropRoi As RegionOfInterest = Nothing
        Dim CropFirst As Boolean = False
        Dim myROI As RegionOfInterest
        Dim UndoDescription As String
        Dim myROIs As List(Of RegionOfInterest)
        Dim UndoIndex As Integer
        Dim MaskIndex As Integer

        ' When only the newest step is undone and it is a crop, its area is kept so the crop
        ' selection can be drawn again afterwards.
        If MaxUndoLevel = 0 AndAlso myUndoManager.Undos()(0).StartsWith("Crop") Then
            CropFirst = True
            CropRoi = CropTool.GetCropAreaFromUndoDescription(myUndoManager.Undos()(0))
        End If

        For UndoIndex = 0 To MaxUndoLevel

            ' Each pass reads the newest remaining description, the one the undo manager pops.
            UndoDescription = myUndoManager.Undos()(0)

            If UndoDescription.ToLower.StartsWith("burn") Then
                ' Undoing a burn restores the burned pixels, so the masks in the description are
                ' added again to the mask tool. A description with no regions adds nothing.
                myROIs = MaskTool.GetMaskRegionsFromUndoDescription(UndoDescription)

                If myROIs.Count > 1 Then

                    For MaskIndex = 0 To myROIs.Count - 1
                        Me.myMaskTool.AddMask(myROIs.Item(MaskIndex).Shape, myROIs.Item(MaskIndex).Bounds)
                    Next
                ElseIf myROIs.Count = 1 Then
                    myROI = MaskTool.GetMaskRegionsFromUndoDescription(UndoDescription).Item(0)
                    Me.myMaskTool.AddMask(myROI.Shape, myROI.Bounds)
                End If

            ElseIf UndoDescription.ToLower.StartsWith("crop") Then
                ' Undoing a crop shifts masks and partitions back by the crop origin. A crop at
                ' (10,20) shifted them by (-10,-20), and this shifts them by (+10,+20).
                myROI = CropTool.GetCropAreaFromUndoDescription(UndoDescription)
                Me.myMaskTool.Offset(myROI.Bounds.Location)
                Me.myPartitionTool.Offset(myROI.Bounds.Location)
            End If

            ' The manager pops the newest snapshot and returns it as the current phase. The image
            ' is refreshed after each step.
            mZenvetraPhase = Me.myUndoManager.Undo
            Me.wvrDisplay.Image = AtalaImage.FromBitmap(Me.mZenvetraPhase.phase.make_bitmap)
            Me.wvrDisplay.Refresh()

        Next

        ' The Undo handler reloads the phase from the viewer, sets the view items, and refreshes
        ' the size, the dimensions and the undo menu.
        RaiseEvent Undo()

        If CropFirst Then
            Me.myCropTool.InitializeSelection(CropRoi.Bounds)
        End If

        IsAnalyzed = False

    End Sub

    Private Sub Rotate180ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate180ToolStripMenuItem.Click
        Me.RotateImage(180.0)
    End Sub

    Private Sub Rotate90CWToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate90CWToolStripMenuItem.Click
        ' Positive angles are clockwise. The 90 degree counter-clockwise item passes -90.
        Me.RotateImage(90.0)
    End Sub

    Private Sub Rotate90CCWToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate90CCWToolStripMenuItem.Click
        Me.RotateImage(-90.0)
    End Sub

    Private Sub RotateArbitraryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateArbitraryToolStripMenuItem.Click

        Dim myFrmRotateImage As IfrmRotateImage
        myFrmRotateImage = New frmRotateImage()

        If myFrmRotateImage.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim myAngleToApply As Single
            ' Counter-clockwise angles from the dialog are negated, and a zero angle is ignored.
            If myFrmRotateImage.Direction = frmRotateImage.DirectionValue.Clockwise Then
                myAngleToApply = myFrmRotateImage.Angle
            Else
                myAngleToApply = -1.0 * myFrmRotateImage.Angle
            End If
            If myAngleToApply <> 0 Then
                Me.RotateImage(myAngleToApply)
            End If
        End If
    End Sub

    Private Sub RotateImage(ByVal Angle As Single)
        ' The rotation acts on the viewer image, which is then loaded into the phase, so the phase
        ' bitmap must be on screen first.
        If mView <> ViewValue.Phase Then
            ShowPhaseToolStripMenuItem.PerformClick()
        End If

        Dim rotateTransform As Atalasoft.Imaging.ImageProcessing.Transforms.RotateCommand
        rotateTransform = New RotateCommand()

        rotateTransform.Angle = Angle
        ' The corners uncovered by the rotation are filled with mid gray.
        rotateTransform.BackgroundColor = Color.FromArgb(128, 128, 128)

        Me.wvrDisplay.ApplyCommand(rotateTransform)

        ' A 180 degree turn keeps width and height, so no resize is needed.
        If Angle <> 180 Then
            Me.SetSize()
        End If

        Dim undoDescription As String
        ' For example, 90 gives "Rotate 90 deg CW", -45 gives "Rotate 45 deg CCW" and 180 gives
        ' "Rotate 180 deg".
        Select Case Angle
            Case 180.0
                undoDescription = "Rotate 180 deg"
            Case Is > 0.0
                undoDescription = "Rotate " & Angle.ToString & " deg CW"
            Case Is < 0.0
                undoDescription = "Rotate " & -CType(Angle.ToString, Double) & " deg CCW"
        End Select
        ' The snapshot is taken after the viewer is rotated but before the phase is reloaded, so
        ' it still holds the unrotated phase.
        myUndoManager.AddUndo(mZenvetraPhase, undoDescription)
        mZenvetraPhase.phase.load(Me.wvrDisplay.Image.GetBitmap)
        mZenvetraPhase.phase.regen_id()
        ' Intensities and the reference are dropped, so every view item except Show Phase is
        ' disabled.
        mZenvetraPhase.intensity = Nothing
        mZenvetraPhase.reference = Nothing
        For Each viewItem As ToolStripMenuItem In ViewToolStripMenuItem.DropDownItems
            If viewItem IsNot ShowPhaseToolStripMenuItem Then viewItem.Enabled = False
        Next

        If Angle <> 180 Then
            UpdateDimensions()
        End If
        RaiseEvent UndoAdded()
    End Sub

    Private Sub myChordTool_Plot(ByVal Chord As VelmeRel.dotAnnotateExtensions.LineAnnotation) Handles myChordTool.Plot
        ' Each plot re-runs the relative analysis so the chord reads the current phase, mask and
        ' settings. Exceptions from it are shown and end the plot.
        Try
            Me.AnalyzePhase(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Dim myChord As ChordTool.ChordInfo
        Dim Title As String
        If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
            Title = Me.Text
        Else
            Title = IO.Path.GetFileNameWithoutExtension(mZenvetraPhase.filename)
        End If
        ' The chord endpoints become a ChordInfo, so ChordTool.ChordType can classify it against
        ' the image size.
        myChord = New ChordTool.ChordInfo(String.Empty,
                                   New Point(Chord.StartPoint.X, Chord.StartPoint.Y),
                                   New Point(Chord.EndPoint.X, Chord.EndPoint.Y))
        Dim myChordType As ChordTool.PredefinedChordValue
        myChordType = ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord)
        Dim PredefinedValue As ChordOutput.PredefinedChordValue
        Dim myConfigurationFile As String
        Select Case myChordType
            ' Horizontal and vertical chords are plotted as their predefined outputs with the
            ' configured settings file. Every other chord is plotted as an arbitrary line.
            Case ChordTool.PredefinedChordValue.Horizontal,
                    ChordTool.PredefinedChordValue.Vertical
                ' ChordTool names map to ChordOutput members by adding "_" and "Centerline", for
                ' example Horizontal to _HorizontalCenterline.
                PredefinedValue = [Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & myChordType.ToString & "Centerline")
                ' Nothing is passed when no configured output has that name.
                myConfigurationFile = Me.GetConfigurationFile(PredefinedValue.ToString)
                Me.myParent.GenerateChordGraph(mZenvetraDisplacement.disp, Title, PredefinedValue, myConfigurationFile, Me.PixelsToolStripMenuItem.Checked)
            Case Else
                Me.myParent.GenerateChordGraph(Chord, mZenvetraDisplacement.disp, Title, Me.PixelsToolStripMenuItem.Checked)
        End Select
    End Sub
    Private Sub myChordTool_PlotSet(ByVal Chord As List(Of VelmeRel.dotAnnotateExtensions.LineAnnotation)) Handles myChordTool.PlotSet
        ' As in the single-chord plot, the relative analysis runs first, and an error stops the
        ' plot.
        Try
            Me.AnalyzePhase(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Dim myChord As ChordTool.ChordInfo
        Dim Title As String
        If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
            Title = Me.Text
        Else
            Title = IO.Path.GetFileNameWithoutExtension(mZenvetraPhase.filename)
        End If
        If Chord.Count = 2 Then
            'It should always have 2
            myChord = New ChordTool.ChordInfo(String.Empty,
                                   New Point(Chord(0).StartPoint.X, Chord(0).StartPoint.Y),
                                   New Point(Chord(0).EndPoint.X, Chord(0).EndPoint.Y))
            Dim myOtherChord As ChordTool.ChordInfo
            myOtherChord = New ChordTool.ChordInfo(String.Empty,
                                       New Point(Chord(1).StartPoint.X, Chord(1).StartPoint.Y),
                                       New Point(Chord(1).EndPoint.X, Chord(1).EndPoint.Y))
            ' A major and a minor diagonal, in either order, are plotted as _Diagonals. Top and
            ' bottom give _HorizontalEdges, left and right give _VerticalEdges, and any other pair
            ' is plotted as a custom set.
            If (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.MajorDiagonal And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.MinorDiagonal) Or _
                (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.MajorDiagonal And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.MinorDiagonal) Then
                Dim PredefinedValue As ChordOutput.PredefinedChordValue
                Dim myConfigurationFile As String
                PredefinedValue = ChordOutput.PredefinedChordValue._Diagonals
                myConfigurationFile = Me.GetConfigurationFile(PredefinedValue.ToString)
                Me.myParent.GenerateChordGraph(mZenvetraDisplacement.disp, Title, PredefinedValue, myConfigurationFile, Me.PixelsToolStripMenuItem.Checked)
            ElseIf (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.Top And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.Bottom) Or _
                    (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.Top And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.Bottom) Then
                Dim PredefinedValue As ChordOutput.PredefinedChordValue
                Dim myConfigurationFile As String
                PredefinedValue = ChordOutput.PredefinedChordValue._HorizontalEdges
                myConfigurationFile = Me.GetConfigurationFile(PredefinedValue.ToString)
                Me.myParent.GenerateChordGraph(mZenvetraDisplacement.disp, Title, PredefinedValue, myConfigurationFile, Me.PixelsToolStripMenuItem.Checked)
            ElseIf (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.Left And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.Right) Or _
                    (ChordTool.ChordType(Me.wvrDisplay.Image.Size, myOtherChord) = ChordTool.PredefinedChordValue.Left And ChordTool.ChordType(Me.wvrDisplay.Image.Size, myChord) = ChordTool.PredefinedChordValue.Right) Then
                Dim PredefinedValue As ChordOutput.PredefinedChordValue
                Dim myConfigurationFile As String
                PredefinedValue = ChordOutput.PredefinedChordValue._VerticalEdges
                myConfigurationFile = Me.GetConfigurationFile(PredefinedValue.ToString)
                Me.myParent.GenerateChordGraph(mZenvetraDisplacement.disp, Title, PredefinedValue, myConfigurationFile, Me.PixelsToolStripMenuItem.Checked)
            Else
                Me.myParent.GenerateChordGraph(Chord, mZenvetraDisplacement.disp, Title, Me.PixelsToolStripMenuItem.Checked)
            End If
        Else
            Me.myParent.GenerateChordGraph(Chord, mZenvetraDisplacement.disp, Title, Me.PixelsToolStripMenuItem.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Returns the ConfigurationFile of the first output whose name matches, ignoring letter case,
    ''' or Nothing when none matches.
    ''' </summary>
    Private Function GetConfigurationFile(ByVal OutputName As String) As String
        Dim Index As Integer
        For Index = 0 To UserConfiguration.Singleton.Output.Count - 1
            If UserConfiguration.Singleton.Output(Index).Name.ToLower = OutputName.ToLower Then
                Return UserConfiguration.Singleton.Output(Index).ConfigurationFile
            End If
        Next
        Return Nothing
    End Function

    Private Sub SaveImage()
        ' The default image name is the window title without its extension and without any "*".
        Dim myImageName As String = Me.Text
        myImageName = IO.Path.GetFileNameWithoutExtension(myImageName)
        myImageName = myImageName.Replace("*", String.Empty)
        Dim FilenameWithExt As String = LaunchSaveImageDialog(myImageName)
    End Sub
    Public Function Save() As DialogResult
        Dim myDialogResult As DialogResult
        Dim myFilename As String
        ' Create the SaveFileDialog object and show it
        Dim saveDlg As SaveFileDialog = New SaveFileDialog()

        ' The filter index chosen last time is offered again.
        saveDlg.FilterIndex = mFileFilterIndex
        Select Case mContent
            Case ContentValue.ZenvetraPhase
                saveDlg.Title = "Save Phase"
                saveDlg.Filter = "Velmerel Phase Files (*.zenvetra_phase)|*.zenvetra_phase"
                ' An unsaved phase suggests its window title. A saved one suggests its own file
                ' name and folder.
                If String.IsNullOrEmpty(mZenvetraPhase.filename) Then
                    saveDlg.FileName = Me.Text
                Else
                    saveDlg.FileName = IO.Path.GetFileName(mZenvetraPhase.filename)
                    saveDlg.InitialDirectory = VelmeRel.Utility.Path.GetDirectoryName(mZenvetraPhase.filename)
                End If
        End Select
        saveDlg.OverwritePrompt = True

        myDialogResult = saveDlg.ShowDialog()

        If myDialogResult = DialogResult.OK Then
            myFilename = saveDlg.FileName

            mFileFilterIndex = saveDlg.FilterIndex

            Select Case mContent
                Case ContentValue.ZenvetraPhase
                    ' The extension test ignores letter case. After an invalid name the dialog opens
                    ' again, and this call returns Nothing, which is DialogResult.None.
                    If Not myFilename.ToLower.EndsWith(".zenvetra_phase") Then

                        MessageBox.Show("The file cannot be saved." & ControlChars.Cr & "Invalid filename specified.", "Save Phase Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Save()
                        Return Nothing
                    Else
                        ' The phase is written, FileSaved is raised with the path and the title
                        ' becomes the new file name.
                        mZenvetraPhase.save(myFilename)
                        RaiseEvent FileSaved(myFilename)
                        Text = IO.Path.GetFileName(mZenvetraPhase.filename)
                    End If

            End Select
            ' Only the viewer's own undo list is cleared. UpdateUndoList rebuilds the menu from
            ' myUndoManager and clears IsAnalyzed.
            wvrDisplay.Undos.Clear()
            Me.UpdateUndoList()
            mModified = False
            ' The saved resolution becomes the new reference for the modified checks of the unit
            ' handlers.
            Me.InitialLres = New SizeF_w_length(Me.mZenvetraPhase.phase.lres)

        End If

        Return myDialogResult
    End Function

    Private Function LaunchSaveImageDialog(ByVal InitialFilename As String) As String
        Dim myFilename As String = String.Empty

        Dim myDialog As New SaveFileDialog()

        myDialog.ShowHelp = False
        myDialog.OverwritePrompt = True
        myDialog.FileName = InitialFilename

        Dim SaveFileType As List(Of FileType) = New List(Of FileType)

        ' Bitmap is always the first filter. Only the phase view adds the TIF entry with its "_ph"
        ' suffix.
        SaveFileType.Add(New FileType("bmp", "Bitmap"))

        Select Case mView

            Case ViewValue.Intensity

            Case ViewValue.Phase
                myDialog.Title = "Save Phase Image"
                SaveFileType.Add(New FileType("tif", "Velmerel TIF", "_ph"))

            Case ViewValue.Brightness
                myDialog.Title = "Save Surface Image"
                ' The surface image name gets " (Surface)" added, unless the name is empty.
                If Not String.IsNullOrEmpty(myDialog.FileName) Then
                    myDialog.FileName = myDialog.FileName & " (Surface)"
                End If

        End Select

        Dim ProcessingImage As AtalaImage

        Dim FileFilters As String
        For Each FileExt As FileType In SaveFileType
            ' For the TIF entry this gives "Velmerel TIF Files (*_ph.tif)|*_ph.tif|". The trailing
            ' "|" is removed after the loop.
            FileFilters = FileFilters & FileExt.Description & " Files (*" & FileExt.FilenameSuffix & "." & FileExt.Extension & ")|*" & FileExt.FilenameSuffix & "." & FileExt.Extension & "|"
        Next
        'remove last "|"
        FileFilters = FileFilters.Remove(FileFilters.Length - 1, 1)
        myDialog.Filter = FileFilters

        ' Determine whether the user chose a file name in the save dialog.
        If myDialog.ShowDialog = DialogResult.OK Then

            myFilename = myDialog.FileName

            ' FilterIndex starts at 1, so it selects the list entry at index minus one. The file's
            ' extension must match the chosen type.
            If IO.Path.GetExtension(myFilename) <> "." & SaveFileType(myDialog.FilterIndex - 1).Extension.ToLower Then
                MessageBox.Show("The file cannot be saved." & ControlChars.Cr & "Invalid filename specified.", "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                ' A TIF name without the suffix gets it, so "scan.tif" becomes "scan_ph.tif". The
                ' dialog only checked the original name, so overwriting is asked about here.
                If SaveFileType(myDialog.FilterIndex - 1).Extension = "tif" AndAlso Not myFilename.ToLower.EndsWith("_ph.tif") Then
                    myFilename = myFilename.Remove(myFilename.LastIndexOf("."))
                    myFilename = myFilename & "_ph.tif"
                    If IO.File.Exists(myFilename) Then
                        If MessageBox.Show("File " & myFilename & " already exists." & ControlChars.Cr & "Do you want to replace it?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                            ' Declining the overwrite returns the name without writing anything.
                            Return myFilename
                        End If
                    End If
                End If
                Select Case IO.Path.GetExtension(myFilename).ToLower

                    Case ".tif"
                        ' A TIF is written from the phase data itself rather than from the screen
                        ' image.
                        Me.mZenvetraPhase.phase.save(myFilename)
                    Case Else
                        ' The bitmap path burns the mask, the partition and the active chord set
                        ' into the viewer image, saves it, and then puts back the copy taken
                        ' before, so the burn does not stay.
                        ProcessingImage = wvrDisplay.Image.Clone
                        Me.wvrDisplay.Burn(myMaskTool.Layer)
                        Me.wvrDisplay.Burn(myPartitionTool.Layer)
                        If Me.myChordTool.ActiveSetLayer IsNot Nothing Then
                            Me.wvrDisplay.Burn(myChordTool.ActiveSetLayer)
                        End If
                        Me.wvrDisplay.Save(myFilename, Atalasoft.Imaging.Codec.ImageType.Bmp)
                        Me.wvrDisplay.Image = ProcessingImage.Clone
                End Select
            End If
        End If

        Return myFilename
    End Function

    Private Sub ShowPropertiesDialog()
        Dim zenvetraPropertiesDialog As frmProperties
        zenvetraPropertiesDialog = New frmProperties()
        zenvetraPropertiesDialog = New frmProperties()
        zenvetraPropertiesDialog.Text = Me.Text.Replace("*", "") & " Properties"
        zenvetraPropertiesDialog.AutoAdjustHeight = False
        zenvetraPropertiesDialog.FormBorderStyle = FormBorderStyle.SizableToolWindow
        zenvetraPropertiesDialog.DialogButtons = frmProperties.DialogButtonsValue.OK

        ' Add list of property_sets
        Dim psList As List(Of property_set) = New List(Of property_set)
        ' The dialog tabs come in this order: grating, each intensity numbered from 0, phase, then
        ' reference, each present only when the data exists.
        If mZenvetraPhase.grating IsNot Nothing Then
            psList.Add(mZenvetraPhase.grating.properties)
            psList(psList.Count - 1).name = "Grating"
        End If

        If mZenvetraPhase.intensity IsNot Nothing Then
            Dim MatrixCount As Integer
            For Each Intensity As IntensityByte In mZenvetraPhase.intensity
                psList.Add(Intensity.metadata)
                ' Intensities are numbered from 0 here, while the view menu shows them from 1.
                psList(psList.Count - 1).name = "Intensity " & MatrixCount
                MatrixCount += 1
            Next
        End If
        psList.Add(mZenvetraPhase.phase.metadata)
        psList(psList.Count - 1).name = "Phase"
        If mZenvetraPhase.reference IsNot Nothing Then
            psList.Add(mZenvetraPhase.reference.metadata)
            psList(psList.Count - 1).name = "Reference"
        End If

        zenvetraPropertiesDialog.AutoAdjustHeight = True
        zenvetraPropertiesDialog.SelectedTabName = "Phase"
        zenvetraPropertiesDialog.PropertySet = psList
        zenvetraPropertiesDialog.PropertyGridEnabled = False
        zenvetraPropertiesDialog.PropertySort = PropertySort.Alphabetical
        zenvetraPropertiesDialog.Size = New Size(350, 500)
        zenvetraPropertiesDialog.ShowDialog()
    End Sub

    Private Sub AnalyzePhase(ByVal SubtractReference As Boolean)
        ' The analysis works on a copy, so masking never changes the displayed phase.
        Dim filtered_copy As zenvetra_phase = New zenvetra_phase(Me.mZenvetraPhase)
        If myMaskTool.MaskEnabled Then
            ' Masked pixels get the mask code, so Displacement leaves them out of the count and
            ' the fits.
            filtered_copy.phase.set_masked(myMaskTool.MergeAllMask(), MatrixByte.mask_code)
        End If
        Dim myDisplacement As Displacement
        myDisplacement = New Displacement(filtered_copy.phase)
        ' An analysis with a single unmasked point is refused with an exception, which Analyze and
        ' the plot handlers show to the user.
        If myDisplacement.count_unmasked = 1 Then
            Throw New Exception("Only 1 data point could be analyzed.")
        End If
        myDisplacement.unit = UserConfiguration.Singleton.DisplacementUnit

        ' A reference inside the phase file first gets the displacement's units and resolution, so
        ' the subtraction works in matching units.
        If Me.mZenvetraPhase.reference IsNot Nothing Then
            filtered_copy.reference.unit = myDisplacement.unit
            filtered_copy.reference.lres_unit = myDisplacement.lres_unit
            filtered_copy.reference.lres = myDisplacement.lres
            ' The image is "subtracted" from the reference image.
            myDisplacement.subtract(filtered_copy.reference)
        End If

        If CompensationToolStripMenuItem.Checked Then
            ' Compensation needs a physical size. For example, 0.1 mm times 500 columns gives 50
            ' mm, which must not exceed the grating's compensation area.
            If PixelsToolStripMenuItem.Checked Then Throw New Exception("Analysis with Grating Compensation cannot be performed if the image size is specified in pixels.")
            Dim myAreaSize = New SizeF(Me.mZenvetraPhase.phase.lres.val.Width * Me.mZenvetraPhase.phase.cols,
                                       Me.mZenvetraPhase.phase.lres.val.Height * Me.mZenvetraPhase.phase.rows)
            Dim myPhysicalSize As SizeF_w_length = New SizeF_w_length(myAreaSize, Me.mZenvetraPhase.phase.lres.unit)
            If myPhysicalSize > Me.mZenvetraPhase.grating.CompensationArea.Size Then
                Throw New Exception("Analysis with Grating Compensation cannot be performed since the physical size assigned to the image is larger than the Compensation area.")
            End If
            myDisplacement.subtract_polysurf(Me.mZenvetraPhase.grating.CompensationSurface)
        End If

        ' The LSF rotations apply a least-squares rotation. High0 then shifts the data so its
        ' maximum is 0, Low0 so its minimum is 0; a range of 2 to 5 becomes -3 to 0 or 0 to 3.
        Select Case mRotation
            Case AvailableRotation.LSF,
                    AvailableRotation.LSF_Low0,
                    AvailableRotation.LSF_High0

                Dim myRotateLSF As New VelmeRel.Algorithms.Filters.LSFRotate()
                CType(myRotateLSF, VelmeRel.Algorithms.Filters.IFilter).apply(myDisplacement)
                If mRotation = AvailableRotation.LSF_High0 Then
                    myDisplacement.subtract(myDisplacement.max)
                ElseIf mRotation = AvailableRotation.LSF_Low0 Then
                    myDisplacement.subtract(myDisplacement.min)
                End If

            Case AvailableRotation.ThreePoint
                Dim myThreePointsRotation As New VelmeRel.Algorithms.Filters.ThreePointRotate()
                ' Any failure of the three- or four-point rotation is turned into a short message
                ' for the user.
                Try
                    CType(myThreePointsRotation, VelmeRel.Algorithms.Filters.IFilter).apply(myDisplacement)
                Catch ex As Exception
                    Throw New Exception("Three Point rotation cannot be performed.")
                End Try

            Case AvailableRotation.FourPoint
                Dim myFourPointsRotation As New VelmeRel.Algorithms.Filters.FourPointRotate()
                Try
                    CType(myFourPointsRotation, VelmeRel.Algorithms.Filters.IFilter).apply(myDisplacement)
                Catch ex As Exception
                    Throw New Exception("Four Point rotation cannot be performed.")
                End Try

        End Select

        ' Displacement smoothing runs when it is enabled and is either unrestricted or the phase
        ' has its own reference.
        If UserConfiguration.Singleton.SmoothDisplacement AndAlso _
            (Not UserConfiguration.Singleton.SmoothOnlyMP10Displacement OrElse Me.mZenvetraPhase.reference IsNot Nothing) Then
            Globals.Singleton.DisplacementSmoothingFilter.apply(myDisplacement)
        End If

        ' The global reference surface is subtracted last, and only for relative analysis.
        If SubtractReference AndAlso UserConfiguration.Singleton.Reference IsNot Nothing AndAlso _
            UserConfiguration.Singleton.Reference.Surface IsNot Nothing Then
            myDisplacement.subtract(UserConfiguration.Singleton.Reference.Surface)
        End If

        ' mZenvetraDisplacement is replaced only when every step above succeeds. After an exception the
        ' previous result stays, and IsAnalyzed is left as it was.
        mZenvetraDisplacement = New zenvetra_disp(filtered_copy, myDisplacement)
        IsAnalyzed = True
    End Sub

    Private Sub wvrDisplay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles wvrDisplay.KeyDown
        ' Maps key presses to view items through their display strings. "S" matches Keys.S, and a
        ' digit such as "2" is turned into "D2".
        Dim ctxMenuItem As ToolStripMenuItem
        For Each ctxMenuItem In ViewToolStripMenuItem.DropDownItems
            Dim shortcutKey As String = ctxMenuItem.ShortcutKeyDisplayString
            If Char.IsDigit(shortcutKey) Then shortcutKey = "D" & shortcutKey

            If e.KeyCode = CInt([Enum].Parse(GetType(Keys), shortcutKey)) Then
                ' In VB, CShort(True) is -1, so the sum is 0 only when no modifier key is held.
                ' The search stops at the first matching item even if it is disabled.
                If ctxMenuItem.Enabled And (CShort(e.Alt) + CShort(e.Control) + CShort(e.Shift)) = 0 Then
                    ctxMenuItem.PerformClick()
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub wvrGrayscaleDisplay_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles wvrDisplay.KeyUp
        If e.Control And e.KeyCode = Keys.Oemplus Then
            ' Ctrl+plus doubles the zoom while it is below 32. When the view scrolls, the new
            ' scroll position is twice the old minus half the viewer, for example (300,200) with a
            ' 400 x 300 viewer gives (400,250).
            If Me.wvrDisplay.Zoom < 32 Then
                Console.WriteLine("Before Zoom In: " & Me.wvrDisplay.ScrollPosition.ToString)
                Dim myScrollPosition As Point = wvrDisplay.ScrollPosition
                Console.WriteLine("myScrollPosition: " & myScrollPosition.ToString)
                wvrDisplay.Zoom *= 2
                If wvrDisplay.ScrollSize.Width > wvrDisplay.Width Or wvrDisplay.ScrollSize.Height > wvrDisplay.Height Then
                    wvrDisplay.ScrollPosition = New Point((wvrDisplay.ScrollPosition.X * 2) - wvrDisplay.Width / 2, _
                                                        (wvrDisplay.ScrollPosition.Y * 2) - wvrDisplay.Height / 2)
                End If
                Console.WriteLine("After Zoom In: " & Me.wvrDisplay.ScrollPosition.ToString)
            End If

        ElseIf e.Control And e.KeyCode = Keys.OemMinus Then

            ' Ctrl+minus halves the zoom while it is above 0.125. The scroll position becomes (old
            ' + half the viewer) / 2, for example (300,200) with a 400 x 300 viewer gives
            ' (250,175).
            If wvrDisplay.Zoom > 0.125 Then
                Console.WriteLine("Before Zoom Out: " & Me.wvrDisplay.ScrollPosition.ToString)
                Dim myScrollPosition As Point = wvrDisplay.ScrollPosition
                Console.WriteLine("myScrollPosition: " & myScrollPosition.ToString)
                wvrDisplay.Zoom /= 2
                If wvrDisplay.ScrollSize.Width > wvrDisplay.Width Or wvrDisplay.ScrollSize.Height > wvrDisplay.Height Then
                    wvrDisplay.ScrollPosition = New Point((myScrollPosition.X + wvrDisplay.Width / 2) / 2,
                                                          (myScrollPosition.Y + wvrDisplay.Height / 2) / 2)
                End If
                Console.WriteLine("After Zoom Out: " & Me.wvrDisplay.ScrollPosition.ToString)
            End If
        ElseIf e.Control And e.KeyCode = Keys.Z Then
            If myUndoManager.Undos.Count > 0 Then
                ' Ctrl+Z clicks the first undo item, whose Name 0 undoes exactly one step.
                Me.UndoToolStripMenuItem.DropDownItems.Item(0).PerformClick()
            End If
        End If
    End Sub

#Region "Viewer Events"
    Private Sub wvrGrayscaleDisplay_NewImage(ByVal sender As Object, ByVal e As Atalasoft.Imaging.ImageEventArgs) Handles wvrDisplay.NewImage

    End Sub

    Private Sub wvrGrayscaleDisplay_ZoomChanged(ByVal sender As Object, ByVal e As EventArgs) Handles wvrDisplay.ZoomChanged
        ' Each zoom change refits the window and shows the zoom as a percentage, for example 0.5
        ' as "50%".
        Me.SetSize()
        Me.tsslZoom.Text = (Me.wvrDisplay.Zoom * 100).ToString & "%"
    End Sub

#End Region

    Private Sub ShapeChanged(ByVal PreviousShape As frmShapeSelector.ShapeValue, ByVal CurrentShape As frmShapeSelector.ShapeValue)
        ' Called by the shared shape selector, so every tool draws with the shape currently
        ' chosen.
        Me.myCropTool.Shape = CurrentShape
        Me.myPartitionTool.Shape = CurrentShape
        Me.myMaskTool.Shape = CurrentShape
    End Sub

    Private Sub myCropTool_PerformCrop(ByVal Description As String, ByVal Region As Rectangle) Handles myCropTool.PerformCrop
        ' The snapshot is taken before the crop, so the undo restores the full phase.
        myUndoManager.AddUndo(mZenvetraPhase, Description)
        mZenvetraPhase.crop(Region)
        wvrDisplay.Image = AtalaImage.FromBitmap(mZenvetraPhase.phase.make_bitmap)
        Me.SetSize()
        Me.UpdateDimensions()
        ' The overlays are shifted by minus the crop origin so they stay on the same pixels. A
        ' region at (10,20) shifts them by (-10,-20).
        Me.myMaskTool.Offset(New Point(0 - Region.X, 0 - Region.Y))
        Me.myPartitionTool.Offset(New Point(0 - Region.X, 0 - Region.Y))
        Me.frmImage_UndoAdded()
    End Sub

    Private Sub myCropTool_ShapeInscribed() Handles myCropTool.ShapeInscribed
        ' The crop tool has drawn a shape into the viewer image, so the phase is loaded from it to
        ' match.
        mZenvetraPhase.phase.load(wvrDisplay.Image.GetBitmap)
    End Sub

    Private Sub wvrGrayscaleDisplay_MouseMovePixel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles wvrDisplay.MouseMovePixel
    End Sub

    Private Sub LaunchShiftImageDialog()
        Dim myShiftDialog As IfrmShiftImage = New frmShiftImage(Me.wvrDisplay.Image.Width, Me.wvrDisplay.Image.Height)
        If myShiftDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim undoDescription As String = "Shift " & myShiftDialog.Shift.X.ToString & ", " & myShiftDialog.Shift.Y.ToString
            ' The shift is recorded both in the viewer's own undo list and in myUndoManager.
            Me.wvrDisplay.Undos.Add(undoDescription, True)
            Dim shiftTransform As OffsetTransform

            shiftTransform = New OffsetTransform

            shiftTransform.OffsetMode = OffsetTransformMode.OffsetOnly
            shiftTransform.Offset = myShiftDialog.Shift
            ' Pixels uncovered by the shift are filled with mid gray.
            shiftTransform.BackColor = Color.FromArgb(128, 128, 128)
            Me.wvrDisplay.ApplyCommand(shiftTransform)
            ' The snapshot is taken after the viewer image moves but before the phase is reloaded,
            ' so it holds the phase before the shift.
            myUndoManager.AddUndo(mZenvetraPhase, undoDescription)
            mZenvetraPhase.phase.load(Me.wvrDisplay.Image.GetBitmap)
            mZenvetraPhase.phase.regen_id()
            RaiseEvent UndoAdded()
        End If
    End Sub

    Private Sub myMaskTool_BeforeBurn(ByVal Description As String) Handles myMaskTool.BeforeBurn
        ' A burn changes the phase pixels, so the phase view is shown first and a snapshot is
        ' taken before the mask tool burns.
        If mView <> ViewValue.Phase Then ShowPhaseToolStripMenuItem.PerformClick()
        myUndoManager.AddUndo(mZenvetraPhase, Description)
        Me.frmImage_UndoAdded()
    End Sub

    Public Delegate Sub ExtractDelegate(ByVal ROI As RegionOfInterest)
    Private Sub myPartitionTool_Extract(ByVal ROI As RegionOfInterest) Handles myPartitionTool.Extract
        ' Invoke runs the handler on the thread that owns the form and waits for it to finish.
        Me.Invoke(New ExtractDelegate(AddressOf myPartitionToolExtractHandler), New Object() {ROI})
    End Sub
    Private Sub myPartitionToolExtractHandler(ByVal ROI As RegionOfInterest)
        ' The extract works on a copy. The mask is burned into its bitmap, the copy is cropped to
        ' the region's bounds, and the result opens as a new unsaved window named after the
        ' region.
        Dim filtered_copy As New zenvetra_phase(Me.mZenvetraPhase)
        Dim myMaskedBitmap As Bitmap
        myMaskedBitmap = MaskTool.Burn(filtered_copy.phase.make_bitmap, Me.myMaskTool.Layer)
        filtered_copy.phase.load(myMaskedBitmap)

        filtered_copy.crop(ROI.Bounds)
        If ROI.Shape <> RegionOfInterest.ShapeValue.Rectangular Then
            ' For shapes other than rectangles, the area outside the shape is painted with the
            ' phase's mask value as a gray level, so it counts as masked.
            myMaskedBitmap = CropTool.InscribeShape(filtered_copy.phase.make_bitmap, ROI.Shape, Color.FromArgb(CInt(filtered_copy.phase.maskval), CInt(filtered_copy.phase.maskval), CInt(filtered_copy.phase.maskval)))
            filtered_copy.phase.load(myMaskedBitmap)
        End If
        filtered_copy.clear_filename()

        Me.myParent.Open(filtered_copy, ROI.Name)
    End Sub
    Public Sub DataChanged(ByVal Bitmap As Bitmap)
        wvrDisplay.Image = AtalaImage.FromBitmap(Bitmap)
    End Sub

    ''' <summary>
    ''' Keys move or resize the active annotation by one pixel, and only when one exists. Arrows and
    ''' numpad move it, Ctrl grows it on the key's side, Alt shrinks it from that side. Handled keys
    ''' return True so the form does not process them further.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Dim myActiveAnnotation As Atalasoft.Imaging.Annotate.Annotation = Me.wvrDisplay.Annotations.ActiveAnnotation

        If myActiveAnnotation Is Nothing Then
            Return MyBase.ProcessDialogKey(keyData)
        End If

        Select Case keyData

            Case Keys.Up, Keys.NumPad8
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y - 1)
            Case Keys.Right, Keys.NumPad6
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y)
            Case Keys.Down, Keys.NumPad2
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y + 1)
            Case Keys.Left, Keys.NumPad4
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y)

            Case Keys.NumPad9
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y - 1)
            Case Keys.NumPad3
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y + 1)
            Case Keys.NumPad1
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y + 1)
            Case Keys.NumPad7
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y - 1)

                'Ctrl: enlarge the annotation on the side of the key
            Case Keys.Up Or Keys.Control, Keys.NumPad8 Or Keys.Control
                ' Ctrl+Up adds one row and moves the top up by one, so the bottom edge stays in
                ' place.
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width, myActiveAnnotation.Size.Height + 1)
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y - 1)

            Case Keys.Right Or Keys.Control, Keys.NumPad6 Or Keys.Control
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height)

            Case Keys.Down Or Keys.Control, Keys.NumPad2 Or Keys.Control
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width, myActiveAnnotation.Size.Height + 1)

            Case Keys.Left Or Keys.Control, Keys.NumPad4 Or Keys.Control
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height)
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y)

            Case Keys.NumPad9 Or Keys.Control
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y - 1)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height + 1)

            Case Keys.NumPad3 Or Keys.Control
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height + 1)

            Case Keys.NumPad1 Or Keys.Control
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height + 1)

            Case Keys.NumPad7 Or Keys.Control
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X - 1, myActiveAnnotation.Location.Y - 1)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width + 1, myActiveAnnotation.Size.Height + 1)

                'Cover the whole image
            Case Keys.NumPad5 Or Keys.Control
                myActiveAnnotation.Location = New PointF(0.0, 0.0)
                ' Ctrl+5 on the numpad fits the annotation to the whole image.
                myActiveAnnotation.Size = New SizeF(wvrDisplay.Image.Width, wvrDisplay.Image.Height)

                'Alt: shrink the annotation from the side of the key
            Case Keys.Up Or Keys.Alt, Keys.NumPad8 Or Keys.Alt
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width, myActiveAnnotation.Size.Height - 1)
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y + 1)

            Case Keys.Right Or Keys.Alt, Keys.NumPad6 Or Keys.Alt
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height)

            Case Keys.Down Or Keys.Alt, Keys.NumPad2 Or Keys.Alt
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width, myActiveAnnotation.Size.Height - 1)

            Case Keys.Left Or Keys.Alt, Keys.NumPad4 Or Keys.Alt
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height)
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y)

            Case Keys.NumPad9 Or Keys.Alt
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X, myActiveAnnotation.Location.Y + 1)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height - 1)

            Case Keys.NumPad3 Or Keys.Alt
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height - 1)

            Case Keys.NumPad1 Or Keys.Alt
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height - 1)

            Case Keys.NumPad7 Or Keys.Alt
                myActiveAnnotation.Location = New PointF(myActiveAnnotation.Location.X + 1, myActiveAnnotation.Location.Y + 1)
                myActiveAnnotation.Size = New SizeF(myActiveAnnotation.Size.Width - 1, myActiveAnnotation.Size.Height - 1)

                'Center on half of the image
            Case Keys.NumPad5 Or Keys.Alt
                ' Alt+5 on the numpad centers a half-size annotation, for example at (250,200)
                ' with size 500 x 400 on a 1000 x 800 image.
                myActiveAnnotation.Location = New PointF(wvrDisplay.Image.Width / 4, wvrDisplay.Image.Height / 4)
                myActiveAnnotation.Size = New SizeF(wvrDisplay.Image.Width / 2, wvrDisplay.Image.Height / 2)

            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select

        ' The viewer is redrawn once after any handled key.
        wvrDisplay.Refresh()
        Return True

    End Function

    Private Sub DuplicateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuplicateToolStripMenuItem.Click
        Dim myClone As frmImage
        myClone = Me.Clone()
        ' The clone joins the same MDI parent, and its first activation runs its own OnLoading.
        myClone.MdiParent = Me.MdiParent
        myClone.Show()
    End Sub

    Private Sub AdvancedToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvancedToolStripMenuItem.DropDownOpening
        ' Cropping would move the pixels under existing masks, partition regions or chords, so the
        ' crop item is disabled while any of them exist. This is checked again on every opening of
        ' the menu.
        If myMaskTool.MaskEnabled Or myPartitionTool.Regions > 0 Or myChordTool.SetCount > 0 Then
            myCropTool.ContextMenuStripItem.Enabled = False
            myCropTool.ContextMenuStripItem.ToolTipText = "Crop is disabled whenever Chords, Partition regions, and/or Masked areas are present."
        Else
            myCropTool.ContextMenuStripItem.Enabled = True
            myCropTool.ContextMenuStripItem.ToolTipText = String.Empty
        End If
    End Sub
End Class
