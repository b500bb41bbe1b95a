Imports VelmeRel.Utility

''' <summary>
''' Asks for the physical width and height of an image, or with a pixel size for the size of one
''' pixel (lateral resolution); either one follows from the other.
''' </summary>
Public Class frmPhysicalSize
    Inherits System.Windows.Forms.Form
    Implements IPhysicalSize

    ''' <summary>
    ''' Stays empty in the physical-size-only mode; then the pixel rows are never added, and both
    ''' ValueChanged handlers return at once, so only the width and height boxes matter.
    ''' </summary>
    Private ReadOnly mPixelSize As Size
    Private ReadOnly nudWidth As New NumericUpDown
    Private ReadOnly nudHeight As New NumericUpDown
    Private ReadOnly nudResolutionX As New NumericUpDown
    Private ReadOnly nudResolutionY As New NumericUpDown
    Private ReadOnly cmbUnit As New ComboBox
    Private ReadOnly OK_Button As New Button
    Private ReadOnly Cancel_Button As New Button
    ''' <summary>
    ''' Set while one pair of boxes is being written from the other pair, so that the ValueChanged
    ''' raised by that write does not convert back again.
    ''' </summary>
    Private mUpdating As Boolean

    ''' <summary>Physical size only, e.g. for every image of a batch.</summary>
    Public Sub New(ByVal PhysicalSize As SizeF_w_length)
        ' PhysicalSize.unit is read before the shared constructor runs, so PhysicalSize must not
        ' be Nothing here.
        Me.New(Size.Empty, PhysicalSize, PhysicalSize.unit, True)
    End Sub

    ''' <summary>An image of PixelSize pixels whose pixels measure LateralResolution, shown in Unit.</summary>
    Public Sub New(ByVal PixelSize As Size, ByVal LateralResolution As SizeF_w_length, ByVal Unit As units.length)
        Me.New(PixelSize, LateralResolution, Unit, False)
    End Sub

    Private Sub New(ByVal PixelSize As Size, ByVal Value As SizeF_w_length, ByVal Unit As units.length, ByVal ValueIsPhysicalSize As Boolean)
        mPixelSize = PixelSize
        Text = "Physical Size"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ' 130 pixels high for width and height only, 190 when the two pixel rows and the
        ' pixel-count label are added.
        ClientSize = New Size(300, If(PixelSize.IsEmpty, 130, 190))
        AddRow("Width:", nudWidth, 12)
        AddRow("Height:", nudHeight, 42)
        If Not PixelSize.IsEmpty Then
            AddRow("Pixel width:", nudResolutionX, 72)
            AddRow("Pixel height:", nudResolutionY, 102)
            Dim lblPixels As New Label
            lblPixels.Text = PixelSize.Width & " x " & PixelSize.Height & " pixels"
            lblPixels.SetBounds(12, 132, 180, 20)
            Controls.Add(lblPixels)
        End If
        cmbUnit.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnit.Items.Add(units.length.inch.ToString)
        cmbUnit.Items.Add(units.length.millimeter.ToString)
        cmbUnit.SetBounds(210, 12, 78, 21)
        Controls.Add(cmbUnit)
        OK_Button.Text = "OK"
        OK_Button.DialogResult = DialogResult.OK
        Cancel_Button.Text = "Cancel"
        Cancel_Button.DialogResult = DialogResult.Cancel
        OK_Button.SetBounds(132, ClientSize.Height - 34, 75, 25)
        Cancel_Button.SetBounds(213, ClientSize.Height - 34, 75, 25)
        Controls.Add(OK_Button)
        Controls.Add(Cancel_Button)
        AcceptButton = OK_Button
        CancelButton = Cancel_Button

        ' A missing or none unit falls back to inch. A unit other than inch or millimeter matches
        ' no combo item, leaves SelectedIndex at -1, and the next line then picks inch.
        If Unit Is Nothing OrElse Unit.is_none Then Unit = units.length.inch
        cmbUnit.SelectedItem = Unit.ToString
        If cmbUnit.SelectedIndex < 0 Then cmbUnit.SelectedIndex = 0
        Dim v As SizeF = SizeF.Empty
        ' Without a value or a unit, v stays empty and every box starts at 0; otherwise the value
        ' is converted into the unit shown in the combo.
        If Value IsNot Nothing AndAlso Value.unit IsNot Nothing AndAlso Not Value.unit.is_none Then v = Value.val_as(Unit)
        If ValueIsPhysicalSize Then
            SetValue(nudWidth, v.Width)
            SetValue(nudHeight, v.Height)
        Else
            SetValue(nudResolutionX, v.Width)
            SetValue(nudResolutionY, v.Height)
            ' Called directly because the handlers are attached only below, so the initial values
            ' raise no conversions; it fills width and height from the pixel size and the pixel
            ' count.
            Resolution_ValueChanged(Nothing, EventArgs.Empty)
        End If
        AddHandler nudWidth.ValueChanged, AddressOf Size_ValueChanged
        AddHandler nudHeight.ValueChanged, AddressOf Size_ValueChanged
        AddHandler nudResolutionX.ValueChanged, AddressOf Resolution_ValueChanged
        AddHandler nudResolutionY.ValueChanged, AddressOf Resolution_ValueChanged
    End Sub

    Private Sub AddRow(ByVal Caption As String, ByVal Box As NumericUpDown, ByVal Top As Integer)
        Dim lbl As New Label
        lbl.Text = Caption
        lbl.SetBounds(12, Top + 2, 80, 20)
        Box.DecimalPlaces = 4
        ' Minimum stays at the NumericUpDown default of 0, so every box accepts 0 to 100000.
        Box.Maximum = 100000
        Box.SetBounds(96, Top, 106, 21)
        Controls.Add(lbl)
        Controls.Add(Box)
    End Sub

    Private Shared Sub SetValue(ByVal Box As NumericUpDown, ByVal Value As Single)
        ' Clamps into the box's range, because setting Value outside Minimum..Maximum throws; a
        ' negative value becomes 0.
        Box.Value = Math.Min(Box.Maximum, Math.Max(Box.Minimum, CDec(Value)))
    End Sub

    Private Sub Size_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mUpdating OrElse mPixelSize.IsEmpty Then Return
        mUpdating = True
        ' For example, 2 inch across 500 pixels gives a pixel width of 2 / 500 = 0.004 inch.
        SetValue(nudResolutionX, CSng(nudWidth.Value) / mPixelSize.Width)
        SetValue(nudResolutionY, CSng(nudHeight.Value) / mPixelSize.Height)
        mUpdating = False
    End Sub

    Private Sub Resolution_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mUpdating OrElse mPixelSize.IsEmpty Then Return
        mUpdating = True
        ' The reverse of Size_ValueChanged: 0.004 inch × 500 pixels gives a width of 2 inch.
        SetValue(nudWidth, CSng(nudResolutionX.Value) * mPixelSize.Width)
        SetValue(nudHeight, CSng(nudResolutionY.Value) * mPixelSize.Height)
        mUpdating = False
    End Sub

    Private ReadOnly Property SelectedUnit() As units.length
        Get
            ' Built from the combo text, so the result is whichever of the two listed units is
            ' shown at the time of reading.
            Return New units.length(cmbUnit.SelectedItem.ToString)
        End Get
    End Property

    ''' <summary>The size of one pixel; computed from the physical size when there is no pixel size.</summary>
    Public ReadOnly Property LateralResolution() As SizeF_w_length Implements IPhysicalSize.LateralResolution
        Get
            ' With no pixel count there is nothing to divide by, so the width and height boxes
            ' themselves are returned.
            If mPixelSize.IsEmpty Then Return PhysicalSize
            Return New SizeF_w_length(CSng(nudResolutionX.Value), CSng(nudResolutionY.Value), SelectedUnit)
        End Get
    End Property

    Public ReadOnly Property PhysicalSize() As SizeF_w_length Implements IPhysicalSize.PhysicalSize
        Get
            ' Changing the combo does not convert the numbers, so the same values are read in
            ' whatever unit is selected when this is called.
            Return New SizeF_w_length(CSng(nudWidth.Value), CSng(nudHeight.Value), SelectedUnit)
        End Get
    End Property

    ''' <summary>
    ''' Sets StartPosition before showing; the result is OK or Cancel from the button's
    ''' DialogResult, or Cancel when the dialog is closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Position As FormStartPosition) As DialogResult Implements IPhysicalSize.ShowDialog
        StartPosition = Position
        Return ShowDialog()
    End Function
End Class
