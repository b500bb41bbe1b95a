' Edits the shared UserConfiguration through a modal preferences dialog. The constructor copies
' every setting into the controls, reordering the shared Output list so enabled outputs come first
' and building the gauge list. The dialog then lets the user reorder graphs and gauges and pick or
' clear per-graph configuration files. Z limits and the initial size are kept with their units so
' that changing the unit converts the displayed numbers. OK validates the ranges, writes every
' control back into UserConfiguration.Singleton and saves it to
' Globals.Singleton.UserConfigurationFilename; Cancel only closes. The graph checklist and
' UserConfiguration.Singleton.Output must stay index-aligned, because every graph handler indexes
' Output by the list's SelectedIndex.
Imports VelmeRel.Utility
Imports VelmeRel.Algorithms

Public Class frmPreferences

#Region "Member Data"
    ''' <summary>
    ''' Shared tooltip that shows the directory of the chosen configuration file when hovering over
    ''' txtConfigurationFile.
    ''' </summary>
    Private myTooltip As ToolTip
    ''' <summary>
    ''' Physical size together with its lateral unit while the dialog is open; it is Nothing
    ''' whenever the initial size option is unchecked, which the XY-unit handler relies on to skip
    ''' conversion.
    ''' </summary>
    Private InitialSize As SizeF_w_length
    ''' <summary>
    ''' Fixed surface Z limits kept with their unit, so that cmbZUnit_SelectedValueChanged can show
    ''' them in whatever Z unit is chosen; refreshed from the spin boxes on LostFocus.
    ''' </summary>
    Private mSurfaceZMaximum As Single_w_length
    Private mSurfaceZMinimum As Single_w_length

    ''' <summary>
    ''' Fixed chord Z limits, kept with their unit for the same conversion as the surface limits.
    ''' </summary>
    Private mChordZMaximum As Single_w_length
    Private mChordZMinimum As Single_w_length

