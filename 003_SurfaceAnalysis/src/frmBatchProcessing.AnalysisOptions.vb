' Manages the batch-processing form's option panel: choosing a source folder of phase files for
' each mode, toggling analysis settings, loading a mask image, entering physical size and Z units,
' building the gauge columns with their extrema boxes, and loading chord sets into a tree. State
' is shared through form fields such as myBatch, myBatchCrop, myBatchMask, myBatchRotate, myMask,
' myMaskImage, myPhysicalSize and ExtremaValue. Nearly every option handler calls ResetBatch when
' its setting changes. The Analyze menu calls ResetBatch and then ProcessBatchData. Output tabs in
' TabControl2 are reached by casting each page's first control to frmBatchOutput.
Imports Atalasoft.DotImage.WinControls
Imports Atalasoft.DotImage.Lib
Imports System.Windows.Forms
Imports Atalasoft.dotImage
Imports Atalasoft
Imports System.Drawing
Imports Microsoft.Win32
Imports System.ComponentModel
Imports Atalasoft.DotImage.Annotate
Imports Atalasoft.DotImage.Annotate.Lib
Imports VelmeRel
Imports VelmeRel.Utility
Imports Atalasoft.DotAnnotate.Lib
Imports Atalasoft.DotAnnotate
Imports VelmeRel.Algorithms

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form
    Implements IBatchProcessing

#Region " Data Members "

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Opens a folder picker for the current mode. It prefers that mode's existing Source folder,
    ''' then the Results folder under My Documents. It uses the mode's "include subfolders" box for
    ''' the file count. On OK it stores the folder and count for that mode and updates the status
    ''' strip.
    ''' </summary>
    Private Sub LaunchBrowseForFolderDialog()

        Dim SearchSubfolders As Boolean

        Dim oDialog As New FolderBrowserDialog
        ' Default starting folder. It is used only when it exists; otherwise the dialog keeps its
        ' own default.
        Dim myPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velmerel\Surface Analysis\Results"
        If IO.Directory.Exists(myPath) Then
            oDialog.SelectedPath = myPath
        End If

        ' A mode's saved Source overrides the default only if that folder still exists, so an
        ' empty or stale Source leaves the earlier choice. For a mode outside these four, the
        ' description stays blank and SearchSubfolders stays False.
        Select Case mMode
            Case ModeValue.Analyze
                oDialog.Description = "Select the folder containing the phase images to Analyze:"
                If IO.Directory.Exists(myBatch.Source) Then oDialog.SelectedPath = myBatch.Source
                SearchSubfolders = chkAnalysisIncludeSubfolders.Checked
            Case ModeValue.Crop
                oDialog.Description = "Select the folder containing the phase images to Crop:"
                If IO.Directory.Exists(myBatchCrop.Source) Then oDialog.SelectedPath = myBatchCrop.Source
                SearchSubfolders = chkCropIncludeSubfolders.Checked
            Case ModeValue.Mask
                oDialog.Description = "Select the folder containing the phase images to Mask:"
                If IO.Directory.Exists(myBatchMask.Source) Then oDialog.SelectedPath = myBatchMask.Source
                SearchSubfolders = chkMaskIncludeSubfolders.Checked
            Case ModeValue.Rotate
                oDialog.Description = "Select the folder containing the phase images to Rotate:"
                If IO.Directory.Exists(myBatchRotate.Source) Then oDialog.SelectedPath = myBatchRotate.Source
                SearchSubfolders = chkRotateIncludeSubfolders.Checked
        End Select

        ' On Cancel nothing is stored and the status strip keeps its previous text.
        If oDialog.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            ' Only *.zenvetra_phase files are counted, optionally including subfolders.
            Dim myFiles As List(Of String) = VelmeRel.Utility.Directory.GetFiles(oDialog.SelectedPath, "*.zenvetra_phase", SearchSubfolders)
            Me.Cursor = Cursors.Default

            ' Only Analyze enables the analysis menu item and calls ResetBatch. The other modes
            ' just record their source and count.
            Select Case mMode
                Case ModeValue.Analyze
                    myBatch.Source = oDialog.SelectedPath
                    FilesToAnalyze = myFiles.Count
                    AnalyzeDataToolStripMenuItem.Enabled = True
                    ResetBatch()
                Case ModeValue.Crop
                    myBatchCrop.Source = oDialog.SelectedPath
                    ' Case-insensitive comparison. For example, source "C:\Data" and destination
                    ' text "c:\data" match, so the destination box is replaced by the literal
                    ' "Same As Source".
                    If myBatchCrop.Source.ToLower = txtCropDestinationFolder.Text.ToLower Then
                        txtCropDestinationFolder.Text = "Same As Source"
                    End If
                    FilesToCrop = myFiles.Count
                Case ModeValue.Mask
                    myBatchMask.Source = oDialog.SelectedPath
                    FilesToMask = myFiles.Count
                    If myBatchMask.Source.ToLower = txtMaskDestinationFolder.Text.ToLower Then
                        txtMaskDestinationFolder.Text = "Same As Source"
                    End If
                Case ModeValue.Rotate
                    myBatchRotate.Source = oDialog.SelectedPath
                    If myBatchRotate.Source.ToLower = txtRotateDestinationFolder.Text.ToLower Then
                        txtRotateDestinationFolder.Text = "Same As Source"
                    End If
                    FilesToRotate = myFiles.Count
            End Select

            ' The status strip shows the newly picked folder and its count, whatever the mode.
            tsslSource.Text = oDialog.SelectedPath
            tsslFileCount.Text = "Files: " & myFiles.Count.ToString
        End If

    End Sub

