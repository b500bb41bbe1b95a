' Wires the batch form's Mask, Rotate and Crop tools to their workers (myBatchMask, myBatchRotate,
' myBatchCrop), and also keeps the file list view in sync with a scrolling panel, re-sorts it and
' opens a selected phase image. Browse handlers fill text boxes and toggle option controls. Each
' tool's menu handler later checks those controls, copies them onto its worker's properties, then
' calls Go. A worker reports back only through its Progress and Completed events, which drive the
' shared tspbProgress bar. The text "Same As Source" in a destination box is a marker, compared in
' lower case, that becomes an empty Destination on the worker.
#Region " Imports "

Option Explicit On
Option Strict On

Imports System.IO
Imports VelmeRel
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Coating
Imports VelmeRel.Algorithms.Cosmetic
Imports VelmeRel.Algorithms.Sapphire
Imports VelmeRel.Algorithms.SiliconCarbide
Imports VelmeRel.Algorithms.Generic
Imports VelmeRel.Utility
Imports VelmeRel.OpticalMetrology
Imports VelmeRel.Partitioning
Imports VelmeRel.Utility.Win32API
Imports System.Math
Imports VelmeRel.Utility.Extensions
Imports VelmeRel.Graphing.ZedGraph
Imports System.Drawing
Imports Microsoft.VisualBasic

#End Region

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form
    Implements IBatchProcessing

    ''' <summary>
    ''' Keeps Panel1 scrolled horizontally in step with the list view by reading the list view's
    ''' horizontal scroll position through the Win32 GetScrollInfo call and copying nPos to the
    ''' panel. The vertical offset is always reset to 0.
    ''' </summary>
    Private Sub ListViewWithScrollEvent1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollOrientation)
        Dim si As New SCROLLINFO
        Dim ctrlSB As Integer
        ' The Win32 call needs cbSize set to the structure's marshalled size, and fMask tells it
        ' which fields to fill. Only nPos is used afterwards.
        si.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(si)
        si.fMask = SIF_RANGE Or SIF_PAGE Or SIF_POS
        ctrlSB = GetScrollInfo(ListViewWithScrollEvent1.Handle, SB_HORZ, si)
        Panel1.AutoScrollPosition = New System.Drawing.Point(si.nPos, 0)
    End Sub

#Region " SortListViewByColumn "

    ''' <summary>
    ''' Stores the header in m_SortingColumn, marks it with "&gt; " for ascending or "&lt; "
    ''' otherwise, and sorts the list view with a ListViewColumnSorter on that column index. The
    ''' marker is added to whatever text the header already has, so a caller that sorts the same
    ''' header again must strip the old marker first or the header shows two.
    ''' </summary>
    Private Sub SortListViewByColumn(ByVal ColHeader As ColumnHeader, ByVal SortOrder As SortOrder)

        Me.m_SortingColumn = ColHeader
        If SortOrder = Windows.Forms.SortOrder.Ascending Then
            ColHeader.Text = "> " + ColHeader.Text
        Else
            ColHeader.Text = "< " + ColHeader.Text
        End If

        'Keep the alternating colors
        Me.ListViewWithScrollEvent1.ListViewItemSorter = New ListViewColumnSorter(ColHeader.Index, SortOrder)
        ' Sorting moves rows, so colours set by their old positions would no longer alternate.
        ' Each row is repainted by its new index: rows 0, 1, 2 become white, light blue, white.
        Me.ListViewWithScrollEvent1.Sort()
        Dim Item As ListViewItem
        For i As Integer = 0 To Me.ListViewWithScrollEvent1.Items.Count - 1
            Item = Me.ListViewWithScrollEvent1.Items(i)
            If i Mod 2 = 0 Then
                Item.BackColor = Color.White
            Else
                Item.BackColor = Color.LightBlue
            End If

            ' The loop starts at 1 because SubItems(0) is the item itself. The other cells get the
            ' row colour copied onto them one by one.
            For j As Integer = 1 To Item.SubItems.Count - 1
                Item.SubItems(j).BackColor = Item.BackColor
            Next
        Next

    End Sub

#End Region

    Private Sub AssignPhysicalDimensionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AssignPhysicalDimensionsToolStripMenuItem.Click
        ' ResetBatch runs only when the dimensions dialog returns OK and physical dimensions are
        ' in use. Otherwise the current batch is left as it is.
        If SetLateralDimensions() = DialogResult.OK Then
            If chkPhysicalDimensions.Checked Then
                ResetBatch()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the first entry in myZenvetraPhase, in list order, whose full Filename ends with the
    ''' selected row's text, ignoring case, through the MDI parent frmMain. A row must be selected,
    ''' because SelectedItems(0) throws when there is none.
    ''' </summary>
    Private Sub OpenPhaseImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenPhaseToolStripMenuItem.Click
        'Open a Phase Image
        Dim item As ListViewItem = ListViewWithScrollEvent1.SelectedItems(0)

        For i As Integer = 0 To myZenvetraPhase.Count - 1
            If myZenvetraPhase(i).Filename.ToLower.EndsWith(item.Text.ToLower) Then
                CType(Me.MdiParent, frmMain).OpenFile(myZenvetraPhase(i).Filename)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the progress bar and writes each file the mask run could not process to the console.
    ''' The user sees no message about them.
    ''' </summary>
    Private Sub myBatchMask_Completed(ByVal UnprocessedFiles As System.Collections.Generic.List(Of BatchModify.UnprocessedFile)) Handles myBatchMask.Completed
        tspbProgress.Value = 0
        If UnprocessedFiles.Count > 0 Then
            For Each erstwhileFile As BatchModify.UnprocessedFile In UnprocessedFiles
                Console.WriteLine(erstwhileFile)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The percentage goes straight into the progress bar, so it must stay within the bar's Minimum
    ''' to Maximum range or the assignment throws.
    ''' </summary>
    Private Sub myBatchMask_Progress(ByVal PercentComplete As Integer) Handles myBatchMask.Progress
        tspbProgress.Value = PercentComplete
    End Sub

    Private Sub MaskToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskToolStripMenuItem.Click

        ' With no mask chosen, the user is sent straight to the file browser. If they cancel or
        ' pick an invalid file, the box stays empty and the run stops; with a valid pick, the run
        ' carries on in the same click.
        If txtMaskToApply.Text = "" Then
            MessageBox.Show("Select a mask file.", "Batch Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BrowseForMaskFile()
            If txtMaskToApply.Text = "" Then Exit Sub
        ElseIf Not System.IO.File.Exists(txtMaskToApply.Text) Then
            MessageBox.Show("The previously selected mask file no longer exists. Select another file.", "Batch Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaskToApply.Clear()
            Exit Sub
        End If
        Dim mySaveInMaskedSubfolder As Boolean = Me.chkSaveInMaskedSubfolder.Checked
        Dim myMaskTagTheFiles As Boolean = Me.chkMaskTagTheFiles.Checked
        ' New files written into the source folder with neither a tag nor a subfolder would sit
        ' next to their sources with nothing to set them apart, so at least one naming option is
        ' required.
        If rbtMaskCreateNewFiles.Checked AndAlso txtMaskDestinationFolder.Text.ToLower = "same as source" _
                    AndAlso Not (myMaskTagTheFiles Or mySaveInMaskedSubfolder) Then
            MessageBox.Show("If the Destination is 'Same As Source', at least 1 of the two Naming options must be selected.", "Batch Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Overwrite mode ignores the naming checkboxes. Both overwrite and "same as source" pass
        ' an empty Destination, so only SaveInSubfolder and TagFiles tell them apart here.
        If rbtMaskOverwriteFiles.Checked Then
            myBatchMask.Destination = ""
            myBatchMask.SaveInSubfolder = False
            myBatchMask.TagFiles = False
        Else
            If txtMaskDestinationFolder.Text.ToLower = "same as source" Then
                myBatchMask.Destination = ""
            Else
                myBatchMask.Destination = txtMaskDestinationFolder.Text
            End If
            myBatchMask.SaveInSubfolder = mySaveInMaskedSubfolder
            myBatchMask.TagFiles = myMaskTagTheFiles
        End If

        myBatchMask.IncludeSubfolders = Me.chkMaskIncludeSubfolders.Checked

        ' Every property is set before Go. An exception from Go is shown in a message box instead
        ' of spreading further, while progress and completion arrive later through the worker's
        ' events.
        myBatchMask.Mask = txtMaskToApply.Text
        Try
            myBatchMask.Go()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Batch Processing - Mask", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkMaskIncludeSubfolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaskIncludeSubfolders.CheckedChanged
        ' A source that is Nothing also equals "" in Visual Basic, so nothing is counted until a
        ' source is set. The count includes nested folders only when the checkbox is ticked.
        If myBatchMask.Source <> "" Then
            Me.Cursor = Cursors.WaitCursor
            Dim filelist As List(Of String) = VelmeRel.Utility.Directory.GetFiles(myBatchMask.Source, "*.zenvetra_phase", Me.chkMaskIncludeSubfolders.Checked)
            Me.Cursor = Cursors.Default
            tsslFileCount.Text = "Files: " & filelist.Count.ToString
        End If
    End Sub

    ''' <summary>
    ''' Choosing the mask source folder itself, matched without regard to case, stores the "Same As
    ''' Source" marker and enables the subfolder option. Any other folder, or any folder while no
    ''' source is loaded, is stored as a path and turns the subfolder option off and disables it.
    ''' </summary>
    Private Sub btnBrowseForMaskDestinationFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForMaskDestinationFolder.Click
        Dim FolderBrowser As New FolderBrowserDialog
        FolderBrowser.Description = "Select the destination folder for the Batch Mask operation"
        If FolderBrowser.ShowDialog() = DialogResult.OK Then
            If Not String.IsNullOrEmpty(myBatchMask.Source) Then
                If FolderBrowser.SelectedPath.ToLower = myBatchMask.Source.ToLower Then
                    Me.txtMaskDestinationFolder.Text = "Same As Source"
                    Me.chkSaveInMaskedSubfolder.Enabled = True
                Else
                    Me.txtMaskDestinationFolder.Text = FolderBrowser.SelectedPath
                    Me.chkSaveInMaskedSubfolder.Checked = False
                    Me.chkSaveInMaskedSubfolder.Enabled = False
                End If
            Else
                Me.txtMaskDestinationFolder.Text = FolderBrowser.SelectedPath
                Me.chkSaveInMaskedSubfolder.Checked = False
                Me.chkSaveInMaskedSubfolder.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Answering No checks the create-new button instead. That raises this handler again with
    ''' overwrite unchecked, so no second prompt appears, and the naming group is enabled only while
    ''' overwrite is off.
    ''' </summary>
    Private Sub rbtMaskOverwriteFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMaskOverwriteFiles.CheckedChanged
        If rbtMaskOverwriteFiles.Checked Then
            If MessageBox.Show("Are you sure you want to set the 'Overwrite Files' option?", "Confirm Setting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                rbtMaskOverwriteFiles.Checked = False
                rbtMaskCreateNewFiles.Checked = True
            End If
        End If
        grpMaskNamingOptions.Enabled = Not rbtMaskOverwriteFiles.Checked
    End Sub

    Private Sub btnBrowseForMaskFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForMaskFile.Click
        BrowseForMaskFile()
    End Sub

    Private Sub picMaskDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMaskDisplay.Click
        BrowseForMaskFile()
    End Sub

    ''' <summary>
    ''' Builds one combined filter from the supported mask types. For example, types with extensions
    ''' tif and png give "Supported Mask Files (*.tif, *.png)|*.tif;*.png", after the last ", " and
    ''' ";" are trimmed off.
    ''' </summary>
    Private Sub BrowseForMaskFile()
        Dim FileBrowser As New OpenFileDialog
        With FileBrowser
            .Title = "Select Mask"
            .FileName = ""
            Dim filter As String
            Dim myFileTypes As List(Of VelmeRel.Utility.FileType) = VelmeRel.AtalasoftSupport.MaskTool.SupportedFileType
            filter = "Supported Mask Files ("
            For Each filetype As VelmeRel.Utility.FileType In myFileTypes
                filter &= "*." & filetype.Extension & ", "
            Next
            filter = filter.Remove(filter.Length - 2, 2)    'Remove the last comma and space
            filter &= ")|"
            For Each filetype As VelmeRel.Utility.FileType In myFileTypes
                filter &= "*." & filetype.Extension & ";"
            Next
            filter = filter.Remove(filter.Length - 1, 1)    'Remove the last semicolon
            .Filter = filter
            If .ShowDialog() = DialogResult.OK Then
                Dim myMaskFile As String = .FileName
                Dim isValidMaskFile As Boolean = False
                ' The dialog still accepts a typed name with any extension, so the chosen file's
                ' extension is checked against the supported list again, ignoring case and with
                ' the leading dot added.
                For Each fileType As VelmeRel.Utility.FileType In myFileTypes
                    If IO.Path.GetExtension(myMaskFile).ToLower = "." & fileType.Extension.ToLower Then
                        isValidMaskFile = True
                        Exit For
                    End If
                Next
                If Not isValidMaskFile Then
                    MessageBox.Show("The selected file is not a valid Mask image file.", "Select Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                txtMaskToApply.Text = myMaskFile
                ' Shows a preview of the mask, puts its pixel size in a tooltip, and attaches the
                ' thumbnail context menu only once a valid mask is loaded.
                picMaskDisplay.Image = Image.FromFile(myMaskFile)
                myTooltip.SetToolTip(picMaskDisplay, "Mask Size: " & picMaskDisplay.Image.Width & " x " & picMaskDisplay.Image.Height)
                picMaskDisplay.ContextMenuStrip = ctxmnuBatchMaskThumbnail
            End If
        End With

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Opens the mask file with the program Windows associates with its extension.
        System.Diagnostics.Process.Start(Me.txtMaskToApply.Text)
    End Sub

    ''' <summary>
    ''' Follows the same checks and copying order as the mask run, but needs no mask file and adds
    ''' an angle and a direction. Any button other than overwrite counts as creating new files.
    ''' </summary>
    Private Sub RotateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateToolStripMenuItem.Click
        Dim myRotateSaveInRotatedSubfolder As Boolean = Me.chkSaveInRotatedSubfolder.Checked
        Dim myRotateTagTheFiles As Boolean = Me.chkRotateTagTheFiles.Checked

        If Not rbtRotateOverwriteFiles.Checked AndAlso txtRotateDestinationFolder.Text.ToLower = "same as source" _
                    AndAlso Not (myRotateTagTheFiles Or myRotateSaveInRotatedSubfolder) Then
            MessageBox.Show("If the Destination is 'Same As Source', at least 1 of the two Naming options must be selected.", "Batch Rotate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Convert.ToInt32 rounds a decimal angle to the nearest whole number, and a value exactly
        ' halfway goes to the even neighbour: 90.5 becomes 90 and 91.5 becomes 92.
        myBatchRotate.Angle = Convert.ToInt32(nudAngle.Value)
        If rbtRotateOverwriteFiles.Checked Then
            myBatchRotate.Destination = ""
            myBatchRotate.SaveInSubfolder = False
            myBatchRotate.TagFiles = False
        Else
            If txtRotateDestinationFolder.Text.ToLower = "same as source" Then
                myBatchRotate.Destination = ""
            Else
                myBatchRotate.Destination = txtRotateDestinationFolder.Text
            End If
            myBatchRotate.SaveInSubfolder = myRotateSaveInRotatedSubfolder
            myBatchRotate.TagFiles = myRotateTagTheFiles
        End If

        ' Any state other than clockwise, including neither button checked, gives
        ' counterclockwise.
        If rbtClockwise.Checked Then
            myBatchRotate.Direction = BatchRotate.DirectionValue.Clockwise
        Else
            myBatchRotate.Direction = BatchRotate.DirectionValue.CounterClockwise
        End If

        myBatchRotate.IncludeSubfolders = Me.chkRotateIncludeSubfolders.Checked

        Try
            myBatchRotate.Go()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Batch Processing - Rotate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub nudAngle_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nudAngle.KeyDown
        ' Delete and Backspace are marked as handled at the key-down stage. Every other key
        ' reaches the numeric box as normal.
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Works like the mask overwrite confirmation: answering No brings back create-new without a
    ''' second prompt, and the rotate naming group follows the result.
    ''' </summary>
    Private Sub rbtRotateOverwriteFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRotateOverwriteFiles.CheckedChanged
        If rbtRotateOverwriteFiles.Checked Then
            If MessageBox.Show("Are you sure you want to set the 'Overwrite Files' option?", "Confirm Setting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                rbtRotateOverwriteFiles.Checked = False
                rbtRotateCreateNewFiles.Checked = True
            End If
        End If
        grpRotateNamingOptions.Enabled = Not rbtRotateOverwriteFiles.Checked
    End Sub

    Private Sub Deg90ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Deg90ToolStripMenuItem.Click
        ' Setting Value outside nudAngle's Minimum to Maximum range throws, so these presets rely
        ' on that range containing 90 and 180.
        nudAngle.Value = 90
    End Sub

    Private Sub Deg180ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Deg180ToolStripMenuItem1.Click
        nudAngle.Value = 180
    End Sub

    ''' <summary>
    ''' Resets the progress bar and writes each unprocessed file to the console, as the mask handler
    ''' does.
    ''' </summary>
    Private Sub myBatchRotate_Completed(ByVal UnprocessedFiles As System.Collections.Generic.List(Of BatchModify.UnprocessedFile)) Handles myBatchRotate.Completed
        tspbProgress.Value = 0
        If UnprocessedFiles.Count > 0 Then
            For Each erstwhileFile As BatchModify.UnprocessedFile In UnprocessedFiles
                Console.WriteLine(erstwhileFile)
            Next
        End If
    End Sub

    Private Sub myBatchRotate_Progress(ByVal PercentComplete As Integer) Handles myBatchRotate.Progress
        tspbProgress.Value = PercentComplete
    End Sub

    ''' <summary>
    ''' Works like the mask destination browser, but compares against the rotate worker's source and
    ''' controls the rotated-subfolder option.
    ''' </summary>
    Private Sub btnBrowseForRotateDestinationFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForRotateDestinationFolder.Click
        Dim FolderBrowser As New FolderBrowserDialog
        FolderBrowser.Description = "Select the destination folder for the Batch Rotate operation"
        If FolderBrowser.ShowDialog() = DialogResult.OK Then
            If Not String.IsNullOrEmpty(myBatchRotate.Source) Then
                If FolderBrowser.SelectedPath.ToLower = myBatchRotate.Source.ToLower Then
                    Me.txtRotateDestinationFolder.Text = "Same As Source"
                    Me.chkSaveInRotatedSubfolder.Enabled = True
                Else
                    Me.txtRotateDestinationFolder.Text = FolderBrowser.SelectedPath
                    Me.chkSaveInRotatedSubfolder.Checked = False
                    Me.chkSaveInRotatedSubfolder.Enabled = False
                End If
            Else
                Me.txtRotateDestinationFolder.Text = FolderBrowser.SelectedPath
                Me.chkSaveInRotatedSubfolder.Checked = False
                Me.chkSaveInRotatedSubfolder.Enabled = False
            End If
        End If
    End Sub

    Private Sub CropToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CropToolStripMenuItem.Click
        Dim ErrTitle As String = "Batch Crop Error"
        ' Unlike the mask run, picking a partition here always ends the click, so the user must
        ' choose Crop again to start.
        If txtPartitionToApply.Text = "" Then
            MessageBox.Show("Select a Partition file.", ErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            BrowseForPartitionFile()
            Exit Sub
        ElseIf Not System.IO.File.Exists(txtPartitionToApply.Text) Then
            MessageBox.Show("The previously selected Partition file no longer exists. Select another file.", ErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPartitionToApply.Clear()
            Exit Sub
        ElseIf rbtCropCreateNewFiles.Checked AndAlso txtCropDestinationFolder.Text.ToLower = "same as source" _
                    AndAlso rbtCropUseSourceFilename.Checked AndAlso Not (chkCropSaveInPhaseImageSubfolders.Checked Or chkCropSaveInROISubfolders.Checked Or chkSaveInCroppedSubfolder.Checked) Then
            '  If they are creating new files and the destination is the same as the source, 
            '  then, if the filename option is to use the source filename, 
            '  then at least 1 of the three output folder options must be selected.
            MessageBox.Show("If the Destination is 'Same As Source', 1 of the three output folder options must be selected.", ErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Select Case True takes the first checked button in the order listed. If none is checked,
        ' FilenameOption keeps whatever value it held before.
        Select Case True
            Case rbtCropPrependROINameToSource.Checked
                myBatchCrop.FilenameOption = BatchCrop.FilenameOptionValue.PrependROI
            Case rbtCropAppendROINameToSource.Checked
                myBatchCrop.FilenameOption = BatchCrop.FilenameOptionValue.AppendROI
            Case rbtCropUseROIName.Checked
                myBatchCrop.FilenameOption = BatchCrop.FilenameOptionValue.ROI
            Case rbtCropUseSourceFilename.Checked
                myBatchCrop.FilenameOption = BatchCrop.FilenameOptionValue.Source
        End Select

        ' The checkbox handlers keep at most one of these checked, so this order only decides the
        ' outcome if that rule is broken. With none checked, no subfolder is used.
        If chkCropSaveInPhaseImageSubfolders.Checked Then
            myBatchCrop.Subfolder = BatchCrop.SubfolderValue.PhaseImage
        ElseIf chkCropSaveInROISubfolders.Checked Then
            myBatchCrop.Subfolder = BatchCrop.SubfolderValue.ROI
        ElseIf chkSaveInCroppedSubfolder.Checked Then
            myBatchCrop.Subfolder = BatchCrop.SubfolderValue.Cropped
        Else
            myBatchCrop.Subfolder = BatchCrop.SubfolderValue.None
        End If

        ' Crop passes the overwrite choice as its own flag. Overwrite and "same as source" both
        ' leave Destination empty.
        myBatchCrop.Overwrite = rbtCropOverwriteFiles.Checked

        If rbtCropOverwriteFiles.Checked Then
            myBatchCrop.Destination = String.Empty
        Else
            If txtCropDestinationFolder.Text.ToLower = "same as source" Then
                myBatchCrop.Destination = String.Empty
            Else
                myBatchCrop.Destination = txtCropDestinationFolder.Text
            End If
        End If

        myBatchCrop.IncludeSubfolders = Me.chkCropIncludeSubfolders.Checked

        ' The partition path is set last, just before Go. Errors are shown in a message box, and
        ' results come back through the crop events.
        myBatchCrop.Partition = txtPartitionToApply.Text
        Try
            myBatchCrop.Go()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Batch Processing - Crop", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkCropCreatePhaseImageSubfolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCropSaveInPhaseImageSubfolders.CheckedChanged
        ' Unticking the other two boxes raises their handlers with them unchecked. Their ElseIf
        ' branches then find this box ticked and do nothing. Per-phase-image folders cannot use
        ' the source filename, so a selected source-filename option moves to prepend-ROI and is
        ' disabled.
        If chkCropSaveInPhaseImageSubfolders.Checked Then
            chkCropSaveInROISubfolders.Checked = False
            chkSaveInCroppedSubfolder.Checked = False
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            If rbtCropUseSourceFilename.Checked Then
                rbtCropUseSourceFilename.Checked = False
                rbtCropPrependROINameToSource.Checked = True
            End If
            rbtCropUseSourceFilename.Enabled = False
            rbtCropUseROIName.Enabled = True
        ElseIf Not chkCropSaveInROISubfolders.Checked And Not chkSaveInCroppedSubfolder.Checked Then
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            If txtCropDestinationFolder.Text.ToLower <> "same as source" Then rbtCropUseSourceFilename.Enabled = False Else rbtCropUseSourceFilename.Enabled = True
            rbtCropUseROIName.Enabled = True
        End If
    End Sub

    Private Sub chkCropCreateROISubfolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCropSaveInROISubfolders.CheckedChanged
        ' Ticking ROI subfolders clears the other two boxes and rules out the ROI-name option,
        ' moving a selected one to prepend-ROI and disabling it. All the source-based options stay
        ' enabled.
        If chkCropSaveInROISubfolders.Checked Then
            chkCropSaveInPhaseImageSubfolders.Checked = False
            chkSaveInCroppedSubfolder.Checked = False
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            rbtCropUseSourceFilename.Enabled = True
            If rbtCropUseROIName.Checked Then
                rbtCropUseROIName.Checked = False
                rbtCropPrependROINameToSource.Checked = True
            End If
            rbtCropUseROIName.Enabled = False
        ElseIf Not chkCropSaveInPhaseImageSubfolders.Checked And Not chkSaveInCroppedSubfolder.Checked Then
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            If txtCropDestinationFolder.Text.ToLower = "same as source" Then rbtCropUseSourceFilename.Enabled = False Else rbtCropUseSourceFilename.Enabled = True
            rbtCropUseROIName.Enabled = True
        End If
    End Sub

    Private Sub chkSaveInCroppedSubfolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveInCroppedSubfolder.CheckedChanged
        ' The Cropped subfolder allows every filename option, so ticking it clears the other two
        ' boxes and enables all four.
        If chkSaveInCroppedSubfolder.Checked Then
            chkCropSaveInPhaseImageSubfolders.Checked = False
            chkCropSaveInROISubfolders.Checked = False
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            rbtCropUseSourceFilename.Enabled = True
            rbtCropUseROIName.Enabled = True
        ElseIf Not chkCropSaveInPhaseImageSubfolders.Checked And Not chkCropSaveInROISubfolders.Checked Then
            rbtCropPrependROINameToSource.Enabled = True
            rbtCropAppendROINameToSource.Enabled = True
            If txtCropDestinationFolder.Text.ToLower = "same as source" Then rbtCropUseSourceFilename.Enabled = False Else rbtCropUseSourceFilename.Enabled = True
            rbtCropUseROIName.Enabled = True
        End If
    End Sub

    Private Sub chkCropIncludeSubfolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCropIncludeSubfolders.CheckedChanged
        ' Including nested folders disables and clears the ROI-subfolder option. The file count is
        ' then redone and kept in FilesToCrop as well as shown in the status strip.
        chkCropSaveInROISubfolders.Enabled = Not chkCropIncludeSubfolders.Checked
        If chkCropIncludeSubfolders.Checked Then chkCropSaveInROISubfolders.Checked = False
        If myBatchCrop.Source <> "" Then
            Me.Cursor = Cursors.WaitCursor
            Dim filelist As List(Of String) = VelmeRel.Utility.Directory.GetFiles(myBatchCrop.Source, "*.zenvetra_phase", Me.chkCropIncludeSubfolders.Checked)
            Me.Cursor = Cursors.Default
            FilesToCrop = filelist.Count
            tsslFileCount.Text = "Files: " & FilesToCrop
        End If
    End Sub

    ''' <summary>
    ''' The prompt also warns that overwriting crops only the first ROI. Answering No brings back
    ''' create-new without a second prompt, and the crop naming group is enabled only while
    ''' overwrite is off.
    ''' </summary>
    Private Sub rbtCropOverwriteFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCropOverwriteFiles.CheckedChanged
        If rbtCropOverwriteFiles.Checked Then
            If MessageBox.Show("Are you sure you want to set the 'Overwrite Files' option?" & vbCr & "Only the first ROI listed in the partition will be cropped.", "Confirm Setting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                rbtCropOverwriteFiles.Checked = False
                rbtCropCreateNewFiles.Checked = True
            End If
        End If
        grpCropNamingOptions.Enabled = Not rbtCropOverwriteFiles.Checked
    End Sub

    ''' <summary>
    ''' Resets the progress bar and writes each file the crop could not process to the console.
    ''' </summary>
    Private Sub myBatchCrop_Completed(UnprocessedFiles As System.Collections.Generic.List(Of BatchModify.UnprocessedFile)) Handles myBatchCrop.Completed
        tspbProgress.Value = 0
        If UnprocessedFiles.Count > 0 Then
            For Each erstwhileFile As BatchModify.UnprocessedFile In UnprocessedFiles
                Console.WriteLine(erstwhileFile)
            Next
        End If
    End Sub

    Private Sub myBatchCrop_Progress(PercentComplete As Integer) Handles myBatchCrop.Progress
        tspbProgress.Value = PercentComplete
    End Sub

    Private Sub btnBrowseForPartitionFile_Click(sender As Object, e As EventArgs) Handles btnBrowseForPartitionFile.Click
        BrowseForPartitionFile()
    End Sub

    ''' <summary>
    ''' Builds one filter entry per partition type, such as "Desc Files (*.ext)|*.ext", joined with
    ''' "|" and with the trailing "|" removed. The list order therefore matches the dialog's
    ''' FilterIndex.
    ''' </summary>
    Private Sub BrowseForPartitionFile()
        Dim FileBrowser As New OpenFileDialog
        Dim fileTypeIndex As Integer

        With FileBrowser
            .Title = "Select Partition"
            .FileName = ""
            Dim filter As String = Nothing
            Dim myFileTypes As List(Of FileType) = VelmeRel.AtalasoftSupport.PartitionTool.SupportedFileType
            For Each fileType As FileType In myFileTypes
                filter &= fileType.Description & " Files (*." & fileType.Extension & ")|*." & fileType.Extension & "|"
                fileTypeIndex += 1
            Next
            filter = filter.Remove(filter.Length - 1, 1)
            .Filter = filter
            If .ShowDialog() = DialogResult.OK Then
                Dim myPartitionFile As String = .FileName
                ' FilterIndex counts from 1, so choosing the second filter checks against
                ' myFileTypes(1). The comparison is case-sensitive, so the chosen file's extension
                ' must match that entry exactly.
                If IO.Path.GetExtension(myPartitionFile) <> "." & myFileTypes(FileBrowser.FilterIndex - 1).Extension Then
                    MessageBox.Show("The selected file is not a valid Partition file.", "Select Partition Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Loads the partition only to show its ROI count; a partition with 3 regions shows
                ' "(3 ROI)". The path is stored last, so a partition that fails to load leaves the
                ' old path in place.
                Dim myPartition As New Partition(myPartitionFile)
                lblPartitionDescription.Text = "(" & myPartition.Count.ToString & " ROI)"
                txtPartitionToApply.Text = myPartitionFile
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like the mask destination browser, but controls the cropped-subfolder option for the
    ''' crop worker's source.
    ''' </summary>
    Private Sub btnBrowseForCropDestinationFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForCropDestinationFolder.Click
        Dim FolderBrowser As New FolderBrowserDialog
        If FolderBrowser.ShowDialog() = DialogResult.OK Then
            If Not String.IsNullOrEmpty(myBatchCrop.Source) Then
                If FolderBrowser.SelectedPath.ToLower = myBatchCrop.Source.ToLower Then
                    Me.txtCropDestinationFolder.Text = "Same As Source"
                    Me.chkSaveInCroppedSubfolder.Enabled = True
                Else
                    Me.txtCropDestinationFolder.Text = FolderBrowser.SelectedPath
                    Me.chkSaveInCroppedSubfolder.Checked = False
                    Me.chkSaveInCroppedSubfolder.Enabled = False
                End If
            Else
                Me.txtCropDestinationFolder.Text = FolderBrowser.SelectedPath
                Me.chkSaveInCroppedSubfolder.Checked = False
                Me.chkSaveInCroppedSubfolder.Enabled = False
            End If
            ' When the destination is the source folder and neither the phase-image nor the ROI
            ' subfolder box is ticked, all four filename options are enabled again.
            If Me.txtCropDestinationFolder.Text = "Same As Source" AndAlso _
                Not chkCropSaveInPhaseImageSubfolders.Checked And Not Me.chkCropSaveInROISubfolders.Checked Then
                Me.rbtCropPrependROINameToSource.Enabled = True
                Me.rbtCropAppendROINameToSource.Enabled = True
                Me.rbtCropUseSourceFilename.Enabled = True
                Me.rbtCropUseROIName.Enabled = True
            End If
        End If
    End Sub

End Class
