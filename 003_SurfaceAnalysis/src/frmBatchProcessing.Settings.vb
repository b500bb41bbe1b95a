' Keeps the batch window's status bar and Action menu in step with the selected mode tab, rescans
' the current mode's source folder, and moves batch-analysis options between the form's controls
' and the UserConfiguration singleton. The selected tab's text sets mMode. The folder rescan then
' reads mMode to choose which batch object, file counter and include-subfolders checkbox to use.
' SaveSettings writes control states into the BatchAnalysis section and saves the configuration
' file. LoadSettings refills the gauge and output lists from that section, and SetFromPreferences
' refills them from the general preference values. Both hold OutputSelectedFromUserConfiguration
' True while the output list is filled.
Imports System.ComponentModel
Imports System.IO
Imports ChilkatDotNet2
Imports VelmeRel.Utility
Imports VelmeRel.Graphing
Imports VelmeRel.LicensedFeatures
Imports Atalasoft.Annotate
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Codec
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.Imaging.WinControls
Imports SurfaceAnalysis.My.Resources
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Gauges

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Member names must match the tab captions exactly, because the tab handler parses the caption
    ''' into this enum. A tab with any other caption makes Enum.Parse throw. Shift has no case in
    ''' the handlers below, so selecting it only hides the mode menu items and leaves the status
    ''' text unchanged.
    ''' </summary>
    Public Enum ModeValue
        Analyze
        Mask
        Crop
        Rotate
        Shift
    End Enum

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Enum.Parse without the ignoreCase argument is case-sensitive, so a caption "crop" would
        ' throw where "Crop" parses.
        Me.mMode = CType(System.Enum.Parse(GetType(ModeValue), Me.TabControl1.SelectedTab.Text), ModeValue)
        ' Every mode-specific menu item is hidden first, then the Select below shows only the
        ' items for the current mode, so none stay visible from a previous tab.
        Me.AnalyzeDataToolStripMenuItem.Visible = False
        Me.GenerateOutputToolStripMenuItem.Visible = False
        Me.MaskToolStripMenuItem.Visible = False
        Me.RotateToolStripMenuItem.Visible = False
        Me.CropToolStripMenuItem.Visible = False
        Select Case mMode
            Case ModeValue.Analyze
                ' VB string comparison treats Nothing as "", so a Source that was never set also
                ' shows "Source: None".
                If myBatch.Source <> "" Then
                    Me.tsslSource.Text = myBatch.Source
                Else
                    Me.tsslSource.Text = "Source: None"
                End If
                ' The count comes from the stored per-mode counter, not from a fresh scan of the
                ' folder.
                Me.tsslFileCount.Text = "Files: " & FilesToAnalyze.ToString
                Me.AnalyzeDataToolStripMenuItem.Visible = True
                Me.GenerateOutputToolStripMenuItem.Visible = True
            Case ModeValue.Crop
                If myBatchCrop.Source <> "" Then
                    Me.tsslSource.Text = myBatchCrop.Source
                Else
                    Me.tsslSource.Text = "Source: None"
                End If
                Me.tsslFileCount.Text = "Files: " & FilesToCrop.ToString
                Me.CropToolStripMenuItem.Visible = True
            Case ModeValue.Mask
                If myBatchMask.Source <> "" Then
                    Me.tsslSource.Text = myBatchMask.Source
                Else
                    Me.tsslSource.Text = "Source: None"
                End If
                Me.tsslFileCount.Text = "Files: " & FilesToMask.ToString
                Me.MaskToolStripMenuItem.Visible = True
            Case ModeValue.Rotate
                If myBatchRotate.Source <> "" Then
                    Me.tsslSource.Text = myBatchRotate.Source
                Else
                    Me.tsslSource.Text = "Source: None"
                End If
                Me.tsslFileCount.Text = "Files: " & FilesToRotate.ToString
                Me.RotateToolStripMenuItem.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the destination textbox by finding "mask", "rotate" or "crop" in the lowercased name
    ''' of the control that opened the context menu. The words are tested in that order, so a name
    ''' holding two of them matches the first. If no word matches, nothing changes.
    ''' </summary>
    Private Sub ctxmnuDestinationSetToSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mySender As ToolStripItem = CType(sender, ToolStripItem)
        Dim mCtxMenu As ContextMenuStrip = CType(mySender.Owner, ContextMenuStrip)
        If mCtxMenu.SourceControl.Name.ToLower.Contains("mask") Then
            Me.txtMaskDestinationFolder.Text = ("Same As Source")
            ' The matching "save in subfolder" checkbox is enabled because the destination is now
            ' the source folder itself.
            Me.chkSaveInMaskedSubfolder.Enabled = True
        ElseIf mCtxMenu.SourceControl.Name.ToLower.Contains("rotate") Then
            Me.txtRotateDestinationFolder.Text = ("Same As Source")
            Me.chkSaveInRotatedSubfolder.Enabled = True
        ElseIf mCtxMenu.SourceControl.Name.ToLower.Contains("crop") Then
            Me.txtCropDestinationFolder.Text = ("Same As Source")
            Me.chkSaveInCroppedSubfolder.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rescans the current mode's source folder and shows the file count in the status bar. A wait
    ''' cursor is shown for the scan and restored at the end.
    ''' </summary>
    Private Sub ScanSourceFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshSourceFolderToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Dim myinclude_subfolders As Boolean
        Dim myFullPath As String
        Dim myFileList As List(Of String)
        ' In Shift mode no case matches and myFullPath stays Nothing, which the <> "" test below
        ' treats as empty, so the status shows no source.
        Select Case Me.mMode
            Case ModeValue.Analyze
                ' A source folder that no longer exists is cleared on its batch object and its
                ' counter is set to 0. Later tab switches then show "Source: None" and zero files.
                If IO.Directory.Exists(myBatch.Source) Then
                    myFullPath = myBatch.Source
                Else
                    myFullPath = ""
                    myBatch.Source = myFullPath
                    Me.FilesToAnalyze = 0
                End If
                myinclude_subfolders = Me.chkAnalysisIncludeSubfolders.Checked
            Case ModeValue.Crop
                If IO.Directory.Exists(myBatchCrop.Source) Then
                    myFullPath = myBatchCrop.Source
                Else
                    myFullPath = ""
                    myBatchCrop.Source = myFullPath
                    Me.FilesToCrop = 0
                End If
                myinclude_subfolders = Me.chkCropIncludeSubfolders.Checked
            Case ModeValue.Mask
                If IO.Directory.Exists(myBatchMask.Source) Then
                    myFullPath = myBatchMask.Source
                Else
                    myFullPath = ""
                    myBatchMask.Source = myFullPath
                    Me.FilesToMask = 0
                End If
                myinclude_subfolders = Me.chkMaskIncludeSubfolders.Checked
            Case ModeValue.Rotate
                If IO.Directory.Exists(myBatchRotate.Source) Then
                    myFullPath = myBatchRotate.Source
                Else
                    myFullPath = ""
                    myBatchRotate.Source = myFullPath
                    Me.FilesToRotate = 0
                End If
                myinclude_subfolders = Me.chkRotateIncludeSubfolders.Checked
        End Select
        If myFullPath <> "" Then
            ' Counts only *.zenvetra_phase files, and descends into subfolders only when the
            ' current mode's checkbox is set.
            myFileList = VelmeRel.Utility.Directory.GetFiles(myFullPath, "*.zenvetra_phase", myinclude_subfolders)
            ' Only the status label receives the new count. The per-mode counter field keeps its
            ' earlier value, which the tab handler shows again on the next tab switch.
            Me.tsslFileCount.Text = "Files: " & myFileList.Count.ToString
        Else
            Me.tsslSource.Text = "Source: None"
            Me.tsslFileCount.Text = "Files: 0"
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Copies the current control states into UserConfiguration.BatchAnalysis and writes the whole
    ''' configuration to the file named by Globals. The Gauge and Output lists are cleared and
    ''' rebuilt, so unchecked gauges and removed tabs drop out. cmbZUnits and cmbRotation must each
    ''' have a selected item, or the ToString calls throw.
    ''' </summary>
    Private Sub SaveSettings()
        UserConfiguration.Singleton().BatchAnalysis.DisplacementUnit = New units.length(Me.cmbZUnits.SelectedItem.ToString)
        UserConfiguration.Singleton().BatchAnalysis.Filter = Me.chkSmoothPhase.Checked
        UserConfiguration.Singleton().BatchAnalysis.SmoothDisplacement = Me.chkSmoothDisplacement.Checked
        UserConfiguration.Singleton().BatchAnalysis.Gauge.Clear()
        Dim x As Integer
        ' Only checked gauges are stored, in the order they appear in the list.
        For x = 0 To Me.chklstGauges.CheckedItems.Count - 1
            UserConfiguration.Singleton().BatchAnalysis.Gauge.Add(CStr(Me.chklstGauges.CheckedItems(x)))
        Next
        UserConfiguration.Singleton().BatchAnalysis.PhysicalSize = Me.myPhysicalSize
        UserConfiguration.Singleton().BatchAnalysis.Compensate = Me.chkCompensate.Checked
        UserConfiguration.Singleton().BatchAnalysis.NormalizeChords = Me.chkNormalizeChords.Checked
        UserConfiguration.Singleton().BatchAnalysis.Output.Clear()
        Dim myOutput As frmBatchOutput
        Dim myTab As TabPage
        ' Saved outputs come from the tabs in TabControl2, not from the check states in
        ' chklstGraphs. Each tab's first control must be a frmBatchOutput, or DirectCast throws
        ' InvalidCastException.
        For x = 0 To Me.TabControl2.TabPages.Count - 1
            myTab = Me.TabControl2.TabPages(x) 'each tab represents an output
            myOutput = DirectCast(myTab.Controls(0), frmBatchOutput)
            UserConfiguration.Singleton().BatchAnalysis.Output.Add(myOutput.Output)
        Next
        ' The rotation combo shows enum names with spaces in place of underscores, so putting the
        ' underscores back restores the member name: display text "A B" parses as member A_B.
        UserConfiguration.Singleton().BatchAnalysis.Rotation = CType([Enum].Parse(GetType(Misc.AvailableRotation), Me.cmbRotation.SelectedItem.ToString.Replace(" ", "_")), Misc.AvailableRotation)
        UserConfiguration.Singleton().Save(Globals.Singleton.UserConfigurationFilename)
    End Sub

    ''' <summary>
    ''' Fills the controls from the general preference values rather than from the BatchAnalysis
    ''' section. Unlike LoadSettings, it does not clear chklstGauges first. Entries already listed
    ''' keep their check state, and only missing gauges are added.
    ''' </summary>
    Private Sub SetFromPreferences()
        chkSmoothPhase.Checked = UserConfiguration.Singleton().SmoothPhaseOnOpen
        ' An empty preferred size leaves myPhysicalSize and chkPhysicalDimensions as they already
        ' were.
        If Not UserConfiguration.Singleton().InitialPhysicalSize.IsEmpty Then
            Me.myPhysicalSize = New VelmeRel.Utility.SizeF_w_length(UserConfiguration.Singleton().InitialPhysicalSize, UserConfiguration.Singleton().LateralUnit)
            myTooltip.SetToolTip(chkPhysicalDimensions, "Size: " & myPhysicalSize.ToString)
            chkPhysicalDimensions.Checked = True
        End If
        chkCompensate.Checked = UserConfiguration.Singleton().GratingCompensation
        chkSmoothDisplacement.Checked = UserConfiguration.Singleton().SmoothDisplacement
        chkNormalizeChords.Checked = UserConfiguration.Singleton().NormalizeChords
        cmbRotation.SelectedItem = UserConfiguration.Singleton().Rotation.ToString.Replace("_", " ")
        ' "Offset" is removed so it is never offered as a batch gauge. Sorting makes the gauges
        ' appended unchecked below appear in alphabetical order.
        Dim allgauges As List(Of String) = Gauges.IGauge.gauge_list
        allgauges.Remove("Offset")
        allgauges.Sort()
        Dim x As Integer
        ' Preferred gauges are added checked unless already listed. chordmin and chordmax are
        ' skipped in either letter case, so an entry already in the list keeps its current state.
        If UserConfiguration.Singleton().Gauge.Count > 0 Then
            For x = 0 To UserConfiguration.Singleton().Gauge.Count - 1
                'if the chord min or chord max gauges were selected from user configuration, we don't want to overwrite their states here
                If (UserConfiguration.Singleton().Gauge(x).ToLower = "chordmin" Or UserConfiguration.Singleton().Gauge(x).ToLower = "chordmax") Then
                    Continue For
                End If
                If Not Me.chklstGauges.Items.Contains(UserConfiguration.Singleton().Gauge(x)) Then
                    chklstGauges.Items.Add(UserConfiguration.Singleton().Gauge(x), True)
                End If
            Next
        End If
        ' All remaining known gauges are appended unchecked. chordmin and chordmax are skipped
        ' here too, so they appear only if they were already in the list.
        For x = 0 To allgauges.Count - 1
            If chklstGauges.Items.IndexOf(allgauges(x)) = -1 Then 'If the current gauge is not in the list...
                'if the chord min or chord max gauges were selected from user configuration, we don't want to overwrite their states here
                If (allgauges(x).ToLower = "chordmin" Or allgauges(x).ToLower = "chordmax") Then
                    Continue For
                End If
                chklstGauges.Items.Add(allgauges(x))
            End If
        Next

        ' The graph list and the output tabs are both emptied before refilling, so nothing from
        ' the previous selection remains.
        chklstGraphs.Items.Clear()
        TabControl2.TabPages.Clear()
        Dim myoutput As List(Of Output) = UserConfiguration.Singleton().Output
        OutputSelectedFromUserConfiguration = True
        ' Enabled outputs are added first and checked, in configuration order. The second loop
        ' appends the rest unchecked. IndexOf prevents an output from being added twice.
        For x = 0 To UserConfiguration.Singleton().Output.Count - 1
            If UserConfiguration.Singleton().Output(x).Enabled = True Then
                chklstGraphs.Items.Add(UserConfiguration.Singleton().Output(x), True)
            End If
        Next

        Dim index As Integer
        For index = 0 To UserConfiguration.Singleton().Output.Count - 1
            If chklstGraphs.Items.IndexOf(UserConfiguration.Singleton().Output(index)) = -1 Then
                chklstGraphs.Items.Add(UserConfiguration.Singleton().Output(index), False)
            End If
        Next

        OutputSelectedFromUserConfiguration = False
        Me.cmbZUnits.SelectedItem = UserConfiguration.Singleton().DisplacementUnit.ToString
        ' The first output tab is selected only if any exist after the refill, since setting
        ' SelectedIndex 0 on an empty control is not wanted.
        If Me.TabControl2.TabCount > 0 Then
            Me.TabControl2.SelectedIndex = 0
        End If

    End Sub

    Private Sub SetFromPreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFromPreferencesToolStripMenuItem.Click
        SetFromPreferences()
    End Sub

    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Restores the BatchAnalysis section that SaveSettings wrote. The gauge list is rebuilt from
    ''' scratch: saved gauges come first and checked, in saved order, followed by the remaining
    ''' known gauges unchecked and sorted.
    ''' </summary>
    Private Sub LoadSettings()
        Me.chkSmoothPhase.Checked = UserConfiguration.Singleton().BatchAnalysis.Filter
        Me.chkSmoothDisplacement.Checked = UserConfiguration.Singleton().BatchAnalysis.SmoothDisplacement
        Me.myPhysicalSize = UserConfiguration.Singleton().BatchAnalysis.PhysicalSize
        ' PhysicalSize can be Nothing in the configuration, so it is checked before its value is
        ' read. A missing or empty size leaves chkPhysicalDimensions as it was.
        If Not (Me.myPhysicalSize Is Nothing) Then
            If Not Me.myPhysicalSize.val.IsEmpty Then
                myTooltip.SetToolTip(Me.chkPhysicalDimensions, "Size: " & myPhysicalSize.ToString)
                Me.chkPhysicalDimensions.Checked = True
            End If
        End If
        Me.chkCompensate.Checked = UserConfiguration.Singleton().BatchAnalysis.Compensate
        Me.chkNormalizeChords.Checked = UserConfiguration.Singleton().BatchAnalysis.NormalizeChords
        Me.cmbRotation.SelectedItem = UserConfiguration.Singleton().BatchAnalysis.Rotation.ToString.Replace("_", " ")
        Dim allgauges As List(Of String) = Gauges.IGauge.gauge_list
        allgauges.Remove("Offset")
        allgauges.Sort()
        Dim x As Integer
        Dim y As Integer
        chklstGauges.Items.Clear()
        If UserConfiguration.Singleton().BatchAnalysis.Gauge.Count > 0 Then
            For x = 0 To UserConfiguration.Singleton().BatchAnalysis.Gauge.Count - 1
                ' Saved gauges are added as stored, without the Offset filter, and a name saved
                ' twice would appear twice.
                chklstGauges.Items.Add(UserConfiguration.Singleton().BatchAnalysis.Gauge(x), True)
            Next
        End If
        For x = 0 To allgauges.Count - 1
            If chklstGauges.Items.IndexOf(allgauges(x)) = -1 Then
                chklstGauges.Items.Add(allgauges(x))
            End If
        Next
        cmbZUnits.SelectedItem = UserConfiguration.Singleton().BatchAnalysis.DisplacementUnit.ToString

        ' The offered outputs always come from the predefined set. Saved outputs only decide which
        ' ones are checked, so a saved output whose name matches no predefined output is not
        ' shown.
        Dim myoutput As List(Of Output) = New List(Of Output)(Output.Predefined())

        Me.chklstGraphs.Items.Clear()
        Me.TabControl2.TabPages.Clear()
        OutputSelectedFromUserConfiguration = True
        For x = 0 To myoutput.Count - 1
            For y = 0 To UserConfiguration.Singleton().BatchAnalysis.Output.Count - 1
                ' Names are compared in lowercase, so a saved name "ab" checks a predefined output
                ' named "AB".
                If UserConfiguration.Singleton().BatchAnalysis.Output(y).Name.ToLower = myoutput(x).Name.ToLower Then
                    Me.chklstGraphs.Items.Add(myoutput(x), True)
                    ' The jump skips the unchecked Add below, so each predefined output is listed
                    ' exactly once, either checked or unchecked.
                    GoTo next_pass
                End If
            Next

            Me.chklstGraphs.Items.Add(myoutput(x), False)
next_pass:
        Next
        OutputSelectedFromUserConfiguration = False
        If Me.TabControl2.TabCount > 0 Then
            Me.TabControl2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Counts the output tabs whose frmBatchOutput has the Surface output type. It uses the
    ''' implicit function return variable, which starts at 0, so with no tabs the result is 0.
    ''' </summary>
    Private Function SurfaceOutputTabs() As Integer
        Dim x As Integer
        Dim myOutput As frmBatchOutput
        Dim myTab As TabPage
        For x = 0 To Me.TabControl2.TabPages.Count - 1
            myTab = Me.TabControl2.TabPages(x) 'each tab represents an output
            myOutput = DirectCast(myTab.Controls(0), frmBatchOutput)
            If myOutput.OutputType = Output.OutputTypeValue.Surface Then
                SurfaceOutputTabs += 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the index of the first Surface output tab, or -1 when none exists.
    ''' </summary>
    Private Function FirstSurfaceOutputTabIndex() As Integer
        Dim x As Integer
        Dim myOutput As frmBatchOutput
        Dim myTab As TabPage
        For x = 0 To Me.TabControl2.TabPages.Count - 1
            myTab = Me.TabControl2.TabPages(x) 'each tab represents an output
            myOutput = DirectCast(myTab.Controls(0), frmBatchOutput)
            If myOutput.OutputType = Output.OutputTypeValue.Surface Then
                Return x
            End If
        Next
        Return -1
    End Function

    Private Sub ctxmnuAnalysisMask_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxmnuAnalysisMask.Opening
        'hide the Open Mask option if chkMask is unchecked
        Me.OpenMaskToolStripMenuItem.Visible = Me.chkMask.Checked
    End Sub

    Private Sub ActionToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionToolStripMenuItem.DropDownOpening
        ' Output generation is allowed only after an analysis has run (mAnalyzed) and at least one
        ' graph is checked in chklstGraphs.
        Me.GenerateOutputToolStripMenuItem.Enabled = (Me.mAnalyzed And Me.chklstGraphs.CheckedItems.Count <> 0)
    End Sub

End Class