#End Region

#Region " Implemented Methods "

    ''' <summary>
    ''' Menu entry point for the folder picker.
    ''' </summary>
    Private Sub SelectFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFolderToolStripMenuItem.Click
        Call LaunchBrowseForFolderDialog()
    End Sub

    ''' <summary>
    ''' Location, MdiParent and Size are Shadows properties that forward to the Form base members so
    ''' the form satisfies IBatchProcessing. Callers going through the interface reach these
    ''' wrappers, which behave the same as the base members.
    ''' </summary>
    Public Shadows Property Location() As System.Drawing.Point Implements IBatchProcessing.Location
        Get
            Return MyBase.Location
        End Get
        Set(ByVal value As System.Drawing.Point)
            MyBase.Location = value
        End Set
    End Property

    Public Shadows Property MdiParent() As System.Windows.Forms.Form Implements IBatchProcessing.MdiParent
        Get
            Return MyBase.MdiParent
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            MyBase.MdiParent = value
        End Set
    End Property

    ''' <summary>
    ''' WindowState is set before MyBase.Show so the form first appears already maximized. When
    ''' Maximize is False the current WindowState is left as it is.
    ''' </summary>
    Public Shadows Sub Show(ByVal Maximize As Boolean) Implements IBatchProcessing.Show
        If Maximize Then WindowState = FormWindowState.Maximized
        MyBase.Show()
    End Sub

    Public Shadows Property Size() As System.Drawing.Size Implements IBatchProcessing.Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal value As System.Drawing.Size)
            MyBase.Size = value
        End Set
    End Property

#End Region

#Region " Basic Texture "

    ''' <summary>
    ''' When a source folder is already set, the file count is recomputed with the new subfolder
    ''' choice and ResetBatch is called. With an empty Source only the flag is stored, so the choice
    ''' is kept for a later folder pick.
    ''' </summary>
    Private Sub chkAnalysisIncludeSubfolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnalysisIncludeSubfolders.CheckedChanged
        If myBatch.Source <> "" Then
            Me.Cursor = Cursors.WaitCursor
            Dim myFiles As List(Of String) = VelmeRel.Utility.Directory.GetFiles(myBatch.Source, "*.zenvetra_phase", chkAnalysisIncludeSubfolders.Checked)
            Me.Cursor = Cursors.Default
            tsslFileCount.Text = "Files: " & myFiles.Count.ToString
            ResetBatch()
        End If
        myBatch.IncludeSubfolders = chkAnalysisIncludeSubfolders.Checked
    End Sub

    ''' <summary>
    ''' DoEvents lets the wait cursor appear before the long batch run. Any exception from
    ''' ProcessBatchData becomes an error box, and the cursor is restored in both paths.
    ''' </summary>
    Private Sub AnalyzeDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyzeDataToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ResetBatch()

        Try
            ProcessBatchData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Batch Analysis Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' A change to phase smoothing calls ResetBatch.
    ''' </summary>
    Private Sub chkPhaseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSmoothPhase.CheckedChanged
        ResetBatch()
    End Sub

