' Shows one measurement result in an MDI child window, either as a cloned composite picture or as
' a bitmap rendered from a phase result, and offers saving and hand-off to an external analysis
' program. A constructor picks the mode, fills the list of export formats and builds the context
' menu, then CommonNew copies status labels from the caller and marks the title with "*". The
' picture reaches the viewer only in the Shown handler, after which SetSize fits the window to the
' MDI area. The save dialogs do the writing themselves and store the chosen folder in the user
' configuration.
Imports VelmeRel.Utility

Public Class frmImage
    ''' <summary>
    ''' Set only by the phase constructor and left Nothing in composite mode; the menu entries that
    ''' lead to it are hidden or not created in composite mode.
    ''' </summary>
    Private makxPhase As VelmeRel.Algorithms.zenvetra_phase
    ''' <summary>
    ''' Holds either the composite copy or a bitmap rendered from the phase. Its size drives SetSize
    ''' and centring, and composite exports save it directly.
    ''' </summary>
    Private mImage As Image
    Private mName As String
    Private mDisplayMode As DisplayModeValue
    ''' <summary>
    ''' Created by CommonNew from the caller's label whose text starts with "ROI". Both constructors
    ''' write into it right after CommonNew, so Items must hold such a visible label.
    ''' </summary>
    Dim ROIstatusStripLabel As ToolStripStatusLabel
    Private WithEvents myContextMenuStrip As ContextMenuStrip
    Private SaveContextMenuItem, SaveImageContextMenuItem As ToolStripMenuItem
    Private OpenInSurfaceAnalysisContextMenuItem As ToolStripMenuItem
    Private PropertiesContextMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Extension for the temporary file handed to Surface Analysis. The save dialog spells the same
    ''' extension out literally.
    ''' </summary>
    Private Const PhaseFileExtension As String = "zenvetra_phase"
    ''' <summary>
    ''' Order matters because LaunchSaveImageDialog builds its filter in this order and maps the
    ''' dialog's 1-based FilterIndex back to an entry by subtracting one.
    ''' </summary>
    Private mySupportedImageFileType As List(Of FileType)
    ''' <summary>
    ''' Becomes True once Save gets a file name back from the phase save dialog; nothing here resets
    ''' it.
    ''' </summary>
    Private mSaved As Boolean
    Public Enum DisplayModeValue As Integer
        Phase
        Composite
    End Enum
    Public ReadOnly Property DisplayMode() As DisplayModeValue
        Get
            Return mDisplayMode
        End Get
    End Property
    Public ReadOnly Property Saved() As Boolean
        Get
            Return mSaved
        End Get
    End Property

    ''' <summary>
    ''' Composite mode clones the image so later changes to the caller's image do not reach this
    ''' window. Only "Save Image" goes into the context menu, and the main-menu Save and Open in
    ''' Surface Analysis entries are hidden because makxPhase stays Nothing.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal Items As ToolStripItemCollection, ByVal CompositeImage As Image, ByVal ROI As Rectangle)
        InitializeComponent()
        mDisplayMode = DisplayModeValue.Composite
        mImage = CType(CompositeImage.Clone, Image)

        mySupportedImageFileType = New List(Of FileType)
        mySupportedImageFileType.Add(New FileType("bmp", "Bitmap"))
        mySupportedImageFileType.Add(New FileType("jpg", "JPEG"))

        myContextMenuStrip = New ContextMenuStrip
        SaveImageContextMenuItem = New ToolStripMenuItem("Save Image...", Nothing, AddressOf SaveImageContextMenuItem_Click)
        ' Copying the shortcut from the main-menu item makes the context menu display the same key
        ' combination.
        SaveImageContextMenuItem.ShortcutKeys = SaveImageToolStripMenuItem.ShortcutKeys
        SaveImageContextMenuItem.ShowShortcutKeys = True
        myContextMenuStrip.Items.Add(SaveImageContextMenuItem)
        SaveToolStripMenuItem.Visible = False
        OpenInSurfaceAnalysisToolStripMenuItem.Visible = False

        mName = Name
        CommonNew(Items)
        ' The status label shows the ROI size as width and height, and its tooltip holds the ROI's
        ' top-left corner.
        ROIstatusStripLabel.Text = "Size: " & ROI.Width & ", " & ROI.Height
        ROIstatusStripLabel.ToolTipText = "Location: " & ROI.X & ", " & ROI.Y
    End Sub
    ''' <summary>
    ''' Phase mode also allows the legacy TIF export. Its context menu gets Save, in bold as the
    ''' default action, plus Save Image, Open in Surface Analysis and Properties.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal Items As ToolStripItemCollection, ByVal zenvetraPhase As VelmeRel.Algorithms.zenvetra_phase)
        InitializeComponent()
        makxPhase = zenvetraPhase
        mDisplayMode = DisplayModeValue.Phase

        mySupportedImageFileType = New List(Of FileType)
        mySupportedImageFileType.Add(New FileType("bmp", "Bitmap"))
        mySupportedImageFileType.Add(New FileType("jpg", "JPEG"))
        mySupportedImageFileType.Add(New FileType("tif", "Velmerel Legacy TIF"))

        myContextMenuStrip = New ContextMenuStrip
        SaveContextMenuItem = New ToolStripMenuItem("&Save...", Nothing, AddressOf SaveContextMenuItem_Click)
        SaveContextMenuItem.ShortcutKeys = SaveToolStripMenuItem.ShortcutKeys
        SaveContextMenuItem.ShowShortcutKeys = True
        SaveContextMenuItem.Font = New System.Drawing.Font(SaveContextMenuItem.Font, FontStyle.Bold)
        SaveImageContextMenuItem = New ToolStripMenuItem("Save &Image...", Nothing, AddressOf SaveImageContextMenuItem_Click)
        SaveImageContextMenuItem.ShortcutKeys = SaveImageToolStripMenuItem.ShortcutKeys
        SaveImageContextMenuItem.ShowShortcutKeys = True
        OpenInSurfaceAnalysisContextMenuItem = New ToolStripMenuItem("&Open in Surface Analysis...", Nothing, AddressOf OpenInSurfaceAnalysisContextMenuItem_Click)
        OpenInSurfaceAnalysisContextMenuItem.ShortcutKeys = OpenInSurfaceAnalysisToolStripMenuItem.ShortcutKeys
        OpenInSurfaceAnalysisContextMenuItem.ShowShortcutKeys = True
        PropertiesContextMenuItem = New ToolStripMenuItem("Proper&ties...", Nothing, AddressOf PropertiesContextMenuItem_Click)

        myContextMenuStrip.Items.Add(SaveContextMenuItem)
        myContextMenuStrip.Items.Add(SaveImageContextMenuItem)
        myContextMenuStrip.Items.Add(OpenInSurfaceAnalysisContextMenuItem)
        myContextMenuStrip.Items.Add(PropertiesContextMenuItem)

        mName = Name
        ' This snapshot is used for sizing; the Shown handler renders the bitmap again for
        ' display.
        mImage = makxPhase.phase.make_bitmap
        CommonNew(Items)
        ' Size and offset come from the phase grid, with cols shown as width and rows as height.
        ROIstatusStripLabel.Text = "Size: " & makxPhase.phase.cols & ", " & makxPhase.phase.rows
        ROIstatusStripLabel.ToolTipText = "Location: " & makxPhase.phase.offset.X & ", " & makxPhase.phase.offset.Y

    End Sub

    ''' <summary>
    ''' Must run after the context menu exists and before the constructor touches
    ''' ROIstatusStripLabel. Each visible caller label is copied as a new label with the same text,
    ''' tooltip and border. A split button becomes a plain label with a left border.
    ''' </summary>
    Private Sub CommonNew(ByVal Items As ToolStripItemCollection)
        AnnotateViewer1.ContextMenuStrip = myContextMenuStrip

        Me.tsslTimeStamp.ToolTipText = "Acquired: " & mName

        For index As Integer = 0 To Items.Count - 1
            Dim frompiLabel As ToolStripStatusLabel
            Dim ssl As ToolStripStatusLabel
            ' The casts act as type tests. A failed cast to a label falls through to the
            ' split-button attempt, and a second failure moves on to the next item.
            Try
                frompiLabel = CType(Items(index), ToolStripStatusLabel)
                If Not frompiLabel.Visible Then Continue For
            Catch ex As Exception
                Try
                    Dim frompiSplit As ToolStripSplitButton = CType(Items(index), ToolStripSplitButton)
                    ssl = CType(StatusStrip1.Items.Add(frompiSplit.Text), ToolStripStatusLabel)
                    ssl.ToolTipText = frompiSplit.ToolTipText
                    ssl.BorderSides = ToolStripStatusLabelBorderSides.Left
                Catch ex1 As Exception
                    Continue For
                End Try
            End Try
            If Not String.IsNullOrEmpty(frompiLabel.Text) Then
                ' The ROI label is not copied by its text. A "Size:" placeholder is made here and
                ' filled in by the constructor.
                If frompiLabel.Text.StartsWith("ROI") Then
                    ROIstatusStripLabel = CType(StatusStrip1.Items.Add("Size:"), ToolStripStatusLabel)
                    ROIstatusStripLabel.BorderSides = frompiLabel.BorderSides
                Else
                    ssl = CType(StatusStrip1.Items.Add(frompiLabel.Text), ToolStripStatusLabel)
                    ssl.ToolTipText = frompiLabel.ToolTipText
                End If
                ssl.BorderSides = frompiLabel.BorderSides
            End If
        Next
        StatusStrip1.ShowItemToolTips = True

        ' The trailing "*" marks an unsaved window. Save later replaces the whole title with the
        ' file name, which drops it.
        Select Case mDisplayMode
            Case DisplayModeValue.Composite
                Me.Text = mName & " (Composite)*"
            Case DisplayModeValue.Phase
                Me.Text = mName & "*"
        End Select

        AnnotateViewer1.Centered = True
        Dim myhwnd As Integer = Me.Handle.ToInt32
    End Sub
    ''' <summary>
    ''' Fits the window to its image inside the MDI client area. When the image is wider than the
    ''' space right of the form, the form is stretched to the right edge. Otherwise the client width
    ''' becomes the image width, at least 550, plus a scrollbar width if the height overflowed.
    ''' Height works alike, with the status strip added. Example: a 400×300 image in a large area
    ''' gives a client size of 550 by 300 plus the strip height. Without an MDI parent the rectangle
    ''' stays empty, so both sides count as overflowing.
    ''' </summary>
    Private Sub SetSize()
        Dim vertScroll As Boolean = False, horiScroll As Boolean = False
        Dim markerRect As New Rectangle
        Dim ScrollbarWidth, newHeight As Integer
        Dim parent As Form = Me.MdiParent
        Dim newWidth As Integer
        If parent IsNot Nothing Then
            For Each ctl As Control In parent.Controls
                If TypeOf ctl Is MdiClient Then
                    markerRect = ctl.ClientRectangle
                End If
            Next
        End If
        ' Minimum client width, in pixels, for images narrower than this.
        ScrollbarWidth = 550
        ' Available width is the MDI client width less both frame borders and the form's left
        ' position.
        If mImage.Width > (markerRect.Width - 2 * SystemInformation.FixedFrameBorderSize.Width - Me.Location.X) Then
            vertScroll = True
            Me.Width = markerRect.Width - Me.Location.X
            Me.AnnotateViewer1.Width = Me.ClientSize.Width
        End If
        ' Available height also subtracts the caption height. The frame border width is used for
        ' both directions.
        If mImage.Height > (markerRect.Height - SystemInformation.CaptionHeight - 2 * SystemInformation.FixedFrameBorderSize.Width - Me.Location.Y) Then
            horiScroll = True
            Me.Height = markerRect.Height - Me.Location.Y
            AnnotateViewer1.Height = Me.ClientSize.Height
        End If
        If vertScroll = False Then
            If mImage.Width < ScrollbarWidth Then
                newWidth = ScrollbarWidth
            Else
                newWidth = mImage.Width
            End If

            If horiScroll Then
                newWidth += SystemInformation.VerticalScrollBarWidth
            End If
            Me.ClientSize = New System.Drawing.Size(newWidth, Me.ClientSize.Height)
        End If
        If horiScroll = False Then
            If mImage.Height < ScrollbarWidth Then
                newHeight = mImage.Height + StatusStrip1.Height
            Else
                newHeight = mImage.Height + StatusStrip1.Height
            End If
            ' vertScroll is set when the width overflowed, so room is kept for the horizontal
            ' scrollbar that then appears.
            If vertScroll Then
                newHeight += SystemInformation.HorizontalScrollBarHeight
            End If
            Me.ClientSize = New System.Drawing.Size(Me.ClientSize.Width, newHeight)
        End If

    End Sub


    Private Sub myContextmenuStrip_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles myContextMenuStrip.Opening
    End Sub
    Private Sub SaveContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        If mDisplayMode = DisplayModeValue.Composite Then Return 'Should never occur
        Save()
    End Sub
    Private Sub SaveImageContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        SaveImage()
    End Sub
    ''' <summary>
    ''' Bound both to the context item through AddressOf and to the main-menu item through Handles,
    ''' so both routes share one handler.
    ''' </summary>
    Private Sub OpenInSurfaceAnalysisContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenInSurfaceAnalysisToolStripMenuItem.Click
        OpenInSurfaceAnalysis()
    End Sub
    Private Sub PropertiesContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowPropertiesDialog()
    End Sub
    ''' <summary>
    ''' Builds one property set per data part in a fixed order: grating, each intensity frame,
    ''' phase, then reference. Each entry is named by overwriting its name, and the dialog opens
    ''' with the grid disabled and the Phase tab selected. A missing grating, intensity list or
    ''' reference is left out; the phase entry is always added.
    ''' </summary>
    Private Sub ShowPropertiesDialog()
        Dim properties_dialog As New VelmeRel.Controls.frmProperties
        properties_dialog = New VelmeRel.Controls.frmProperties
        properties_dialog.Text = Me.Text.Replace("*", "") & " Properties"
        properties_dialog.AutoAdjustHeight = False
        properties_dialog.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        properties_dialog.DialogButtons = VelmeRel.Controls.frmProperties.DialogButtonsValue.CloseHelp
        Dim alistPS As List(Of VelmeRel.Utility.property_set)
        alistPS = New List(Of VelmeRel.Utility.property_set)

        If makxPhase.grating IsNot Nothing Then
            alistPS.Add(makxPhase.grating.properties)
            alistPS(alistPS.Count - 1).name = "Grating"
        End If
        ' Starts at zero, so four intensity frames appear as "Intensity 0" to "Intensity 3".
        Dim x As Integer
        If makxPhase.intensity IsNot Nothing Then
            For Each intens As VelmeRel.Algorithms.IntensityByte In makxPhase.intensity
                alistPS.Add(intens.metadata)
                alistPS(alistPS.Count - 1).name = "Intensity " & x
                x += 1
            Next
        End If


        alistPS.Add(makxPhase.phase.metadata)
        alistPS(alistPS.Count - 1).name = "Phase"
        If makxPhase.reference IsNot Nothing Then
            alistPS.Add(makxPhase.reference.metadata)
            alistPS(alistPS.Count - 1).name = "Reference"
        End If

        properties_dialog.AutoAdjustHeight = True
        properties_dialog.SelectedTabName = "Phase"
        properties_dialog.PropertySet = alistPS
        properties_dialog.PropertyGridEnabled = False
        properties_dialog.PropertySort = PropertySort.Alphabetical
        properties_dialog.Size = New Drawing.Size(350, 500)
        properties_dialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes the phase to a temporary file and starts the external program with "-t" and the
    ''' quoted path. If a process whose name contains "surfaceanalysis" is running, the program is
    ''' started directly, looked for first beside this executable, then under Program Files.
    ''' Otherwise keycheck.exe is started with the program path as its first argument, except that
    ''' beside this executable the program is started directly when keycheck.exe is missing.
    ''' </summary>
    Private Sub OpenInSurfaceAnalysis()
        ' Example: a window named Run1 gives Run1.zenvetra_phase in the user's temporary folder;
        ' GetTempPath ends in a separator, so none is added.
        Dim tempFileName As String = System.IO.Path.GetTempPath & mName & "." & PhaseFileExtension
        Dim bOpen As Boolean
        Dim PI() As Process = System.Diagnostics.Process.GetProcesses()
        For x As Integer = 0 To PI.GetUpperBound(0)
            ' The match ignores case because the process name is lowered, and it accepts any name
            ' containing the text.
            If PI(x).ProcessName.ToLower.Contains("surfaceanalysis") Then
                bOpen = True
                Exit For
            End If
        Next
        If bOpen Then
            Dim app As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe"
            If Not System.IO.File.Exists(app) Then
                app = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\SurfaceAnalysis.exe"
                If Not System.IO.File.Exists(app) Then
                    MessageBox.Show("Surface Analysis application not installed.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' The file is written only after an executable has been found, so a missing install
            ' leaves no temporary file.
            makxPhase.save(tempFileName)
            Dim NewProcess As Process = System.Diagnostics.Process.Start(app, "-t """ & tempFileName & """")
        Else 'Determine if SnV is installed
            Dim param, app As String
            If System.IO.File.Exists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe") Then
                app = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\keycheck.exe"
                If System.IO.File.Exists(app) Then
                    param = """" & System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe"" -t """ & tempFileName & """"
                Else
                    app = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe"
                    param = "-t """ & tempFileName & """"
                End If
            Else
                app = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\keycheck.exe"
                If Not System.IO.File.Exists(app) Then
                    MessageBox.Show("Surface Analysis application not installed.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    param = """" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\SurfaceAnalysis.exe"" -t """ & tempFileName & """"
                End If
            End If
            makxPhase.save(tempFileName)
            Dim NewProcess As Process = System.Diagnostics.Process.Start(app, param)
        End If
    End Sub
    ''' <summary>
    ''' Public entry for writing the phase to a given path. "*" characters are removed so a window
    ''' title can be passed in.
    ''' </summary>
    Public Sub Save(ByVal Filename As String)
        makxPhase.save(Filename.Replace("*", ""))
    End Sub
    ''' <summary>
    ''' LaunchSaveDialog both asks for the name and writes the file. Here the title becomes the
    ''' chosen file name without extension, which also drops the unsaved mark.
    ''' </summary>
    Private Sub Save()
        Dim PhaseFileName As String
        Dim WindowTitle As String

        WindowTitle = Me.Text
        WindowTitle = WindowTitle.Replace("*", String.Empty)
        PhaseFileName = LaunchSaveDialog(WindowTitle)

        If Not String.IsNullOrEmpty(PhaseFileName) Then
            Me.Text = IO.Path.GetFileNameWithoutExtension(PhaseFileName)
            mSaved = True
        End If
    End Sub
    ''' <summary>
    ''' The returned name is not needed, because LaunchSaveImageDialog performs the export itself.
    ''' </summary>
    Private Sub SaveImage()
        Dim PhaseFileName As String
        Dim WindowTitle As String

        WindowTitle = Me.Text
        WindowTitle = WindowTitle.Replace("*", String.Empty)
        PhaseFileName = LaunchSaveImageDialog(WindowTitle)
    End Sub

    ''' <summary>
    ''' When checked, the viewer scales the image to fit. When unchecked, zoom returns to 1:1 and
    ''' scrolling is offset by half the size difference. For example, an 800-wide viewer showing a
    ''' 1000-wide image gives -100.
    ''' </summary>
    Private Sub ZoomToFitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomToFitToolStripMenuItem.Click
        If ZoomToFitToolStripMenuItem.Checked = True Then
            AnnotateViewer1.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.BestFit
        Else
            AnnotateViewer1.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.None
            AnnotateViewer1.Zoom = 1
            AnnotateViewer1.ScrollPosition = New Point(CInt((AnnotateViewer1.Width - mImage.Width) / 2), CInt((AnnotateViewer1.Height - mImage.Height) / 2))

        End If
        AnnotateViewer1.Refresh()
    End Sub
    ''' <summary>
    ''' The image is loaded into the viewer only once the form is shown, and SetSize runs after that
    ''' so it reads the form's placed location.
    ''' </summary>
    Private Sub frmImage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Select Case mDisplayMode
            Case DisplayModeValue.Composite
                Me.AnnotateViewer1.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(CType(mImage, Bitmap))
            Case DisplayModeValue.Phase
                ' Phase mode renders a fresh bitmap from the phase rather than reusing mImage.
                Me.AnnotateViewer1.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(CType(makxPhase.phase.make_bitmap, Bitmap))
        End Select

        SetSize()

    End Sub

    ''' <summary>
    ''' Clicking the viewer or the status strip gives this form focus if it lacks it.
    ''' </summary>
    Private Sub AnnotateViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnotateViewer1.Click
        If Me.Focused = False Then
            Me.Focus()
        End If
    End Sub

    Private Sub StatusStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusStrip1.Click
        If Me.Focused = False Then
            Me.Focus()
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Save()
    End Sub

    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click
        SaveImage()
    End Sub
    ''' <summary>
    ''' Lower-casing the extension lets ".BMP" or ".Jpg" match. Bitmap and JPEG exports copy a
    ''' freshly rendered bitmap and save it in the format chosen by extension. TIF is written by the
    ''' phase object itself, and any other extension throws.
    ''' </summary>
    Private Sub SavePhaseAsImage(ByVal Filename As String)
        Dim extension As String = System.IO.Path.GetExtension(Filename).ToLower
        Dim privateImage As Image
        Dim format As Imaging.ImageFormat

        Select Case extension
            Case ".bmp", ".jpg"
                privateImage = New Bitmap(makxPhase.phase.make_bitmap)
                Select Case extension
                    Case ".bmp"
                        format = Imaging.ImageFormat.Bmp
                    Case ".jpg"
                        format = Imaging.ImageFormat.Jpeg
                End Select
                privateImage.Save(Filename, format)
            Case ".tif"
                makxPhase.phase.save(Filename)
            Case Else
                Throw New Exception("The file format (*" & System.IO.Path.GetExtension(Filename).ToLower & " is not supported.")
        End Select
    End Sub
    ''' <summary>
    ''' Composites support only bitmap and JPEG, and the stored image itself is saved. Any other
    ''' extension, including ".tif", throws.
    ''' </summary>
    Private Sub SaveCompositeAsImage(ByVal Filename As String)
        Dim extension As String = System.IO.Path.GetExtension(Filename).ToLower
        Dim format As Imaging.ImageFormat

        Select Case extension
            Case ".bmp", ".jpg"
                Select Case extension
                    Case ".bmp"
                        format = Imaging.ImageFormat.Bmp
                    Case ".jpg"
                        format = Imaging.ImageFormat.Jpeg
                End Select
                mImage.Save(Filename, format)
            Case Else
                Throw New Exception("The file format (*" & System.IO.Path.GetExtension(Filename).ToLower & " is not supported.")
        End Select
    End Sub

    ''' <summary>
    ''' Returns an empty string when cancelled. Otherwise it returns the dialog's name, even when
    ''' that name is rejected for its extension.
    ''' </summary>
    Private Function LaunchSaveDialog(ByVal InitialFilename As String) As String
        Dim dlg As SaveFileDialog
        LaunchSaveDialog = String.Empty
        dlg = New SaveFileDialog
        dlg.ShowHelp = False
        dlg.Title = "Save"
        dlg.OverwritePrompt = True
        dlg.FileName = InitialFilename
        ' The initial folder is shared with image exports, so the last folder used by either
        ' dialog is offered next.
        dlg.InitialDirectory = SurfaceMeasurement.UserConfiguration.Singleton.SaveImagePath
        dlg.Filter = "*.zenvetra_phase|*.zenvetra_phase"

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            LaunchSaveDialog = dlg.FileName

            ' The phase file is written here, and the folder is remembered only after a valid
            ' ".zenvetra_phase" name; the check ignores case.
            If IO.Path.GetExtension(LaunchSaveDialog).ToLower <> ".zenvetra_phase" Then
                MessageBox.Show("The file cannot be saved." & vbCr & "Invalid filename specified.", "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                makxPhase.save(LaunchSaveDialog)
                UserConfiguration.Singleton.SaveImagePath = IO.Path.GetDirectoryName(LaunchSaveDialog)
            End If
        End If
    End Function
    ''' <summary>
    ''' Builds a filter from mySupportedImageFileType, checks the name against the selected type,
    ''' adjusts TIF names and writes the file for the current mode. Returns an empty string on
    ''' cancel and Nothing when replacing the adjusted TIF name is declined. Otherwise it returns
    ''' the dialog name or the adjusted TIF name.
    ''' </summary>
    Private Function LaunchSaveImageDialog(ByVal InitialFilename As String) As String
        Dim filter As String, f As FileType
        Dim dlg As SaveFileDialog
        LaunchSaveImageDialog = String.Empty
        dlg = New SaveFileDialog
        dlg.ShowHelp = False
        dlg.Title = "Save Image"
        dlg.OverwritePrompt = True
        dlg.FileName = InitialFilename
        dlg.InitialDirectory = UserConfiguration.Singleton.SaveImagePath


        For Each f In mySupportedImageFileType
            If f.Extension = "tif" Then
                ' TIF entries filter on the "_ph" suffix, so the pattern shown is "*_ph.tif".
                filter &= f.Description & " Files (*_ph." & f.Extension & ")|*_ph." & f.Extension & "|"
            Else
                filter &= f.Description & " Files (*." & f.Extension & ")|*." & f.Extension & "|"
            End If
        Next

        ' Drops the "|" left after the last entry. The list is non-empty because both constructors
        ' add entries.
        filter = filter.Remove(filter.Length - 1, 1)
        dlg.Filter = filter

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            LaunchSaveImageDialog = dlg.FileName

            ' Unlike the phase save, this check is case-sensitive: the extension must equal the
            ' selected type's lower-case extension, so "scan.BMP" is rejected.
            If IO.Path.GetExtension(LaunchSaveImageDialog) <> "." & mySupportedImageFileType(dlg.FilterIndex - 1).Extension.ToLower Then
                MessageBox.Show("The file cannot be saved." & vbCr & "Invalid filename specified.", "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If mySupportedImageFileType(dlg.FilterIndex - 1).Extension = "tif" Then
                    If Not LaunchSaveImageDialog.ToLower.EndsWith("_ph.tif") Then
                        ' For example, "scan.tif" becomes "scan_ph.tif". The dialog's own
                        ' overwrite prompt covered the old name, so the new name is checked here.
                        LaunchSaveImageDialog = LaunchSaveImageDialog.Remove(LaunchSaveImageDialog.LastIndexOf(".")) & "_ph.tif"
                        If IO.File.Exists(LaunchSaveImageDialog) Then
                            If MessageBox.Show("File " & LaunchSaveImageDialog & " already exists." & vbCr & "Do you want to replace it?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                                Return Nothing
                            End If
                        End If
                    End If
                End If
                ' The display mode decides the writer. The folder is remembered only after the
                ' write returns without an exception.
                Select Case mDisplayMode
                    Case DisplayModeValue.Composite
                        SaveCompositeAsImage(LaunchSaveImageDialog)
                    Case DisplayModeValue.Phase
                        SavePhaseAsImage(LaunchSaveImageDialog)
                End Select
                UserConfiguration.Singleton.SaveImagePath = System.IO.Path.GetDirectoryName(LaunchSaveImageDialog)
            End If
        End If
    End Function

End Class
