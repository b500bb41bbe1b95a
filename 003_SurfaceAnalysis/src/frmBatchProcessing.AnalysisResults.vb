' Runs a batch analysis of phase images and presents its results. ProcessBatchData builds the
' analysis settings from the form's controls, hands them to myBatch and starts it. The
' PhaseAnalyzed handler then adds one list-view row per file, and Report and SaveTable write
' tab-delimited text files from the batch summary or from the list view. Checking a graph in
' chklstGraphs adds a frmBatchOutput tab, which is pre-filled from the saved user configuration
' and from the extrema in myExtrema; GenerateOutput collects those tabs' Output objects into
' myBatch. ReportHeader and Report read myBatch.AnalysisSetup, so ProcessBatchData must have run
' before either is called.
Imports System.IO
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility.Misc
Imports VelmeRel.Utility.Filepath
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports VelmeRel.Controls
Imports SurfaceAnalysis.BatchAnalyze

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form
    Implements IBatchProcessing

    ''' <summary>
    ''' The Delete key removes only top-level chord-set nodes; deleting a selected child node does
    ''' nothing.
    ''' </summary>
    Private Sub treeChord_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles treeChord.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                Dim selected_node As TreeNode = treeChord.SelectedNode
                If selected_node IsNot Nothing AndAlso selected_node.Parent Is Nothing Then treeChord.Nodes.Remove(selected_node)
        End Select
    End Sub

    ''' <summary>
    ''' Picks the context menu per click before it opens: the chord menu for a top-level node, and
    ''' none for a child node or empty space.
    ''' </summary>
    Private Sub treeChord_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles treeChord.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim mouse_location As New Point(e.X, e.Y)
            Dim my_node As TreeNode = treeChord.GetNodeAt(mouse_location)

            If my_node Is Nothing Then
                treeChord.ContextMenuStrip = Nothing
                Exit Sub
            End If

            ' Right-clicking does not select a node by itself, so the node is selected here and
            ' any menu action applies to the node that was clicked.
            treeChord.SelectedNode = my_node

            If my_node.Parent Is Nothing Then
                treeChord.ContextMenuStrip = Me.ctxmnuChord
                Exit Sub
            End If

            treeChord.ContextMenuStrip = Nothing
        End If
    End Sub

    Private Sub btnAddChordSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddChordSet.Click
        LaunchLoadChordSetDialog()
    End Sub

    ''' <summary>
    ''' The chord tree and its add button are enabled or disabled together with the check box.
    ''' </summary>
    Private Sub chkChord_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkChord.CheckedChanged
        treeChord.Enabled = chkChord.Checked
        btnAddChordSet.Enabled = treeChord.Enabled
    End Sub

    ''' <summary>
    ''' Collects every phase file in the source folder, builds the settings from the current control
    ''' state and runs the batch; this call is reached again from a list-view double-click to
    ''' recalculate against a chosen reference.
    ''' </summary>
    Private Sub ProcessBatchData()
        ' The last argument decides whether subfolders are searched as well.
        Dim list = VelmeRel.Utility.Directory.GetFiles(myBatch.Source, "*.zenvetra_phase", chkAnalysisIncludeSubfolders.Checked)
        ' An empty folder stops the run before any settings are built or the batch is touched.
        If list.Count = 0 Then Throw New Exception("The source folder does not contain any phase images.")

        myZenvetraPhase = New List(Of zenvetra_phase)
        For n_file As Integer = 0 To list.Count - 1
            myZenvetraPhase.Add(New zenvetra_phase(list(n_file)))
        Next

        Dim analysis_setup = New BatchAnalyze.AnalysisSettings
        With analysis_setup
            .Compensate = chkCompensate.Checked

            If myRelativeReference IsNot Nothing Then
                ' A new zenvetra_phase is built from the stored reference, and the stored
                ' reference is cleared once the batch has run.
                .RelativeReference = New zenvetra_phase(myRelativeReference)
            Else
                .RelativeReference = Nothing
            End If

            .SmoothPhase = chkSmoothPhase.Checked
            .SmoothDisplacement = chkSmoothDisplacement.Checked
            .NormalizeChords = chkNormalizeChords.Checked

            If chkMask.Checked = True Then
                .Mask = New MatrixByte(myMask)
            Else
                .Mask = Nothing
            End If

            If chkPhysicalDimensions.Checked Then
                .PhysicalSize = myPhysicalSize
            Else
                ' A zero size with no unit marks "no physical dimensions"; ReportHeader finds it
                ' through IsEmpty and prints NONE.
                .PhysicalSize = New VelmeRel.Utility.SizeF_w_length(New SizeF(0, 0), units.length.none)
            End If

            .ZUnits = New length(cmbZUnits.SelectedItem)
            ' Rotation combo texts use spaces where the enum names use underscores, so "A B" is
            ' parsed as A_B; ReportHeader turns the underscores back into spaces.
            .ZRotation = [Enum].Parse(GetType(AvailableRotation), cmbRotation.SelectedItem.ToString.Replace(" ", "_"))

            Dim gauge As New List(Of String)
            With chklstGauges.CheckedItems
                Dim item As String
                For n_item As Integer = 0 To .Count - 1
                    item = .Item(n_item).ToString
                    gauge.Add(item)
                Next
                ' Min and Max are appended even when they are not checked, so they are always part
                ' of the gauge list that goes to the batch.
                If Not gauge.Contains("Min") Then gauge.Add("Min")
                If Not gauge.Contains("Max") Then gauge.Add("Max")

            End With
            .Gauge = gauge

        End With

        ' The settings must be assigned before Go, and ReportHeader reads them back from myBatch
        ' afterwards.
        myBatch.AnalysisSetup = analysis_setup 'pass to batch for data processing
        myBatch.Go()
        ' A relative reference lasts for a single run, so the next plain run is absolute again.
        myRelativeReference = Nothing
    End Sub

    ''' <summary>
    ''' Raised once per analyzed file; builds one row whose cells follow the order of
    ''' BatchResult.Gauge, adding a cell only for gauges that have a matching column name.
    ''' </summary>
    Private Sub myBatch_PhaseAnalyzed(ByVal BatchResult As BatchResult, ByVal PercentComplete As Integer) Handles myBatch.PhaseAnalyzed
        Dim lvi As New ListViewItem(System.IO.Path.GetFileName(BatchResult.SourceFilename))
        ' Each sub-item keeps its own style, so the red colour set further down for a displacement
        ' error colours only the filename cell; the gauge cells were already added with the
        ' default colour.
        lvi.UseItemStyleForSubItems = False

        'set width to that of longest filename added.
        Dim fname_width As Integer = CInt(_String.Measure(lvi.Text, ListViewWithScrollEvent1.Font, ListViewWithScrollEvent1.CreateGraphics()).Width + 3)
        If Me.ListViewWithScrollEvent1.Columns(0).Width < fname_width Then
            Me.ListViewWithScrollEvent1.Columns(0).Width = fname_width
            ' The extrema display gets the new width by the same call that runs when the user
            ' drags a column.
            AdjustExtremaWidth(0, fname_width)
        End If

        ' Rows alternate by the count before this item is added: the first row (count 0) is white,
        ' the second light blue, and so on.
        If Me.ListViewWithScrollEvent1.Items.Count Mod 2 = 0 Then
            lvi.BackColor = Color.White
        Else
            lvi.BackColor = Color.LightBlue
        End If

        Dim column_header As ColumnHeader
        For n_gauge As Integer = 0 To BatchResult.Gauge.Count - 1
            column_header = Me.ListViewWithScrollEvent1.Columns(BatchResult.Gauge(n_gauge).Name)
            If column_header IsNot Nothing Then
                If BatchResult.Gauge(n_gauge).Value IsNot Nothing Then
                    ' Gauges named ROC in any case are shown in meters with three decimals,
                    ' whatever unit they arrived in.
                    If BatchResult.Gauge(n_gauge).Name.ToLower = "roc" Then
                        BatchResult.Gauge(n_gauge).Value.unit = length.meter
                        lvi.SubItems.Add(BatchResult.Gauge(n_gauge).Value.val.ToString("F3"), lvi.ForeColor, lvi.BackColor, lvi.Font)
                    ElseIf BatchResult.Gauge(n_gauge).Value.unit.is_category(units.unit.unit_category.length) Then
                        ' Length values use the user-chosen numeric format, and other values use
                        ' two decimals.
                        lvi.SubItems.Add(BatchResult.Gauge(n_gauge).Value.val.ToString(myNumericalFormat), lvi.ForeColor, lvi.BackColor, lvi.Font)
                    Else
                        lvi.SubItems.Add(BatchResult.Gauge(n_gauge).Value.val.ToString("F2"), lvi.ForeColor, lvi.BackColor, lvi.Font)
                    End If
                Else
                    ' A gauge with no value still gets a cell, so the following cells stay under
                    ' their own columns.
                    lvi.SubItems.Add("n/a", lvi.ForeColor, lvi.BackColor, lvi.Font)
                End If
            End If
        Next

        If Not String.IsNullOrEmpty(BatchResult.DisplacementError) Then
            lvi.ForeColor = Color.Red
            lvi.ToolTipText = BatchResult.DisplacementError
        End If

        ListViewWithScrollEvent1.Items.Add(lvi)

        ' Lets the form repaint the new row and the progress bar while the batch keeps raising
        ' events.
        Application.DoEvents()

        tspbProgress.Value = PercentComplete
    End Sub

    ''' <summary>
    ''' Builds the header text shared by Report and SaveTable; its last line has no trailing line
    ''' break, so callers add a blank line themselves.
    ''' </summary>
    Private Function ReportHeader() As String
        Dim crlf = ControlChars.CrLf
        Dim ret_value As String

        ret_value = "GENERAL INFO" & crlf
        ret_value = ret_value & "Created: " & Now.ToString & crlf
        ret_value = ret_value & "Folder: " & myBatch.Source & crlf

        Dim version As Version = System.Reflection.Assembly.GetExecutingAssembly.GetName().Version
        ret_value = ret_value & "Surface Analysis Version: " & version.ToString.Replace(",", ".") & crlf

        ret_value = ret_value & "ANALYSIS SETTINGS" & crlf
        ret_value = ret_value & "Smooth Phase: " & myBatch.AnalysisSetup.SmoothPhase.ToString & crlf

        ' A mask is mentioned only when none is set; an active mask adds no line.
        If myBatch.AnalysisSetup.Mask Is Nothing Then
            ret_value = (ret_value & "Mask: NONE" & crlf)
        End If
        ' The zero size set in ProcessBatchData when physical dimensions are unchecked is empty,
        ' which prints NONE here.
        If myBatch.AnalysisSetup.PhysicalSize.val.IsEmpty Then
            ret_value = ret_value & "Physical Dimensions: NONE" & crlf
        Else
            ret_value = ret_value & "Physical Dimensions: " & myBatch.AnalysisSetup.PhysicalSize.ToString & crlf
        End If
        ret_value = ret_value & "Compensate: " & myBatch.AnalysisSetup.Compensate.ToString & crlf

        ret_value = ret_value & "Normalize Chords: " & myBatch.AnalysisSetup.NormalizeChords.ToString & crlf

        ret_value = ret_value & "Smooth Displacement: " & myBatch.AnalysisSetup.SmoothDisplacement.ToString & crlf

        ret_value = ret_value & "Rotation: " & myBatch.AnalysisSetup.ZRotation.ToString.Replace("_", " ")

        Return ret_value

    End Function

    ''' <summary>
    ''' Writes "Batch Results.txt" into the source folder, overwriting any earlier copy. The header
    ''' row uses the gauge names of the first result, so Summary.Result must hold at least one
    ''' entry, and every result is assumed to list its gauges in that same order.
    ''' </summary>
    Private Sub Report(ByVal Summary As BatchSummary)
        Dim report_msg As StreamWriter = New StreamWriter(myBatch.Source & "\Batch Results.txt")
        Dim tab As Char = ControlChars.Tab
        report_msg.WriteLine(ReportHeader())
        report_msg.WriteLine()
        report_msg.WriteLine("DATA SUMMARY (" & myBatch.AnalysisSetup.ZUnits.plural_name & ")")

        Dim header As String = "Image Filename" & tab
        For n_gauge As Integer = 0 To Summary.Result(0).Gauge.Count - 1
            header = header & Summary.Result(0).Gauge(n_gauge).Name & tab
        Next
        ' Each cell is followed by a tab, so the final character is dropped to keep a trailing tab
        ' off the line; the data rows below do the same.
        report_msg.WriteLine(header.Remove(header.Length - 1, 1))

        Dim row As String
        For n_file As Integer = 0 To Summary.Result.Count - 1
            row = System.IO.Path.GetFileName(Summary.Result(n_file).SourceFilename) & tab
            For n_gauge As Integer = 0 To Summary.Result(n_file).Gauge.Count - 1
                ' A gauge with a calculation error is written as n/a; unlike the list view, ROC
                ' gets no meter conversion or fixed three-decimal format here.
                If Summary.Result(n_file).Gauge(n_gauge).GaugeCalculationError Is Nothing Then
                    If Summary.Result(n_file).Gauge(n_gauge).Value.unit.is_category(units.unit.unit_category.length) Then
                        row = row & Summary.Result(n_file).Gauge(n_gauge).Value.val.ToString(myNumericalFormat) & tab
                    Else
                        row = row & Summary.Result(n_file).Gauge(n_gauge).Value.val.ToString("F2") & tab
                    End If
                Else
                    row = row & "n/a" & tab
                End If
            Next
            report_msg.WriteLine(row.Remove(row.Length - 1, 1))
        Next
        report_msg.Close()
    End Sub

    Private Sub SaveTableAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveTableAsToolStripMenuItem.Click
        LaunchTableSaveAsDialog()
    End Sub

    ''' <summary>
    ''' A cancelled dialog does nothing. A name that does not end in .txt shows an error and reopens
    ''' the dialog by calling this method again, until the user gives a valid name or cancels.
    ''' </summary>
    Private Sub LaunchTableSaveAsDialog()
        Dim new_filename As String
        Dim frmSFD As New SaveFileDialog
        With frmSFD
            .OverwritePrompt = True
            .ShowHelp = False
            .Title = "Save Table"
            .Filter = "Tab-Delimited Text Files(*.txt)|*.txt"
            .FileName = ""

            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Else
                new_filename = .FileName
                If Not new_filename.EndsWith(".txt") Then
                    MessageBox.Show("The file cannot be saved." & Chr(13) & "Invalid filename specified.", "Save Mask Image Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LaunchTableSaveAsDialog()
                Else
                    SaveTable(new_filename)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the list view exactly as displayed, filename column included, so the saved values
    ''' carry the list view's formats and any sort marker in a header.
    ''' </summary>
    Private Sub SaveTable(ByVal Filename As String)
        Dim report_msg As StreamWriter = New StreamWriter(Filename)
        Dim tab As Char = ControlChars.Tab
        report_msg.WriteLine(ReportHeader())
        report_msg.WriteLine()

        Dim header As String = ""
        For n_column As Integer = 0 To ListViewWithScrollEvent1.Columns.Count - 1
            header = header & ListViewWithScrollEvent1.Columns(n_column).Text & tab
        Next
        report_msg.WriteLine(header.Remove(header.Length - 1, 1))

        Dim row As String
        For n_item As Integer = 0 To ListViewWithScrollEvent1.Items.Count - 1
            row = ""
            For n_column As Integer = 0 To ListViewWithScrollEvent1.Columns.Count - 1
                ' Sub-item 0 is the item's own text, so column n reads sub-item n; each row must
                ' have one cell per column.
                row = row & ListViewWithScrollEvent1.Items.Item(n_item).SubItems(n_column).Text & tab
            Next
            report_msg.WriteLine(row.Remove(row.Length - 1, 1))
        Next
        report_msg.Close()
    End Sub

    ''' <summary>
    ''' Sets the common Z range of a chord output tab to the widest span of the extrema for that
    ''' chord group, widened by myGraphScaleIncrease on each side.
    ''' </summary>
    Private Sub SetChordOutputSetupCommonZ(ByVal Chord As ChordOutput.PredefinedChordValue, ByVal ChordOutputSetup As frmBatchOutput)
        ' Both bounds start at zero, so the range always includes zero. Example: diagonal minima
        ' -2 and -3 with maxima 1 and 4 give min -3 and max 4 before the widening.
        Dim min As Single
        Dim max As Single
        Dim index As Integer

        Select Case Chord
            Case ChordOutput.PredefinedChordValue._Diagonals
                index = BatchSummary.ExtremaIndex(myExtrema, "DownwardDiagonalMin")
                ' If any extremum of the group is missing, the method returns before the controls
                ' are set, leaving their current values.
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "DownwardDiagonalMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "UpwardDiagonalMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "UpwardDiagonalMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

            Case ChordOutput.PredefinedChordValue._HorizontalCenterline
                index = BatchSummary.ExtremaIndex(myExtrema, "HorizontalCenterlineMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "HorizontalCenterlineMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

            Case ChordOutput.PredefinedChordValue._HorizontalEdges
                index = BatchSummary.ExtremaIndex(myExtrema, "TopEdgeMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "TopEdgeMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "BottomEdgeMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "BottomEdgeMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

            Case ChordOutput.PredefinedChordValue._VerticalCenterline
                index = BatchSummary.ExtremaIndex(myExtrema, "VerticalCenterlineMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "VerticalCenterlineMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

            Case ChordOutput.PredefinedChordValue._VerticalEdges
                index = BatchSummary.ExtremaIndex(myExtrema, "LeftEdgeMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "LeftEdgeMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "RightEdgeMin")
                If index < 0 Then Exit Sub
                If myExtrema(index).Minimum.val < min Then min = myExtrema(index).Minimum.val

                index = BatchSummary.ExtremaIndex(myExtrema, "RightEdgeMax")
                If index < 0 Then Exit Sub
                If myExtrema(index).Maximum.val > max Then max = myExtrema(index).Maximum.val

        End Select

        ChordOutputSetup.nudMinimum.Value = min - myGraphScaleIncrease
        ChordOutputSetup.nudMaximum.Value = max + myGraphScaleIncrease
    End Sub

    ''' <summary>
    ''' Runs before the check state changes. Checking a graph builds its settings tab and inserts it
    ''' in list order; unchecking stores the edited Output back into the list and removes the tab.
    ''' </summary>
    Private Sub chklstGraphs_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chklstGraphs.ItemCheck
        Dim selected_output = CType(chklstGraphs.Items(e.Index), Output)
        Dim output_name As String = selected_output.ToString

        If e.NewValue = CheckState.Checked Then
            'add tab
            If Not TabControl2.TabPages.ContainsKey(output_name) Then
                Dim tp As New TabPage(output_name)
                tp.Name = output_name
                ' The list index is stored in Tag so that later tabs can be placed in list order.
                tp.Tag = e.Index

                Dim ocb As New frmBatchOutput(selected_output)
                ' Drops the first character of the numeric format, so a format such as "F3" gives
                ' "3" decimal places.
                ocb.CommonZScaleDecimalPlaces = myNumericalFormat.Remove(0, 1)
                ocb.CommonZScaleUnits = New length(cmbZUnits.SelectedItem.ToString)
                tp.Size = ocb.Size
                ocb.Visible = True
                tp.Controls.Add(ocb)

                'populate output with user config.
                If selected_output.GetType.Name.ToLower = "surfaceoutput" Then
                    Dim gauges As New List(Of String)
                    With chklstGauges.CheckedItems
                        Dim gauge As String
                        For n_gauge As Integer = 0 To .Count - 1
                            gauge = .Item(n_gauge).ToString
                            ' Per-chord extrema gauges such as "TopEdgeMin" are left out of the
                            ' footer choices, while the plain three-letter "Min" and "Max" stay.
                            If gauge.Length > 3 And (gauge.ToLower.EndsWith("min") Or gauge.ToLower.EndsWith("max")) Then
                                Continue For
                            End If
                            gauges.Add(gauge)
                        Next
                    End With
                    ocb.AvailableFooterGauge = gauges
                    If OutputSelectedFromUserConfiguration Then
                        Dim so As SurfaceOutput
                        For n_output As Integer = 0 To UserConfiguration.Singleton.BatchAnalysis.Output.Count - 1
                            ' The saved output is matched by name without regard to case, and the
                            ' first match is used.
                            If UserConfiguration.Singleton.BatchAnalysis.Output(n_output).Name.ToLower = output_name.ToLower Then
                                so = UserConfiguration.Singleton.BatchAnalysis.Output(n_output)
                                Exit For
                            End If
                        Next
                        If so IsNot Nothing Then 'fill in relevant data
                            ' Uses a copy of the saved footer list, then unchecks every footer
                            ' choice that the saved configuration lacks.
                            selected_output.FooterGauge = New List(Of String)(so.FooterGauge)
                            For n_item As Integer = 0 To ocb.chklstFooterGauges.Items.Count - 1
                                If Not selected_output.FooterGauge.Contains(ocb.chklstFooterGauges.Items(n_item).ToString) Then
                                    ocb.chklstFooterGauges.SetItemChecked(n_item, False)
                                End If
                            Next
                        End If
                    End If

                    If myExtrema IsNot Nothing Then
                        ' The infinities mean "not found", and the controls are changed only when
                        ' both the Min and the Max extrema exist.
                        Dim min As Single = Single.NegativeInfinity
                        Dim max As Single = Single.PositiveInfinity

                        Dim index As Integer

                        index = BatchSummary.ExtremaIndex(myExtrema, "Min")
                        If index > -1 Then min = myExtrema(index).Minimum.val - myGraphScaleIncrease
                        index = BatchSummary.ExtremaIndex(myExtrema, "Max")
                        If index > -1 Then max = myExtrema(index).Maximum.val + myGraphScaleIncrease

                        If min <> Single.NegativeInfinity And max <> Single.PositiveInfinity Then

                            ocb.nudMinimum.Value = min - myGraphScaleIncrease
                            ocb.nudMaximum.Value = max + myGraphScaleIncrease

                        End If

                    End If

                ElseIf selected_output.GetType.Name.ToLower = "chordoutput" Then

                    If myExtrema IsNot Nothing Then
                        Try
                            ' The chord enum names are the output names with a leading underscore,
                            ' such as "_Diagonals". An output name that is not in the enum throws,
                            ' and the tab then keeps its default range.
                            Dim chord_value As ChordOutput.PredefinedChordValue = [Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & output_name)
                            SetChordOutputSetupCommonZ(chord_value, ocb)
                        Catch ex As Exception
                        End Try
                    End If

                    If OutputSelectedFromUserConfiguration Then
                        Dim co As ChordOutput
                        For n_output As Integer = 0 To UserConfiguration.Singleton.BatchAnalysis.Output.Count - 1
                            If UserConfiguration.Singleton.BatchAnalysis.Output(n_output).Name.ToLower = output_name.ToLower Then
                                co = UserConfiguration.Singleton.BatchAnalysis.Output(n_output)
                                Exit For
                            End If
                        Next
                        If co IsNot Nothing Then 'fill in relevant data
                            selected_output.FooterGauge = New List(Of String)(co.FooterGauge)
                            For n_item As Integer = 0 To ocb.chklstFooterGauges.Items.Count - 1
                                If Not selected_output.FooterGauge.Contains(ocb.chklstFooterGauges.Items(n_item).ToString) Then
                                    ocb.chklstFooterGauges.SetItemChecked(n_item, False)
                                End If
                            Next
                        End If
                    End If
                End If


                ' For the first tab, the control is sized to the page and then made taller by the
                ' tab strip height plus 8 pixels so the page is not clipped.
                If TabControl2.TabPages.Count = 0 Then
                    TabControl2.Size = New Size(tp.Width, tp.Height)

                    TabControl2.TabPages.Add(tp)
                    TabControl2.Size = New Size(TabControl2.Width, TabControl2.Height + (TabControl2.GetTabRect(0).Height + 8))
                Else
                    Dim insert_index As Boolean = False

                    ' Puts the page between two neighbours whose list indices surround it.
                    ' Example: tabs with Tags 1 and 4 and a new index 2 go to position 1; index 0
                    ' goes to the front, and index 5 goes to the end.
                    For n_tab As Integer = 1 To TabControl2.TabPages.Count - 1
                        If e.Index > CInt(TabControl2.TabPages(n_tab - 1).Tag) And e.Index < CInt(TabControl2.TabPages(n_tab).Tag) Then
                            TabControl2.TabPages.Insert(n_tab, tp)
                            insert_index = True
                            Exit For
                        End If
                    Next
                    If Not insert_index Then
                        If e.Index < CInt(TabControl2.TabPages(0).Tag) Then
                            TabControl2.TabPages.Insert(0, tp)
                        Else
                            TabControl2.TabPages.Add(tp)
                        End If
                    End If

                End If

                TabControl2.SelectedTab = tp

                ' When more than one surface-output tab exists, the new tab starts with data
                ' output disabled.
                If SurfaceOutputTabs() > 1 Then
                    ocb.DataOutputEnabled = False
                End If
            End If

        Else
            Dim tp As TabPage = TabControl2.TabPages(output_name)
            Dim ocb As frmBatchOutput = CType(tp.Controls(0), frmBatchOutput)
            ' Keeps the settings edited on the tab, so checking the same graph again builds its
            ' page from them.
            chklstGraphs.Items(e.Index) = ocb.Output
            TabControl2.TabPages.RemoveByKey(output_name)

            ' When removing a tab leaves exactly one surface-output tab, data output is enabled on
            ' it again.
            If SurfaceOutputTabs() = 1 Then
                tp = TabControl2.TabPages(FirstSurfaceOutputTabIndex())
                ocb = CType(tp.Controls(0), frmBatchOutput)
                ocb.DataOutputEnabled = True
            End If
        End If
    End Sub

    Private Sub GenerateOutputToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GenerateOutputToolStripMenuItem.Click
        ' The outputs are gathered in tab order, which follows list order because of the insertion
        ' logic above.
        Dim myOutputSetup As New List(Of Output)
        For n_tab As Integer = 0 To TabControl2.TabPages.Count - 1
            Dim tp As TabPage = TabControl2.TabPages(n_tab)
            Dim ctrl As frmBatchOutput = CType(tp.Controls(0), frmBatchOutput)
            myOutputSetup.Add(ctrl.Output)
        Next
        myBatch.OutputSetup = myOutputSetup

        ' The wait cursor is shown while output is generated, and the cursor is reset both here
        ' and in the OutputCompleted handler.
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        myBatch.GenerateOutput()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears results, sorting and extrema before a new run. It leaves myRelativeReference alone,
    ''' so a reference set just afterwards is used by the next run.
    ''' </summary>
    Private Sub ResetBatch()
        ListViewWithScrollEvent1.Items.Clear()
        ListViewWithScrollEvent1.ListViewItemSorter = Nothing
        ClearExtremaValues()
        myExtrema = Nothing
        GenerateOutputToolStripMenuItem.Enabled = False

        For n_col As Integer = 0 To ListViewWithScrollEvent1.Columns.Count - 1
            ' Removes the two-character sort marker from any header so the column names are clean
            ' again.
            If ListViewWithScrollEvent1.Columns(n_col).Text.StartsWith("> ") Or
               ListViewWithScrollEvent1.Columns(n_col).Text.StartsWith("< ") Then
                ListViewWithScrollEvent1.Columns(n_col).Text = ListViewWithScrollEvent1.Columns(n_col).Text.Remove(0, 2)
            End If
        Next

        mAnalyzed = False
    End Sub

    Private Sub myBatch_OutputGenerated(ByVal PercentComplete As Integer) Handles myBatch.OutputGenerated
        tspbProgress.Value = PercentComplete
        Application.DoEvents()
    End Sub

    Private Sub myBatch_OutputCompleted() Handles myBatch.OutputCompleted
        tspbProgress.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A second click on the column whose header starts with "&gt; " sorts descending, and any
    ''' other click sorts ascending. The marker on the previously sorted column is stripped before
    ''' the new sort is applied.
    ''' </summary>
    Private Sub ListViewWithScrollEvent1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' Sorting an empty list does nothing.
        If ListViewWithScrollEvent1.Items.Count = 0 Then Exit Sub
        Dim new_sort_order As SortOrder

        If m_SortingColumn Is Nothing Then
            new_sort_order = SortOrder.Ascending
        Else
            If Me.ListViewWithScrollEvent1.Columns(e.Column).Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    new_sort_order = SortOrder.Descending
                Else
                    new_sort_order = SortOrder.Ascending
                End If
            Else
                new_sort_order = SortOrder.Ascending
            End If

            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        SortListViewByColumn(ListViewWithScrollEvent1.Columns(e.Column), new_sort_order)
    End Sub

    Private Sub ListViewWithScrollEvent1_ColumnWidthChanging(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs)
        AdjustExtremaWidth(e.ColumnIndex, e.NewWidth)
    End Sub

    Private Sub ListViewWithScrollEvent1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Double-clicking a row offers to rerun the whole batch using that file as the relative
        ' reference.
        If e.Button = Windows.Forms.MouseButtons.Left And e.Clicks = 2 Then
            Dim lvi As ListViewItem = ListViewWithScrollEvent1.GetItemAt(e.X, e.Y)
            If lvi Is Nothing Then Exit Sub
            If MessageBox.Show("Re-Calculate data using" & ChrW(13) & ChrW(13) & lvi.Text & ChrW(13) & ChrW(13) & "as the reference?", "Calculate Relative Data", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                For n_file As Integer = 0 To myZenvetraPhase.Count - 1
                    ' The row shows only the file name, so the loaded files are matched by path
                    ' ending, ignoring case, and the first match is used.
                    If myZenvetraPhase(n_file).filename.ToLower.EndsWith(lvi.Text.ToLower) Then
                        ResetBatch()
                        myRelativeReference = New zenvetra_phase(myZenvetraPhase(n_file))
                        ProcessBatchData()
                        Exit For
                    End If
                Next
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If ListViewWithScrollEvent1.Items.Count = 0 Then Exit Sub

            Dim lvi As ListViewItem = ListViewWithScrollEvent1.GetItemAt(e.X, e.Y)
            ' The open-phase entry is shown only when the right-click lands on a row, but the menu
            ' opens anywhere in a list that has rows.
            OpenPhaseToolStripMenuItem.Visible = (Not lvi Is Nothing)
            ctxmnuAnalysisListview.Show(ListViewWithScrollEvent1, New Point(e.X, e.Y))
        End If
    End Sub

End Class