#End Region

#Region " Mask "

    ''' <summary>
    ''' Checking the box with no mask loaded opens SelectMask. If that is cancelled the box is
    ''' unchecked again, which raises this handler once more, so ResetBatch runs a second time and
    ''' the tooltip is hidden. A successful load attaches the mask context menu. Checking with a
    ''' mask already loaded shows its preview tooltip for 5 seconds.
    ''' </summary>
    Private Sub chkMask_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMask.CheckedChanged
        ResetBatch()
        If chkMask.Checked Then
            If myMask Is Nothing Then
                If SelectMask() = Windows.Forms.DialogResult.OK Then
                    chkMask.ContextMenuStrip = ctxmnuAnalysisMask

                Else
                    chkMask.Checked = False
                End If
            Else
                ' The text is the mask file name, a line feed, and "(cols x rows)". The tooltip is
                ' placed below the cursor, offset by the menu strip height and the cursor height.
                myMaskImageTooltip.Show(IO.Path.GetFileName(myMask.Tag) & Chr(10) & "(" & myMask.cols & " x " & myMask.rows & ")", _
                    Me, Me.PointToClient(Cursor.Position).X, Me.PointToClient(Cursor.Position).Y + MenuStrip1.Height + Cursor.Size.Height, 5000)
            End If
        Else
            myMaskImageTooltip.Hide(Me)
        End If
    End Sub

    ''' <summary>
    ''' The preview is shown on hover only while a mask is loaded and the box is checked.
    ''' </summary>
    Private Sub chkMask_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMask.MouseHover
        If myMask Is Nothing Then Exit Sub
        If chkMask.Checked = False Then Exit Sub
        myMaskImageTooltip.Show(IO.Path.GetFileName(myMask.Tag) & Chr(10) & "(" & myMask.cols & " x " & myMask.rows & ")", _
                  Me, Me.PointToClient(Cursor.Position).X, Me.PointToClient(Cursor.Position).Y + MenuStrip1.Height + Cursor.Size.Height, 5000)
    End Sub

    Private Sub chkMask_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMask.MouseLeave
        myMaskImageTooltip.Hide(Me)
    End Sub

    ''' <summary>
    ''' Fixes the tooltip to myMaskImageToolTipSize, which the Draw handler relies on for scaling
    ''' and centring.
    ''' </summary>
    Private Sub myMaskImageTooltip_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles myMaskImageTooltip.Popup
        e.ToolTipSize = myMaskImageToolTipSize
    End Sub

    ''' <summary>
    ''' Scales the mask preview to fit the tooltip, keeping its aspect ratio, using the longer side
    ''' as the guide. Images already small enough are not enlarged. Example: a 400x200 image in a
    ''' 200x150 tooltip gives ratio 0.5, size 200x100, and location ((200-200)/2, (150-100)/2) = (0,
    ''' 25).
    ''' </summary>
    Private Sub myMaskImageTooltip_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawToolTipEventArgs) Handles myMaskImageTooltip.Draw

        e.Graphics.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        e.Graphics.Clear(picMaskDisplay.BackColor)

        Dim NewImageSize As Size = myMaskImage.Size
        Dim NewImageLocation As Point
        If myMaskImage.Width >= myMaskImage.Height Then
            If myMaskImage.Width > myMaskImageToolTipSize.Width Then
                Dim ratio As Single = myMaskImageToolTipSize.Width / myMaskImage.Width
                NewImageSize = New Size(myMaskImageToolTipSize.Width, CInt(myMaskImage.Height * ratio))
            End If
        Else
            If myMaskImage.Height > myMaskImageToolTipSize.Height Then
                Dim ratio As Single = myMaskImageToolTipSize.Height / myMaskImage.Height
                NewImageSize = New Size(CInt(myMaskImage.Width * ratio), myMaskImageToolTipSize.Height)
            End If
        End If
        ' The "/" results are Doubles converted to Integer for Point, so a .5 rounds to the
        ' nearest even value: 25.5 becomes 26 and 24.5 becomes 24.
        NewImageLocation = New Point((myMaskImageToolTipSize.Width - NewImageSize.Width) / 2, (myMaskImageToolTipSize.Height - NewImageSize.Height) / 2)
        e.Graphics.DrawImage(myMaskImage, NewImageLocation.X, NewImageLocation.Y, NewImageSize.Width, NewImageSize.Height)

        Dim TextFormatFlags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.NoFullWidthCharacterBreak Or TextFormatFlags.VerticalCenter
        Dim stringFormat As New StringFormat
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        ' The caption is drawn centred over the whole tooltip bounds, on top of the image, in
        ' orange.
        e.Graphics.DrawString(e.ToolTipText, e.Font, Brushes.Orange, e.Bounds, stringFormat)
        stringFormat.Dispose()
    End Sub

    Private Sub SelectMaskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectMaskToolStripMenuItem.Click
        Call SelectMask()
    End Sub

    ''' <summary>
    ''' Opens the mask file with the shell's default application, using the path kept in myMask.Tag.
    ''' It needs a loaded mask; this menu is attached to chkMask only after a successful SelectMask.
    ''' </summary>
    Private Sub OpenMaskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMaskToolStripMenuItem.Click
        System.Diagnostics.Process.Start(myMask.Tag)
    End Sub

    ''' <summary>
    ''' Builds the filter from the mask tool's supported types. For example, extensions bmp and png
    ''' give "Supported Mask Files (*.bmp, *.png)|*.bmp;*.png": the trailing ", " and ";" are
    ''' trimmed. The file is accepted only if its extension matches one of those types,
    ''' case-insensitively.
    ''' </summary>
    Private Function SelectMask() As DialogResult

        Dim myOpenFileDialog As New OpenFileDialog
        myOpenFileDialog.Title = "Load Mask"
        myOpenFileDialog.FileName = ""

        Dim myFiletypeList As List(Of VelmeRel.Utility.FileType) = AtalasoftSupport.MaskTool.SupportedFileType
        Dim myfiletypes As String = "Supported Mask Files ("
        For Each myFiletype As VelmeRel.Utility.FileType In myFiletypeList
            myfiletypes &= "*." & myFiletype.Extension & ", "
        Next
        myfiletypes = myfiletypes.Remove(myfiletypes.Length - 2, 2) & ")|"
        For Each myFiletype As VelmeRel.Utility.FileType In myFiletypeList
            myfiletypes &= "*." & myFiletype.Extension & ";"
        Next
        myfiletypes = myfiletypes.Remove(myfiletypes.Length - 1, 1)

        myOpenFileDialog.Filter = myfiletypes

        If myOpenFileDialog.ShowDialog() = DialogResult.OK Then

            Dim myFilename As String = myOpenFileDialog.FileName
            For Each myFiletype As VelmeRel.Utility.FileType In myFiletypeList
                If System.IO.Path.GetExtension(myFilename).ToLower = "." & myFiletype.Extension.ToLower Then
                    Dim newImage As Image = Nothing
                    Dim newMask As MatrixByte
                    ' Both the bitmap and the MatrixByte are built before any state changes. A
                    ' failed load disposes the partial image, reports the error and returns
                    ' Cancel, leaving the previous mask and preview untouched.
                    Try
                        newImage = Bitmap.FromFile(myFilename)
                        newMask = New MatrixByte(newImage)
                    Catch ex As Exception
                        If newImage IsNot Nothing Then newImage.Dispose()
                        MessageBox.Show(ex.Message, "Load Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return DialogResult.Cancel
                    End Try
                    ' The old preview is disposed only after the new one has loaded. newImage is
                    ' kept undisposed because the tooltip Draw handler paints it.
                    If myMaskImage IsNot Nothing Then myMaskImage.Dispose()
                    myMaskImage = newImage
                    myMask = newMask
                    ' Tag holds the full path, which the tooltip text and
                    ' OpenMaskToolStripMenuItem use.
                    myMask.Tag = myFilename

                    Return DialogResult.OK
                End If
            Next

            ' This file is not of the proper type
            MessageBox.Show("The selected file is not a valid Mask image file.", "Load Mask Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The extension matched none of the supported types.
            Return (DialogResult.Cancel)
        End If

        ' The dialog itself was cancelled.
        Return DialogResult.Cancel

    End Function

#End Region

#Region " Smoothing "

    ''' <summary>
    ''' Compensation and displacement smoothing respond on Click, and each calls ResetBatch.
    ''' </summary>
    Private Sub chkSmoothDisplacement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmoothDisplacement.Click
        ResetBatch()
    End Sub

    Private Sub chkCompensate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompensate.Click
        ResetBatch()
    End Sub

