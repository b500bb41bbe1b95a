Imports VelmeRel.Utility

''' <summary>
''' Edits one batch Output: header, legend, image size, what is saved and in which formats, footer
''' gauges (surfaces) and a fixed Z scale given in the batch's common Z unit.
''' </summary>
Public Class frmBatchOutput
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The same Output object is edited in place: reading the Output property writes the control
    ''' values into it.
    ''' </summary>
    Private ReadOnly mOutput As Output
    ''' <summary>
    ''' The Z boxes always show values in this unit; stored limits are converted into it and saved
    ''' back in it.
    ''' </summary>
    Private mCommonZScaleUnits As units.length = units.length.mil
    Private mDataOutputEnabled As Boolean = True

    Friend WithEvents txtHeader As New TextBox
    Friend WithEvents cmbHeaderBehavior As New ComboBox
    Friend WithEvents chkLegend As New CheckBox
    Friend WithEvents nudWidth As New NumericUpDown
    Friend WithEvents nudHeight As New NumericUpDown
    Friend WithEvents cmbSaveAction As New ComboBox
    Friend WithEvents cmbGraphFileFormat As New ComboBox
    Friend WithEvents cmbDataFileFormat As New ComboBox
    Friend WithEvents cmbGaugeLayout As New ComboBox
    Friend WithEvents chkFixedZScale As New CheckBox
    Friend WithEvents nudMinimum As New NumericUpDown
    Friend WithEvents nudMaximum As New NumericUpDown
    Friend WithEvents lblZUnit As New Label
    Friend WithEvents chklstFooterGauges As New CheckedListBox

    ''' <summary>
    ''' Rows are placed 28 pixels apart from y = 8.
    ''' </summary>
    Public Sub New(ByVal Output As Output)
        mOutput = Output
        Size = New Size(440, 250)
        Dim y As Integer = 8
        AddRow("Header:", txtHeader, y, 200) : AddControl(cmbHeaderBehavior, 320, y, 110) : y += 28
        AddRow("Size (pixels):", nudWidth, y, 70) : AddControl(nudHeight, 190, y, 70) : chkLegend.Text = "Legend" : AddControl(chkLegend, 290, y, 110) : y += 28
        AddRow("Save:", cmbSaveAction, y, 120) : AddControl(cmbGraphFileFormat, 250, y, 70) : AddControl(cmbDataFileFormat, 330, y, 100) : y += 28
        AddRow("Gauge layout:", cmbGaugeLayout, y, 120) : y += 28
        chkFixedZScale.Text = "Fixed Z scale:" : AddControl(chkFixedZScale, 8, y, 100)
        AddControl(nudMinimum, 110, y, 70) : AddControl(nudMaximum, 190, y, 70) : AddControl(lblZUnit, 270, y + 3, 80) : y += 28
        AddRow("Footer gauges:", chklstFooterGauges, y, 200)
        ' After five rows y is 148, so the list fills the remaining 250 - 148 - 8 = 94 pixels.
        chklstFooterGauges.Height = Height - y - 8
        chklstFooterGauges.CheckOnClick = True

        FillCombo(cmbHeaderBehavior, GetType(Output.HeaderBehaviorValue), mOutput.HeaderBehavior)
        FillCombo(cmbSaveAction, GetType(Output.SaveActionValue), mOutput.SaveAction)
        FillCombo(cmbGraphFileFormat, GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), mOutput.GraphFileFormat)
        FillCombo(cmbDataFileFormat, GetType(Output.DataFileFormatValue), mOutput.DataFileFormat)
        FillCombo(cmbGaugeLayout, GetType(Orientation), mOutput.GaugeLayout)
        ' Limits are set before values, because NumericUpDown's default maximum of 100 would
        ' reject a width such as 800.
        For Each n As NumericUpDown In New NumericUpDown() {nudWidth, nudHeight}
            n.Minimum = 50
            n.Maximum = 4000
        Next
        For Each n As NumericUpDown In New NumericUpDown() {nudMinimum, nudMaximum}
            n.Minimum = -100000
            n.Maximum = 100000
        Next
        txtHeader.Text = mOutput.Header
        chkLegend.Checked = mOutput.Legend
        ' Out-of-range stored sizes are clamped, e.g. a width of 5000 is shown as 4000.
        nudWidth.Value = Math.Max(nudWidth.Minimum, Math.Min(nudWidth.Maximum, mOutput.PixelSize.Width))
        nudHeight.Value = Math.Max(nudHeight.Minimum, Math.Min(nudHeight.Maximum, mOutput.PixelSize.Height))
        chkFixedZScale.Checked = mOutput.FixedZScale
        If mOutput.zMinimum IsNot Nothing Then nudMinimum.Value = CDec(mOutput.zMinimum.val_as(mCommonZScaleUnits))
        If mOutput.zMaximum IsNot Nothing Then nudMaximum.Value = CDec(mOutput.zMaximum.val_as(mCommonZScaleUnits))
        lblZUnit.Text = mCommonZScaleUnits.plural_name
        ' Footer gauges apply only to surface outputs; chord outputs keep their footer untouched.
        chklstFooterGauges.Enabled = (mOutput.OutputType = Output.OutputTypeValue.Surface)
    End Sub

    Private Sub AddRow(ByVal Caption As String, ByVal Box As Control, ByVal Top As Integer, ByVal Width As Integer)
        Dim lbl As New Label
        lbl.Text = Caption
        ' The label sits 3 pixels lower than its box so its text lines up with the box's text.
        AddControl(lbl, 8, Top + 3, 100)
        AddControl(Box, 110, Top, Width)
    End Sub

    Private Sub AddControl(ByVal Box As Control, ByVal Left As Integer, ByVal Top As Integer, ByVal Width As Integer)
        Box.Location = New Point(Left, Top)
        Box.Width = Width
        Controls.Add(Box)
    End Sub

    Private Shared Sub FillCombo(ByVal Combo As ComboBox, ByVal EnumType As Type, ByVal Value As Object)
        ' A drop-down list allows only listed items, so the text is always an enum name that the
        ' Output getter can parse back.
        Combo.DropDownStyle = ComboBoxStyle.DropDownList
        Combo.Items.AddRange([Enum].GetNames(EnumType))
        Combo.SelectedItem = Value.ToString
    End Sub

    Private Sub chkFixedZScale_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFixedZScale.CheckedChanged
        ' The Z boxes can be edited only while a fixed scale is checked.
        nudMinimum.Enabled = chkFixedZScale.Checked
        nudMaximum.Enabled = chkFixedZScale.Checked
    End Sub

    Public ReadOnly Property OutputType() As Output.OutputTypeValue
        Get
            Return mOutput.OutputType
        End Get
    End Property

    ''' <summary>The edited output, with the settings shown in the control.</summary>
    Public ReadOnly Property Output() As Output
        Get
            ' Each read copies every control into the shared output, so reading this property
            ' changes the object given to the constructor.
            mOutput.Header = txtHeader.Text
            mOutput.HeaderBehavior = CType([Enum].Parse(GetType(Output.HeaderBehaviorValue), cmbHeaderBehavior.Text), Output.HeaderBehaviorValue)
            mOutput.Legend = chkLegend.Checked
            mOutput.PixelSize = New Size(CInt(nudWidth.Value), CInt(nudHeight.Value))
            mOutput.SaveAction = CType([Enum].Parse(GetType(Output.SaveActionValue), cmbSaveAction.Text), Output.SaveActionValue)
            ' Overrides the selected save action when data output is turned off.
            If Not mDataOutputEnabled Then mOutput.SaveAction = Output.SaveActionValue.ImageOnly
            mOutput.GraphFileFormat = CType([Enum].Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), cmbGraphFileFormat.Text), VelmeRel.Graphing.Utility.ImageFileFormatValue)
            mOutput.DataFileFormat = CType([Enum].Parse(GetType(Output.DataFileFormatValue), cmbDataFileFormat.Text), Output.DataFileFormatValue)
            mOutput.GaugeLayout = CType([Enum].Parse(GetType(Orientation), cmbGaugeLayout.Text), Orientation)
            mOutput.FixedZScale = chkFixedZScale.Checked
            ' Both limits are written even when the fixed scale is off, always in the current
            ' common unit.
            mOutput.zMinimum = New Single_w_unit(CSng(nudMinimum.Value), mCommonZScaleUnits)
            mOutput.zMaximum = New Single_w_unit(CSng(nudMaximum.Value), mCommonZScaleUnits)
            ' Only surfaces take the checked gauges, in list order; other outputs keep their
            ' existing footer.
            If mOutput.OutputType = Output.OutputTypeValue.Surface Then
                mOutput.FooterGauge = New List(Of String)(chklstFooterGauges.CheckedItems.Cast(Of String))
            End If
            Return mOutput
        End Get
    End Property

    ''' <summary>The gauges a surface footer may show; those already in the output's footer are checked.</summary>
    Public Property AvailableFooterGauge() As List(Of String)
        Get
            ' A new list, so changing it does not change the items shown.
            Return New List(Of String)(chklstFooterGauges.Items.Cast(Of String))
        End Get
        Set(ByVal value As List(Of String))
            chklstFooterGauges.Items.Clear()
            For Each g As String In value
                ' An empty footer checks every gauge: with available {"Coplanarity", "Min", "Max"}
                ' and footer {"Min"} only Min is checked, but an empty footer checks all three.
                chklstFooterGauges.Items.Add(g, mOutput.FooterGauge.Count = 0 OrElse mOutput.FooterGauge.Contains(g))
            Next
        End Set
    End Property

    Public Property CommonZScaleDecimalPlaces() As Integer
        Get
            Return nudMinimum.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            ' Both boxes use the same precision, so minimum and maximum always match.
            nudMinimum.DecimalPlaces = value
            nudMaximum.DecimalPlaces = value
        End Set
    End Property

    ''' <summary>The unit of the Z scale boxes; changing it converts their values.</summary>
    Public Property CommonZScaleUnits() As units.length
        Get
            Return mCommonZScaleUnits
        End Get
        Set(ByVal value As units.length)
            For Each n As NumericUpDown In New NumericUpDown() {nudMinimum, nudMaximum}
                ' Each value is converted from the old unit before the new one is stored, e.g. 2
                ' mil becomes 0.002 inch, then clamped to the box range.
                n.Value = Math.Max(n.Minimum, Math.Min(n.Maximum, CDec(New Single_w_unit(CSng(n.Value), mCommonZScaleUnits).val_as(value))))
            Next
            mCommonZScaleUnits = value
            lblZUnit.Text = value.plural_name
        End Set
    End Property

    ''' <summary>False when another surface output already writes the data file: this one saves its image only.</summary>
    Public Property DataOutputEnabled() As Boolean
        Get
            Return mDataOutputEnabled
        End Get
        Set(ByVal value As Boolean)
            mDataOutputEnabled = value
            ' Disabling the data format box shows that this output saves its image only.
            cmbDataFileFormat.Enabled = value
        End Set
    End Property
End Class