#End Region
    ''' <summary>
    ''' Fills the combo boxes first, so that the later SelectedItem assignments find matching
    ''' strings, then loads each configuration section into its controls. Several assignments here
    ''' raise change handlers while the form is still hidden.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        myTooltip = New ToolTip
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.None.ToString)
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.LSF.ToString)
        ' Enum names with underscores are shown with spaces; OK_Button_Click reverses the
        ' replacement before Enum.Parse, so display strings must stay reversible.
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.LSF_Low0.ToString.Replace("_", " "))
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.LSF_High0.ToString.Replace("_", " "))
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.ThreePoint.ToString.Replace("_", " "))
        cmbRotation.Items.Add(VelmeRel.Utility.Misc.AvailableRotation.FourPoint.ToString.Replace("_", " "))

        cmbZUnit.Items.Add(CType(units.length.mil, units.unit).ToString)
        cmbZUnit.Items.Add(CType(units.length.micron, units.unit).ToString)

        cmbXYUnit.Items.Add(CType(units.length.inch, units.unit).ToString)
        cmbXYUnit.Items.Add(CType(units.length.millimeter, units.unit).ToString)

        '----------------------------------------------------------------------------------------------
        '  Input
        '----------------------------------------------------------------------------------------------
        chkSmoothPhaseOnOpen.Checked = UserConfiguration.Singleton.SmoothPhaseOnOpen
        chkAnalyzeOnOpen.Checked = UserConfiguration.Singleton.AnalyzeOnOpen
        chkNormalizeChords.Checked = UserConfiguration.Singleton.NormalizeChords
        chkGratingCompensation.Checked = UserConfiguration.Singleton.GratingCompensation
        chkSmoothDisplacement.Checked = UserConfiguration.Singleton.SmoothDisplacement
        chkSmoothOnlyMP10Displacement.Checked = UserConfiguration.Singleton.SmoothOnlyMP10Displacement

        '----------------------------------------------------------------------------------------------
        '  Output
        '----------------------------------------------------------------------------------------------
        '--- Sort enabled Outputs on the top of the list
        Dim j As Integer
        Dim i As Integer
        ' Stable partition in place on the shared Output list; i counts the enabled entries placed
        ' so far. Example with flags [A off, B on, C off, D on]: j=1 gives [B,A,C,D] and i=1; j=3
        ' gives [B,D,A,C]. Enabled and disabled outputs each keep their relative order.
        For j = VelmeRel.Utility.Misc.Zero To UserConfiguration.Singleton.Output.Count - 1
            If UserConfiguration.Singleton.Output(j).Enabled Then
                If Not j = i Then
                    ' Insert places a second reference at i; the original has moved to j+1, which
                    ' is why that index is removed rather than j.
                    UserConfiguration.Singleton.Output.Insert(i, UserConfiguration.Singleton.Output(j))
                    UserConfiguration.Singleton.Output.RemoveAt(j + 1)
                End If
                i = i + 1
            End If
        Next
        '--- Reset New Listing
        For i = VelmeRel.Utility.Misc.Zero To UserConfiguration.Singleton.Output.Count - 1
            ' Items are added in the now-sorted Output order, so a list index equals an Output
            ' index; OK and the shift handlers depend on this.
            chklstGraphs.Items.Add(UserConfiguration.Singleton.Output(i).Name, UserConfiguration.Singleton.Output(i).Enabled)
        Next
        ' Raises chklstGraphs_SelectedIndexChanged, which sets up the shift buttons and the
        ' configuration file box for the first graph. This needs at least one Output entry,
        ' because a ListBox rejects index 0 when it is empty.
        chklstGraphs.SelectedIndex = 0

        chkUseLatest3DView.Checked = UserConfiguration.Singleton.UseLatest3DView
        ' Must match one of the strings added above, with underscores turned into spaces;
        ' otherwise nothing is selected and OK would fail on SelectedItem.
        cmbRotation.SelectedItem = UserConfiguration.Singleton.Rotation.ToString.Replace("_", " ")
        cmbXYUnit.SelectedItem = CType(UserConfiguration.Singleton.LateralUnit, units.unit).ToString
        ' Fires cmbZUnit_SelectedValueChanged, which sets the decimal places. It stops before the
        ' value conversion because the form is not visible yet and the m* limit fields are still
        ' unset.
        cmbZUnit.SelectedItem = CType(UserConfiguration.Singleton.DisplacementUnit, units.unit).ToString
        nudGraphWidth.Value = UserConfiguration.Singleton.GraphSize.Width
        nudGraphHeight.Value = UserConfiguration.Singleton.GraphSize.Height
        chkOverrideConfigurationFileSetting.Checked = UserConfiguration.Singleton.OverrideConfigurationGraphSize

        '----------------------------------------------------------------------------------------------
        '  Surface Quality Check
        '----------------------------------------------------------------------------------------------
        If Not UserConfiguration.Singleton.InitialPhysicalSize.IsEmpty Then
            chkInitialPhysicalSize.Checked = True
            InitialSize = New SizeF_w_length(UserConfiguration.Singleton.InitialPhysicalSize, New units.length(cmbXYUnit.SelectedItem.ToString()))
            nudInitialWidth.Value = InitialSize.val.Width
            nudInitialHeight.Value = InitialSize.val.Height
        End If

        ' The stored limits are tagged with the current displacement unit so that a later Z-unit
        ' change converts them from that unit.
        mSurfaceZMaximum = New Single_w_length(UserConfiguration.Singleton.FixedSurfaceZmaximum, UserConfiguration.Singleton.DisplacementUnit)
        mSurfaceZMinimum = New Single_w_length(UserConfiguration.Singleton.FixedSurfaceZminimum, UserConfiguration.Singleton.DisplacementUnit)

        mChordZMaximum = New Single_w_length(UserConfiguration.Singleton.FixedChordZmaximum, UserConfiguration.Singleton.DisplacementUnit)
        mChordZMinimum = New Single_w_length(UserConfiguration.Singleton.FixedChordZminimum, UserConfiguration.Singleton.DisplacementUnit)

        chkFixedSurfaceZScale.Checked = UserConfiguration.Singleton.FixedSurfaceZScale
        nudSurfaceMaximum.Value = UserConfiguration.Singleton.FixedSurfaceZmaximum
        nudSurfaceMinimum.Value = UserConfiguration.Singleton.FixedSurfaceZminimum

        chkFixedChordZScale.Checked = UserConfiguration.Singleton.FixedChordZScale
        nudChordMaximum.Value = UserConfiguration.Singleton.FixedChordZmaximum
        nudChordMinimum.Value = UserConfiguration.Singleton.FixedChordZminimum
        '---------------------------------------------------------------------------------------------
        ' Gauge Orientation
        '
        '---------------------------------------------------------------------------------------------
        If UserConfiguration.Singleton.GaugeDisplayOrientation = Windows.Forms.Orientation.Horizontal Then
            rbtHorizontalGaugeDisplay.Checked = True
            rbtVerticalGaugeDisplay.Checked = False
        Else
            rbtHorizontalGaugeDisplay.Checked = False
            rbtVerticalGaugeDisplay.Checked = True
        End If
        '----------------------------------------------------------------------------------------------
        '   Gauges
        '----------------------------------------------------------------------------------------------
        '--- Sort Gauges
        Dim gaugeNames As List(Of String) = Gauges.IGauge.gauge_list
        ' The base gauge list is adjusted before use: Offset is never offered, while ChordMin and
        ' ChordMax are always offered. Sorting gives the unconfigured gauges an alphabetical
        ' order.
        gaugeNames.Remove("Offset")
        gaugeNames.Add("ChordMin")
        gaugeNames.Add("ChordMax")
        gaugeNames.Sort()
        '--- create listbox with gauges names
        If UserConfiguration.Singleton.Gauge.Count > Misc.Zero Then
            ' Configured gauges come first, checked, in their saved order; that order is what OK
            ' writes back.
            For i = Misc.Zero To UserConfiguration.Singleton.Gauge.Count - 1
                chklstGauges.Items.Add(UserConfiguration.Singleton.Gauge(i), True)
            Next
        End If
        '--- create listbox with the rest of the gauges names
        For i = Misc.Zero To gaugeNames.Count - 1
            ' IndexOf uses string equality, so a name is skipped only if it matches a configured
            ' gauge exactly, case included.
            If chklstGauges.Items.IndexOf(gaugeNames(i)) = -1 Then
                ' ChordMin and ChordMax are added unchecked. Any other name longer than Misc.Three
                ' characters that ends in min or max (case-insensitive) falls into the empty
                ' branch and is not listed. A name that is exactly the suffix, such as Max, is
                ' still listed.
                If gaugeNames(i).ToLower = "chordmin" Or gaugeNames(i).ToLower = "chordmax" Then
                    chklstGauges.Items.Add(gaugeNames(i))
                ElseIf gaugeNames(i).Length > Misc.Three And (gaugeNames(i).ToLower.EndsWith("min") Or (gaugeNames(i).ToLower.EndsWith("max"))) Then
                Else
                    chklstGauges.Items.Add(gaugeNames(i))
                End If
            End If
        Next
        '----------------------------------------------------------------------------------------------
        '   Confirm Program Exit Control
        '----------------------------------------------------------------------------------------------
        chkConfirmProgramExit.Checked = UserConfiguration.Singleton.ConfirmProgramExit

    End Sub

    ''' <summary>
    ''' Both Z ranges are checked before anything is written, so a failed range check leaves
    ''' UserConfiguration untouched. Equal maximum and minimum are rejected as well.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '==============================================================================================
        ' check validity
        '==============================================================================================
        If chkFixedSurfaceZScale.Checked Then
            If nudSurfaceMaximum.Value <= nudSurfaceMinimum.Value Then
                MessageBox.Show("Surface Maximum must be greater than Surface Minimum", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End If
        If chkFixedChordZScale.Checked Then
            If nudChordMaximum.Value <= nudChordMinimum.Value Then
                MessageBox.Show("Chord Maximum must be greater than Chord Minimum", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        '==============================================================================================
        ' save settings
        '==============================================================================================
        '--- Input
        UserConfiguration.Singleton.SmoothPhaseOnOpen = chkSmoothPhaseOnOpen.Checked
        UserConfiguration.Singleton.AnalyzeOnOpen = chkAnalyzeOnOpen.Checked
        ' A checked size needs both dimensions non-zero; the first zero found gets focus and stops
        ' the save. Unchecked stores SizeF.Empty, which the constructor reads as the option being
        ' off.
        If chkInitialPhysicalSize.Checked Then
            If nudInitialWidth.Value = 0 Then
                MessageBox.Show("The Initial Physical Width cannot be zero.", "Configuration Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                nudInitialWidth.Focus()
                Exit Sub
            ElseIf nudInitialHeight.Value = 0 Then
                MessageBox.Show("The Initial Physical Height cannot be zero.", "Configuration Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                nudInitialHeight.Focus()
                Exit Sub
            Else
                UserConfiguration.Singleton.InitialPhysicalSize = New SizeF(CSng(nudInitialWidth.Value), CSng(nudInitialHeight.Value))
            End If
        Else
            UserConfiguration.Singleton.InitialPhysicalSize = Drawing.SizeF.Empty

        End If

        Dim i As Integer
        ' Writes the checked states by index, relying on the checklist and Output having the same
        ' order and count.
        For i = Misc.Zero To chklstGraphs.Items.Count - 1
            UserConfiguration.Singleton.Output(i).Enabled = chklstGraphs.GetItemChecked(i)
        Next
        UserConfiguration.Singleton.NormalizeChords = chkNormalizeChords.Checked
        UserConfiguration.Singleton.GratingCompensation = chkGratingCompensation.Checked
        UserConfiguration.Singleton.SmoothDisplacement = chkSmoothDisplacement.Checked
        UserConfiguration.Singleton.SmoothOnlyMP10Displacement = chkSmoothOnlyMP10Displacement.Checked

        ' Turns the displayed text back into the enum name, for example "LSF Low0" into LSF_Low0.
        UserConfiguration.Singleton.Rotation = [Enum].Parse(GetType(Misc.AvailableRotation), cmbRotation.SelectedItem.ToString.Replace(" ", "_"))
        UserConfiguration.Singleton.LateralUnit = New units.length(cmbXYUnit.SelectedItem)
        UserConfiguration.Singleton.DisplacementUnit = New units.length(cmbZUnit.SelectedItem)

        UserConfiguration.Singleton.UseLatest3DView = chkUseLatest3DView.Checked
        'gauge orientation
        If rbtHorizontalGaugeDisplay.Checked Then
            UserConfiguration.Singleton.GaugeDisplayOrientation = Windows.Forms.Orientation.Horizontal
        Else
            UserConfiguration.Singleton.GaugeDisplayOrientation = Windows.Forms.Orientation.Vertical
        End If

        UserConfiguration.Singleton.GraphSize = New Drawing.Size(nudGraphWidth.Value, nudGraphHeight.Value)
        UserConfiguration.Singleton.OverrideConfigurationGraphSize = chkOverrideConfigurationFileSetting.Checked

        '---     Gauges
        UserConfiguration.Singleton.Gauge.Clear()
        ' Only checked gauges are kept, in their on-screen order, so unchecked gauges and their
        ' positions are dropped from the configuration.
        Dim myCheckedItemCollection As Windows.Forms.CheckedListBox.CheckedItemCollection = chklstGauges.CheckedItems
        For i = Misc.Zero To myCheckedItemCollection.Count - 1
            UserConfiguration.Singleton.Gauge.Add(myCheckedItemCollection(i).ToString)
        Next
        '---     Quality Check
        UserConfiguration.Singleton.FixedSurfaceZScale = chkFixedSurfaceZScale.Checked
        UserConfiguration.Singleton.FixedSurfaceZmaximum = nudSurfaceMaximum.Value
        UserConfiguration.Singleton.FixedSurfaceZminimum = nudSurfaceMinimum.Value

        UserConfiguration.Singleton.FixedChordZScale = chkFixedChordZScale.Checked
        UserConfiguration.Singleton.FixedChordZmaximum = nudChordMaximum.Value
        UserConfiguration.Singleton.FixedChordZminimum = nudChordMinimum.Value


        '---     Confirm Program Exit Control
        UserConfiguration.Singleton.ConfirmProgramExit = chkConfirmProgramExit.Checked

        ' Saving happens only after every field is written; DialogResult OK lets the caller know
        ' the configuration changed.
        UserConfiguration.Singleton.Save(Globals.Singleton.UserConfigurationFilename)
        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowseForConfigurationFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForConfigurationFile.Click
        Dim Input As Output
        ' Browsing needs exactly one selected graph; its index picks the matching Output entry.
        If chklstGraphs.SelectedItems.Count <> Misc.One Then
        Else
            Input = UserConfiguration.Singleton.Output(chklstGraphs.SelectedIndex)
            BrowseForConfigurationFile(Input)
        End If
    End Sub

    Private Sub BrowseForConfigurationFile(ByVal Output As Output)
        Dim myOpenFileDialog As New OpenFileDialog
        myOpenFileDialog.FileName = ""
        Dim FileExtension As FileType
        Select Case Output.GetType.Name.ToLower
            Case "surfaceoutput"
                myOpenFileDialog.Title = "Select 3D Configuration File"
                FileExtension = New FileType("zenvetra_3dConfig", "Velmerel 3D Configuration")
            Case "chordoutput"
                FileExtension = New FileType("zenvetra_2dConfig", "Velmerel 2D Configuration")
                myOpenFileDialog.Title = "Select 2D Configuration File"
        End Select

        ' Builds a filter of the form "Description Files (*.ext)|*.ext" from the FileType chosen
        ' above.
        myOpenFileDialog.Filter = FileExtension.Description & " Files (*." & FileExtension.Extension & ")|*." & FileExtension.Extension
        If myOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim SelectedConfigFile As String
            SelectedConfigFile = myOpenFileDialog.FileName
            ' The extension is checked again, case-insensitively, because the user can type any
            ' name into the dialog.
            If System.IO.Path.GetExtension(SelectedConfigFile).ToLower <> "." & FileExtension.Extension.ToLower Then
                MessageBox.Show("The selected file is not a valid " & FileExtension.Description & " file.", myOpenFileDialog.Title & " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A wrong extension reopens the same dialog recursively until a valid file is
                ' chosen or the dialog is cancelled.
                BrowseForConfigurationFile(Output)
            Else
                ' Stores the full path on the selected Output. The text box shows only the file
                ' name, the tooltip shows the folder, and the context menu offers Delete.
                UserConfiguration.Singleton.Output(chklstGraphs.SelectedIndex).ConfigurationFile = SelectedConfigFile
                txtConfigurationFile.Text = System.IO.Path.GetFileName(SelectedConfigFile)
                txtConfigurationFile.ContextMenuStrip = ContextMenuStrip1
                myTooltip.SetToolTip(txtConfigurationFile, System.IO.Path.GetDirectoryName(SelectedConfigFile))
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------+
    '
    'Notes:
    '   - Assumes User Configuration SelectedIndex of the output is not -1
    '-------------------------------------------------------------------------------------+
    Private Sub txtConfigurationFile_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConfigurationFile.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                DeleteConfigurationFile()
        End Select
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        DeleteConfigurationFile()
    End Sub

    ''' <summary>
    ''' Clearing works only with a single selected graph. The graph name is tried first as a surface
    ''' value and then as a chord value; if neither parse succeeds, nothing changes.
    ''' </summary>
    Private Sub DeleteConfigurationFile()
        If Not chklstGraphs.SelectedItems.Count = 1 Then
            Exit Sub
        End If
        Try
            ' Enum.Parse is used as the type test: the enum member name is the list text prefixed
            ' with an underscore, so an item Foo would be looked up as _Foo.
            Dim PredefinedName As SurfaceOutput.PredefinedSurfaceValue = [Enum].Parse(GetType(SurfaceOutput.PredefinedSurfaceValue), "_" + chklstGraphs.SelectedItem.ToString)
            DeleteSurfaceConfigurationFile(PredefinedName)
        Catch ex As Exception
            Try
                Dim PredefinedName As ChordOutput.PredefinedChordValue = [Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" + chklstGraphs.SelectedItem.ToString)
                DeleteChordConfigurationFile(PredefinedName)
            Catch ex2 As Exception
                Exit Sub
            End Try
        End Try
    End Sub

    '-------------------------------------------------------------------------------------+
    '
    'Notes:
    '   - Deletes the configuration file selected in listbox
    '-------------------------------------------------------------------------------------+
    Private Sub DeleteSurfaceConfigurationFile(ByVal PredefinedName As SurfaceOutput.PredefinedSurfaceValue)
        ' Resets the configuration to the default file for this surface value instead of clearing
        ' it, then empties the text box, tag, context menu and tooltip.
        UserConfiguration.Singleton.Output(chklstGraphs.SelectedIndex).ConfigurationFile = SurfaceOutput.DefaultConfigurationFile(PredefinedName)
        txtConfigurationFile.Text = ""
        txtConfigurationFile.Tag = Nothing
        txtConfigurationFile.ContextMenuStrip = Nothing
        myTooltip.SetToolTip(txtConfigurationFile, "")
    End Sub

    '-------------------------------------------------------------------------------------+
    '
    'Notes:
    '   - Deletes the configuration file selected in listbox
    '-------------------------------------------------------------------------------------+
    Private Sub DeleteChordConfigurationFile(ByVal PredefinedName As ChordOutput.PredefinedChordValue)
        ' Same reset as for surfaces, using the chord default file for the parsed value.
        UserConfiguration.Singleton.Output(chklstGraphs.SelectedIndex).ConfigurationFile = ChordOutput.DefaultConfigurationFile(PredefinedName)
        txtConfigurationFile.Text = ""
        txtConfigurationFile.Tag = Nothing
        txtConfigurationFile.ContextMenuStrip = Nothing
        myTooltip.SetToolTip(txtConfigurationFile, "")
    End Sub

    '-------------------------------------------------------------------------------------+
    ' GRAPH LISTBOX EVENT HANDLERS
    '-------------------------------------------------------------------------------------+
    Private Sub btnShiftGraphUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGraphUp.Click
        ' The up button is disabled at index 0 by chklstGraphs_SelectedIndexChanged, which keeps
        ' index - 1 from going below zero here.
        If Not chklstGraphs.SelectedItems.Count = 1 Then Exit Sub
        Dim txt As Object = chklstGraphs.SelectedItems(0)
        Dim index As Integer = chklstGraphs.SelectedIndices(0)
        Dim isChecked As Boolean = chklstGraphs.GetItemChecked(index)
        ' Insert then remove the original, which has moved one place down. With [A,B,C] and index
        ' 2: inserting C at 1 gives [A,C,B,C], and RemoveAt(3) gives [A,C,B].
        chklstGraphs.Items.Insert(index - 1, txt)
        chklstGraphs.Items.RemoveAt(index + 1)
        ' The same move is applied to Output so that the list and the configuration keep the same
        ' index order.
        UserConfiguration.Singleton.Output.Insert(index - 1, UserConfiguration.Singleton.Output(index))
        UserConfiguration.Singleton.Output.RemoveAt(index + 1)
        chklstGraphs.SetSelected(index - 1, True)
        ' The reinserted item starts unchecked, so its saved checked state is restored at the new
        ' position.
        If isChecked Then chklstGraphs.SetItemChecked((index - 1), True)
    End Sub

    Private Sub btnShiftGraphDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGraphDown.Click
        If Not chklstGraphs.SelectedItems.Count = 1 Then Exit Sub
        Dim txt As Object = chklstGraphs.SelectedItems(0)
        Dim index As Integer = chklstGraphs.SelectedIndices(0)
        Dim isChecked As Boolean = chklstGraphs.GetItemChecked(index)
        ' Inserting at index + 2 puts the copy after the next item, then the original at index is
        ' removed. With [A,B,C] and index 0 this gives [A,B,A,C] and then [B,A,C].
        chklstGraphs.Items.Insert(index + 2, txt)
        chklstGraphs.Items.RemoveAt(index)
        ' Mirrors the move on Output to keep both lists aligned.
        UserConfiguration.Singleton.Output.Insert(index + 2, UserConfiguration.Singleton.Output(index))
        UserConfiguration.Singleton.Output.RemoveAt(index)
        chklstGraphs.SetSelected(index + 1, True)
        If isChecked Then chklstGraphs.SetItemChecked((index + 1), True)

    End Sub

    Private Sub chklstGraphs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklstGraphs.SelectedIndexChanged
        ' The shift buttons depend on the position: no up at the first item, no down at the last.
        If chklstGraphs.SelectedIndex = Misc.Zero Then
            btnShiftGraphUp.Enabled = False
            btnShiftGraphDown.Enabled = True
        ElseIf chklstGraphs.SelectedIndex = chklstGraphs.Items.Count - 1 Then
            btnShiftGraphUp.Enabled = True
            btnShiftGraphDown.Enabled = False
        Else
            btnShiftGraphUp.Enabled = True
            btnShiftGraphDown.Enabled = True
        End If
        If chklstGraphs.SelectedIndex > -1 Then
            Dim currentConfigurationFile As String = UserConfiguration.Singleton.Output(chklstGraphs.SelectedIndex).ConfigurationFile
            ' GetTempPath ends with a separator and GetDirectoryName does not, so the last
            ' character is removed before comparing. A file whose folder is the temp folder is
            ' shown as an empty box with no menu or tooltip.
            If System.IO.Path.GetDirectoryName(currentConfigurationFile) = System.IO.Path.GetTempPath.Remove(System.IO.Path.GetTempPath.Length - 1, 1) Then
                txtConfigurationFile.Text = ""
                txtConfigurationFile.ContextMenuStrip = Nothing
                myTooltip.SetToolTip(txtConfigurationFile, "")
            Else
                txtConfigurationFile.Text = System.IO.Path.GetFileName(currentConfigurationFile)
                txtConfigurationFile.ContextMenuStrip = ContextMenuStrip1
                myTooltip.SetToolTip(txtConfigurationFile, System.IO.Path.GetDirectoryName(currentConfigurationFile))
            End If
            ' The label names the selected graph so that it is clear which output the file belongs
            ' to.
            lblConfigurationFile.Text = chklstGraphs.SelectedItem.ToString + " Configuration File"
        End If

    End Sub

    '-------------------------------------------------------------------------------------+
    ' GAUGE LISTBOX EVENT HANDLERS
    '-------------------------------------------------------------------------------------+
    Private Sub btnShiftGaugeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGaugeUp.Click
        ' Gauge moves change only the checklist; there is no backing list until OK reads
        ' CheckedItems.
        If Not chklstGauges.SelectedItems.Count = 1 Then Exit Sub
        Dim txt As Object = chklstGauges.SelectedItems(0)
        Dim index As Integer = chklstGauges.SelectedIndices(0)
        Dim isChecked As Boolean = chklstGauges.GetItemChecked(index)
        ' Same insert-then-remove move as for graphs, with the check state restored afterwards.
        chklstGauges.Items.Insert(index - 1, txt)
        chklstGauges.Items.RemoveAt(index + 1)
        chklstGauges.SetSelected(index - 1, True)
        If isChecked Then chklstGauges.SetItemChecked((index - 1), True)
    End Sub

    Private Sub btnShiftGaugeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiftGaugeDown.Click
        If Not chklstGauges.SelectedItems.Count = 1 Then Exit Sub
        Dim txt As Object = chklstGauges.SelectedItems(0)
        Dim index As Integer = chklstGauges.SelectedIndices(0)
        Dim isChecked As Boolean = chklstGauges.GetItemChecked(index)
        chklstGauges.Items.Insert(index + 2, txt)
        chklstGauges.Items.RemoveAt(index)
        chklstGauges.SetSelected(index + 1, True)
        If isChecked Then chklstGauges.SetItemChecked((index + 1), True)
    End Sub

    Private Sub chklstGauges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklstGauges.SelectedIndexChanged
        ' Same end-of-list button rules as the graph list.
        If chklstGauges.SelectedIndex = Misc.Zero Then
            btnShiftGaugeUp.Enabled = False
            btnShiftGaugeDown.Enabled = True
        ElseIf chklstGauges.SelectedIndex = chklstGauges.Items.Count - 1 Then
            btnShiftGaugeUp.Enabled = True
            btnShiftGaugeDown.Enabled = False
        Else
            btnShiftGaugeUp.Enabled = True
            btnShiftGaugeDown.Enabled = True
        End If
    End Sub

    Private Sub txtGratingCompensationFile_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Delete
                chkGratingCompensation.Checked = False
                chkGratingCompensation.Enabled = False
        End Select
    End Sub

    Private Sub chkInitialPhysicalSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInitialPhysicalSize.CheckedChanged
        ' The size inputs can be edited only while the option is checked.
        Me.grpPhysicalSize.Enabled = Me.chkInitialPhysicalSize.Checked

        If Me.chkInitialPhysicalSize.Checked Then
            ' Starts from an empty size in the current XY unit; inches show 2 decimal places and
            ' millimetres 1.
            InitialSize = New SizeF_w_length(SizeF.Empty, New units.length(cmbXYUnit.SelectedItem))
            Dim decimalPlaces As Integer
            Select Case cmbXYUnit.SelectedItem
                Case CType(units.length.inch, units.unit).ToString
                    decimalPlaces = 2
                Case CType(units.length.millimeter, units.unit).ToString
                    decimalPlaces = 1
            End Select
            nudInitialWidth.DecimalPlaces = decimalPlaces
            nudInitialHeight.DecimalPlaces = decimalPlaces
        Else
            ' Setting InitialSize to Nothing makes later XY-unit changes skip the size conversion;
            ' the spin boxes are reset to 0 with no decimals.
            InitialSize = Nothing
            nudInitialWidth.Value = 0
            nudInitialHeight.Value = 0
            nudInitialWidth.DecimalPlaces = 0
            nudInitialHeight.DecimalPlaces = 0
        End If
    End Sub
    Private Sub cmbXYUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbXYUnit.SelectedIndexChanged
        ' Nothing means the initial size option is off, so there is nothing to convert.
        If InitialSize Is Nothing Then
        Else
            Dim sigdig As String
            Select Case cmbXYUnit.SelectedItem
                Case CType(units.length.inch, units.unit).ToString
                    sigdig = 2
                    ' The unit is set on InitialSize and the spin boxes are then refilled from
                    ' InitialSize.val, so the numbers shown follow the new unit.
                    InitialSize.unit = units.length.inch
                Case CType(units.length.millimeter, units.unit).ToString
                    sigdig = 1
                    InitialSize.unit = units.length.millimeter
            End Select

            nudInitialWidth.DecimalPlaces = sigdig
            nudInitialHeight.DecimalPlaces = sigdig

            nudInitialWidth.Value = InitialSize.val.Width
            nudInitialHeight.Value = InitialSize.val.Height
        End If
    End Sub
    Private Sub nudWidth_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialWidth.Enter
        ' Selects the whole text on entry so that typing replaces the value.
        Me.nudInitialWidth.Select(Misc.Zero, Me.nudInitialWidth.Text.Length)
    End Sub

    Private Sub nudWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialWidth.Leave
        ' Typed text may not be committed to Value yet, so a numeric entry is applied; non-numeric
        ' text is replaced by the last good Value.
        If IsNumeric(nudInitialWidth.Text) Then
            If CDec(nudInitialWidth.Text) <> CDec(nudInitialWidth.Value) Then
                nudInitialWidth.Value = CDec(nudInitialWidth.Text)
            End If
        Else
            nudInitialWidth.Text = nudInitialWidth.Value
        End If
        ' Records both dimensions into InitialSize so that a later XY-unit change starts from what
        ' was typed.
        InitialSize.val = New Drawing.SizeF(nudInitialWidth.Value, nudInitialHeight.Value)


    End Sub

    Private Sub nudHeight_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialHeight.Enter
        Me.nudInitialHeight.Select(Misc.Zero, Me.nudInitialHeight.Text.Length)
    End Sub

    Private Sub nudHeight_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialHeight.Leave
        If IsNumeric(Me.nudInitialHeight.Text) Then
            If CDec(Me.nudInitialHeight.Text) <> CDec(Me.nudInitialHeight.Value) Then
                Me.nudInitialHeight.Value = CDec(Me.nudInitialHeight.Text)
            End If
        Else
            Me.nudInitialHeight.Text = Me.nudInitialHeight.Value
        End If
        ' Keeps InitialSize in step with the height box, as the width handler does.
        InitialSize.val = New Drawing.SizeF(nudInitialWidth.Value, nudInitialHeight.Value)
    End Sub

    Private Sub chkCommonZScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFixedSurfaceZScale.CheckedChanged
        ' The limit boxes are editable only while the fixed surface scale is on; OK validates them
        ' only in that case.
        If chkFixedSurfaceZScale.Checked Then
            nudSurfaceMaximum.Enabled = True
            nudSurfaceMinimum.Enabled = True
        Else
            nudSurfaceMaximum.Enabled = False
            nudSurfaceMinimum.Enabled = False
        End If
    End Sub
    Private Sub chkCommonChordZScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFixedChordZScale.CheckedChanged
        ' The same enabling rule for the chord limits.
        If chkFixedChordZScale.Checked Then
            nudChordMaximum.Enabled = True
            nudChordMinimum.Enabled = True
        Else
            nudChordMaximum.Enabled = False
            nudChordMinimum.Enabled = False
        End If
    End Sub
    Private Sub cmbZUnit_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZUnit.SelectedValueChanged
        '---     Accuracy
        Dim sigdig As Integer
        ' Mil shows 1 decimal place and micron 0; all four limit boxes share the precision.
        Select Case cmbZUnit.SelectedItem.ToString()
            Case CType(units.length.mil, units.unit).ToString
                sigdig = 1
            Case CType(units.length.micron, units.unit).ToString
                sigdig = 0
        End Select
        nudSurfaceMaximum.DecimalPlaces = sigdig
        nudSurfaceMinimum.DecimalPlaces = sigdig
        nudChordMaximum.DecimalPlaces = sigdig
        nudChordMinimum.DecimalPlaces = sigdig
        '---     Z Unit
        If Me.Visible = False Then
            Exit Sub
        End If
        ' Refills the boxes from the stored limits expressed in the newly chosen unit, so that
        ' switching units changes the numbers shown rather than their physical meaning.
        nudSurfaceMaximum.Value = mSurfaceZMaximum.val_as(units.factory.create(cmbZUnit.SelectedItem))
        nudSurfaceMinimum.Value = mSurfaceZMinimum.val_as(units.factory.create(cmbZUnit.SelectedItem))
        nudChordMaximum.Value = mChordZMaximum.val_as(units.factory.create(cmbZUnit.SelectedItem))
        nudChordMinimum.Value = mChordZMinimum.val_as(units.factory.create(cmbZUnit.SelectedItem))


    End Sub

    Private Sub nudSurfaceMaximum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSurfaceMaximum.LostFocus
        ' Captures the edited value in the current Z unit, so that later unit switches convert
        ' from it.
        mSurfaceZMaximum = New Single_w_length(nudSurfaceMaximum.Value, units.factory.create(cmbZUnit.SelectedItem))
    End Sub
    Private Sub nudSurfaceMinimum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSurfaceMinimum.LostFocus
        ' Same capture for the surface minimum.
        mSurfaceZMinimum = New Single_w_length(nudSurfaceMinimum.Value, units.factory.create(cmbZUnit.SelectedItem))
    End Sub
    Private Sub nudChordMaximum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudChordMaximum.LostFocus
        ' Same capture for the chord maximum.
        mChordZMaximum = New Single_w_length(nudChordMaximum.Value, units.factory.create(cmbZUnit.SelectedItem))
    End Sub
    Private Sub nudChordMinimum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudChordMinimum.LostFocus
        ' Same capture for the chord minimum.
        mChordZMinimum = New Single_w_length(nudChordMinimum.Value, units.factory.create(cmbZUnit.SelectedItem))

    End Sub
    '=======================================================================================
    Private Sub chkSmoothDisplacement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmoothDisplacement.CheckedChanged
        ' The MP10-only option applies only while smoothing is on; turning smoothing off also
        ' unchecks it so that OK saves false.
        chkSmoothOnlyMP10Displacement.Enabled = chkSmoothDisplacement.Checked
        If Not chkSmoothOnlyMP10Displacement.Enabled Then chkSmoothOnlyMP10Displacement.Checked = False
    End Sub

End Class