#End Region

#Region " Rotation and Scales "

    Private Sub chkNormalizeChords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNormalizeChords.CheckedChanged
        ResetBatch()
    End Sub

    Private Sub cmbRotation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRotation.SelectedIndexChanged
        ResetBatch()
    End Sub

    ''' <summary>
    ''' Checking the box opens the size dialog. If that is cancelled the check is reverted; setting
    ''' Checked in code does not raise Click again. ResetBatch runs after a successful entry and on
    ''' unchecking.
    ''' </summary>
    Private Sub chkPhysicalDimensions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPhysicalDimensions.Click
        If chkPhysicalDimensions.Checked Then
            If Me.SetLateralDimensions = Windows.Forms.DialogResult.OK Then
                ResetBatch()
            Else
                chkPhysicalDimensions.Checked = False
            End If
        Else
            ResetBatch()
        End If
    End Sub

    ''' <summary>
    ''' The first time, the dialog is seeded with an empty size and the configured lateral unit;
    ''' later it starts from the last accepted value. On OK the value is stored and the checkbox
    ''' tooltip shows it, for example "Size: 10 x 8" followed by the unit's plural name in lower
    ''' case.
    ''' </summary>
    Private Function SetLateralDimensions() As System.Windows.Forms.DialogResult
        Dim myFrmPhysicalSize As IPhysicalSize
        If myPhysicalSize Is Nothing Then
            myFrmPhysicalSize = New frmPhysicalSize(New SizeF_w_length(SizeF.Empty, UserConfiguration.Singleton.LateralUnit))
        Else
            myFrmPhysicalSize = New frmPhysicalSize(myPhysicalSize)
        End If

        If myFrmPhysicalSize.ShowDialog(FormStartPosition.CenterScreen) = Windows.Forms.DialogResult.OK Then
            myPhysicalSize = myFrmPhysicalSize.PhysicalSize
            myTooltip.SetToolTip(chkPhysicalDimensions, "Size: " & myPhysicalSize.val.Width & " x " & myPhysicalSize.val.Height & " " & myPhysicalSize.unit.plural_name.ToLower)
            Return DialogResult.OK
        End If
        Return DialogResult.Cancel
    End Function

    ''' <summary>
    ''' Sets the number format and graph scale step for the chosen Z unit: mil gives "F1" and 0.1,
    ''' micron gives "F0" and 3. Any other item keeps the previous values. Each output tab then
    ''' receives the decimal places and unit.
    ''' </summary>
    Private Sub cmbZUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZUnits.SelectedIndexChanged
        ResetBatch()
        Select Case cmbZUnits.SelectedItem
            Case VelmeRel.Utility.units.length.mil.ToString
                myNumericalFormat = "F1"
                myGraphScaleIncrease = 0.1
            Case VelmeRel.Utility.units.length.micron.ToString
                myNumericalFormat = "F0"
                myGraphScaleIncrease = 3
        End Select

        For lop As Integer = 0 To TabControl2.TabPages.Count - 1
            Dim currentTabPage As TabPage = TabControl2.TabPages.Item(lop)
            Dim myOutput As frmBatchOutput = CType(currentTabPage.Controls.Item(0), frmBatchOutput)
            ' Strips the leading "F" from the format, so "F1" becomes 1 decimal place. Each tab
            ' page's first control must be a frmBatchOutput, or the cast throws.
            myOutput.CommonZScaleDecimalPlaces = CInt(Me.myNumericalFormat.Remove(0, 1))
            myOutput.CommonZScaleUnits = New VelmeRel.Utility.units.length(cmbZUnits.SelectedItem.ToString)
        Next

    End Sub

