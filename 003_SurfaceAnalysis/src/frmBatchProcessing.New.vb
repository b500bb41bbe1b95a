Imports VelmeRel.Controls
Imports VelmeRel.Utility

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the designer's controls, then what the designer leaves out: the four batch workers,
    ''' the results table (in place of ListView1), the tooltips, the chord and destination menus and
    ''' the Z-unit and rotation lists. The form then starts from the saved batch settings.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        myBatch = New BatchAnalyze
        myBatchMask = New BatchMask
        myBatchRotate = New BatchRotate
        myBatchCrop = New BatchCrop

        ListViewWithScrollEvent1 = New ListViewWithScrollEvent With {.Bounds = ListView1.Bounds, .Font = ListView1.Font, .FullRowSelect = True, .GridLines = True, .MultiSelect = False, .ShowItemToolTips = True, .View = View.Details}
        tabpageAnalyze.Controls.Remove(ListView1)
        tabpageAnalyze.Controls.Add(ListViewWithScrollEvent1)
        AddHandler ListViewWithScrollEvent1.ColumnClick, AddressOf ListViewWithScrollEvent1_ColumnClick
        AddHandler ListViewWithScrollEvent1.ColumnWidthChanging, AddressOf ListViewWithScrollEvent1_ColumnWidthChanging
        AddHandler ListViewWithScrollEvent1.MouseDown, AddressOf ListViewWithScrollEvent1_MouseDown
        AddHandler ListViewWithScrollEvent1.Scroll, AddressOf ListViewWithScrollEvent1_Scroll

        myTooltip = New ToolTip(components)
        myMaskImageTooltip = New ToolTip(components) With {.OwnerDraw = True}
        myMaskImageToolTipSize = picMaskDisplay.Size

        ctxmnuChord = New ContextMenuStrip(components)
        ctxmnuChord.Items.Add("Add Chord Set...", Nothing, AddressOf ctxmnuAddChordFile_Click)
        ctxmnuDeleteChord = ctxmnuChord.Items.Add("Delete", Nothing, AddressOf ctxmnuDeleteChordFile_Click)
        ctxmnuDestination = New ContextMenuStrip(components)
        ctxmnuSetToSource = ctxmnuDestination.Items.Add("Set To Source", Nothing, AddressOf ctxmnuDestinationSetToSource_Click)
        txtMaskDestinationFolder.ContextMenuStrip = ctxmnuDestination
        txtRotateDestinationFolder.ContextMenuStrip = ctxmnuDestination
        txtCropDestinationFolder.ContextMenuStrip = ctxmnuDestination

        cmbZUnits.Items.AddRange(New Object() {units.length.mil.ToString, units.length.micron.ToString})
        For Each Rotation As String In [Enum].GetNames(GetType(Misc.AvailableRotation))
            cmbRotation.Items.Add(Rotation.Replace("_", " "))
        Next
        myNumericalFormat = "F1"
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Ends a batch analysis: fills the extrema row under the table (formatted as the rows are),
    ''' writes "Batch Results.txt" and allows Generate Output. Summary is Nothing when no file could
    ''' be analysed.
    ''' </summary>
    Private Sub myBatch_AnalysisCompleted(ByVal Summary As BatchAnalyze.BatchSummary) Handles myBatch.AnalysisCompleted
        tspbProgress.Value = 0
        If Summary Is Nothing Then Exit Sub
        myExtrema = Summary.Extrema
        For n_column As Integer = 1 To ListViewWithScrollEvent1.Columns.Count - 1
            Dim index As Integer = BatchAnalyze.BatchSummary.ExtremaIndex(myExtrema, ListViewWithScrollEvent1.Columns(n_column).Name)
            If index > -1 AndAlso n_column < ExtremaValue.Count Then
                ExtremaValue(n_column).Text = ExtremumText(myExtrema(index).Name, myExtrema(index).Minimum) & " / " & ExtremumText(myExtrema(index).Name, myExtrema(index).Maximum)
            End If
        Next
        Report(Summary)
        mAnalyzed = True
    End Sub

    Private Function ExtremumText(ByVal Gauge As String, ByVal Value As Single_w_unit) As String
        If Single.IsInfinity(Value.val) Then Return "n/a"
        If Gauge.ToLower = "roc" Then Return Value.val_as(units.length.meter).ToString("F3")
        If Value.unit.is_category(units.unit.unit_category.length) Then Return Value.val.ToString(myNumericalFormat)
        Return Value.val.ToString("F2")
    End Function

End Class