#End Region

#Region " Chords Gauges and Extrema "

    ''' <summary>
    ''' Moves the single selected gauge up one place by inserting a copy above it and removing the
    ''' original, which has shifted down by one. Example: at index 3, insert at 2, remove at 4,
    ''' select 2. The checked state is reapplied because the inserted item starts unchecked. At
    ''' index 0 the Insert would fail, so the button is disabled there.
    ''' </summary>
    Private Sub btnShiftGaugeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGaugeUp.Click
        If chklstGauges.SelectedItems.Count <> 1 Then Exit Sub
        Dim myItem As Object = chklstGauges.SelectedItems(0)
        Dim SelectedIndex As Integer = chklstGauges.SelectedIndices(0)
        Dim ItemState As Boolean = chklstGauges.GetItemChecked(SelectedIndex)
        chklstGauges.Items.Insert(SelectedIndex - 1, myItem)
        chklstGauges.Items.RemoveAt(SelectedIndex + 1)
        chklstGauges.SetSelected(SelectedIndex - 1, True)
        If ItemState Then chklstGauges.SetItemChecked(SelectedIndex - 1, True)
    End Sub

    ''' <summary>
    ''' Moves the selected gauge down one place by inserting it after the next item, then removing
    ''' the original. Example: at index 3 of 6, insert at 5, remove at 3; the item ends at 4 and is
    ''' selected and rechecked there.
    ''' </summary>
    Private Sub btnShiftGaugeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGaugeDown.Click
        If chklstGauges.SelectedItems.Count <> 1 Then Exit Sub
        Dim myItem As Object = chklstGauges.SelectedItems(0)
        Dim SelectedIndex As Integer = chklstGauges.SelectedIndices(0)
        Dim ItemState As Boolean = chklstGauges.GetItemChecked(SelectedIndex)
        chklstGauges.Items.Insert(SelectedIndex + 2, myItem)
        chklstGauges.Items.RemoveAt(SelectedIndex)
        chklstGauges.SetSelected(SelectedIndex + 1, True)
        If ItemState Then chklstGauges.SetItemChecked(SelectedIndex + 1, True)
    End Sub

    ''' <summary>
    ''' Enables the shift buttons by position: the first item cannot go up, the last cannot go down,
    ''' and a single-item list allows neither.
    ''' </summary>
    Private Sub chklstGauges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklstGauges.SelectedIndexChanged
        If chklstGauges.SelectedIndex = 0 Then
            btnShiftGaugeUp.Enabled = False
            btnShiftGaugeDown.Enabled = chklstGauges.Items.Count > 1
        ElseIf chklstGauges.SelectedIndex = chklstGauges.Items.Count - 1 Then
            btnShiftGaugeUp.Enabled = True
            btnShiftGaugeDown.Enabled = False
        Else
            btnShiftGaugeUp.Enabled = True
            btnShiftGaugeDown.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resizes one extrema box and shifts every later box so each starts at the previous box's
    ''' Right, keeping the row contiguous under the list view columns.
    ''' </summary>
    Private Sub AdjustExtremaWidth(ByVal TextboxIndex As Integer, ByVal NewWidth As Integer)
        ExtremaValue(TextboxIndex).Width = NewWidth
        If TextboxIndex = ExtremaValue.Count - 1 Then Return
        For lop = TextboxIndex + 1 To ExtremaValue.Count - 1
            ExtremaValue(lop).Left = ExtremaValue(lop - 1).Right
        Next
    End Sub

    ''' <summary>
    ''' Index 0 is the fixed "Extrema" label, so only the value boxes from index 1 on are cleared. A
    ''' null list or one with fewer than 2 boxes does nothing.
    ''' </summary>
    Private Sub ClearExtremaValues()
        If ExtremaValue Is Nothing Then Exit Sub
        If ExtremaValue.Count < 2 Then Exit Sub
        For lop = 1 To ExtremaValue.Count - 1
            ExtremaValue(lop).Text = String.Empty
        Next

    End Sub

    ''' <summary>
    ''' Adds a read-only box matching a column width. The first box becomes the "Extrema" label;
    ''' each later one is centred and placed at the previous box's Right edge, so the row lines up
    ''' with the list view columns.
    ''' </summary>
    Private Sub AddExtremaValueTextbox(ByVal Width As Integer)
        ExtremaValue.Add(New TextBox)
        ExtremaValue(ExtremaValue.Count - 1).Width = Width
        ExtremaValue(ExtremaValue.Count - 1).ReadOnly = True
        ExtremaValue(ExtremaValue.Count - 1).BackColor = Color.White
        If ExtremaValue.Count = 1 Then
            ExtremaValue(0).Text = "Extrema"
        Else
            ExtremaValue(ExtremaValue.Count - 1).TextAlign = HorizontalAlignment.Center
            ExtremaValue(ExtremaValue.Count - 1).Left = ExtremaValue(ExtremaValue.Count - 2).Right
        End If
        Panel1.Controls.Add(ExtremaValue(ExtremaValue.Count - 1))
    End Sub

    ''' <summary>
    ''' Rebuilds the list view columns and extrema boxes from scratch each time a gauge is toggled.
    ''' ItemCheck fires before the check state changes, so the toggled item uses e.NewValue and the
    ''' other items use GetItemChecked. Column order follows the current order of chklstGauges.
    ''' </summary>
    Private Sub chklstGauges_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chklstGauges.ItemCheck

        ResetBatch()

        ListViewWithScrollEvent1.Columns.Clear()
        ' Removes the old extrema boxes from the panel before the list is replaced, so stale boxes
        ' do not remain on screen.
        Panel1.Controls.Clear()
        If ExtremaValue IsNot Nothing AndAlso ExtremaValue.Count > 0 Then
            ExtremaValue.Clear()
        End If

        Dim myOutput As frmBatchOutput
        Dim currentcolumn As ColumnHeader = ListViewWithScrollEvent1.Columns.Add("Filename", 150)
        ExtremaValue = New List(Of TextBox)
        AddExtremaValueTextbox(ListViewWithScrollEvent1.Columns(0).Width)

        Dim myItemText As String
        Dim myGraphics As System.Drawing.Graphics = chklstGauges.CreateGraphics
        Dim AvailableFooterGaugeList As New List(Of String)

        For lop As Integer = 0 To chklstGauges.Items.Count - 1
            myItemText = String.Empty
            If lop = e.Index Then
                If e.NewValue = CheckState.Checked Then
                    myItemText = chklstGauges.Items(lop).ToString
                    ' Column width is 1.15 times the measured width of "< " plus the name, with a
                    ' floor of 60, plus 14. Example: a measured width of 40 gives 46, raised to
                    ' 60, so the column is 74 wide.
                    Dim myWidth As Integer = CInt(1.15 * VelmeRel.Utility._String.Measure("< " & myItemText, chklstGauges.Font, myGraphics).Width)
                    If myWidth < 60 Then myWidth = 60
                    currentcolumn = ListViewWithScrollEvent1.Columns.Add(myItemText, myItemText, myWidth + 14, HorizontalAlignment.Center, -1)
                    AddExtremaValueTextbox(ListViewWithScrollEvent1.Columns(ListViewWithScrollEvent1.Columns.Count - 1).Width)
                End If
            ElseIf chklstGauges.GetItemChecked(lop) Then
                myItemText = chklstGauges.Items(lop).ToString
                Dim myWidth As Integer = CInt(1.15 * VelmeRel.Utility._String.Measure("< " & myItemText, chklstGauges.Font, myGraphics).Width)
                If myWidth < 60 Then myWidth = 60
                currentcolumn = ListViewWithScrollEvent1.Columns.Add(myItemText, myItemText, myWidth + 14, HorizontalAlignment.Center, -1)
                AddExtremaValueTextbox(ListViewWithScrollEvent1.Columns(ListViewWithScrollEvent1.Columns.Count - 1).Width)
            End If
            If Not String.IsNullOrEmpty(myItemText) Then
                ' Gauges named like "... min" or "... max" are left out of the footer list. A name
                ' must be longer than 3 characters to be excluded, so "max" alone is kept while
                ' "Rz max" is dropped.
                If Not (myItemText.Length > 3 And (myItemText.ToLower.EndsWith("min") Or myItemText.ToLower.EndsWith("max"))) Then
                    AvailableFooterGaugeList.Add(myItemText)
                End If
            End If
        Next
        myGraphics.Dispose()
        chklstGauges.Refresh()

        ' Only Surface-type output tabs receive the footer gauge list.
        For lop As Integer = 0 To TabControl2.TabPages.Count - 1
            Dim currentTabPage As TabPage = TabControl2.TabPages.Item(lop)
            myOutput = CType(currentTabPage.Controls.Item(0), frmBatchOutput)
            If myOutput.OutputType = Output.OutputTypeValue.Surface Then
                myOutput.AvailableFooterGauge = AvailableFooterGaugeList
            End If
        Next

    End Sub

#End Region

#Region " Chord Files "

    Private Sub ctxmnuAddChordFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LaunchLoadChordSetDialog()
    End Sub

    Private Sub ctxmnuDeleteChordFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        treeChord.Nodes.Remove(treeChord.SelectedNode)
    End Sub

    ''' <summary>
    ''' The filter limits what is listed, but a typed name can still bypass it, so the "_crdset.xml"
    ''' suffix is checked again. Errors from LoadSet, including duplicate names, are shown in a
    ''' message box.
    ''' </summary>
    Private Sub LaunchLoadChordSetDialog()
        Dim oDialog As New OpenFileDialog

        oDialog.Title = "Load Chord Set"
        oDialog.FileName = ""
        oDialog.Filter = "Chord Set Files (*_crdset.xml)|*_crdset.xml"
        oDialog.FilterIndex = 1
        If oDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim myFilename As String = oDialog.FileName
            If Not myFilename.ToLower.EndsWith("_crdset.xml") Then
                System.Windows.Forms.MessageBox.Show("The selected file is not a valid Chord Set file.", "Load Chord Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Try
                LoadSet(myFilename)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message, "Load Chord Set Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The set name is the file name without extension, in lower case, with the 7-character
    ''' "_crdset" suffix removed; for example, "Front_CrdSet.xml" gives "front". A name already in
    ''' the tree, compared case-insensitively, throws, so each set in the collection has a unique
    ''' name.
    ''' </summary>
    Private Sub LoadSet(ByVal Filename As String)

        Dim myName As String = System.IO.Path.GetFileNameWithoutExtension(Filename).ToLower
        myName = myName.Remove(myName.Length - 7, 7)

        For lop As Integer = 0 To treeChord.Nodes.Count - 1
            If treeChord.Nodes(lop).Text.ToLower = myName.ToLower Then
                Throw New Exception("A Chord Set named '" & treeChord.Nodes(lop).Text & "' already exists in the collection." & Chr(13) & "The Chord Set collection must contain uniquely named sets.")
            End If
        Next

        Dim mySet As TreeNode, mySetItem As TreeNode
        mySet = treeChord.Nodes.Add(myName)
        ' The root node's Tag keeps the full file path, and each child node is a chord name in
        ' lower case.
        mySet.Tag = Filename

        Dim myChords As List(Of AtalasoftSupport.ChordTool.ChordInfo) = AtalasoftSupport.ChordTool.Chords(Filename)

        For lop = 0 To myChords.Count - 1
            mySetItem = mySet.Nodes.Add(myChords(lop).Name.ToLower)
            ' A chord gets a tooltip with its end points only when its start and end differ; a
            ' chord whose start equals its end has none.
            If Not myChords(lop).StartingPoint.Equals(myChords(lop).EndingPoint) Then
                mySetItem.ToolTipText = mySetItem.Text & Chr(13) & "Starting Point: " & myChords(lop).StartingPoint.ToString & Chr(13) & "EndingPoint: " & myChords(lop).EndingPoint.ToString
            End If
        Next
        mySet.Expand()

    End Sub

#End Region

End Class
