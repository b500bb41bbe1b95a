' Edits the fringe calibration and polynomial compensation of a Grating in a modal dialog. The
' caller assigns the Grating property, which stores a separately constructed Grating and caches
' its ruled size. The Shown handler then fills the labels and input controls from that object. OK
' writes the entered values back into it and closes with DialogResult.OK, after which the caller
' reads Grating again. The constructor swaps the designer NumericUpDown controls for
' AdvancedNumericUpDown controls whose Enter, KeyDown and Validating handlers select text, cancel
' on Escape and reject out-of-range typed text. The equipment type reported by
' AnalysisEngine.singleton chooses between mils with a visible compensation group and micrometers
' with that group hidden.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports VelmeRel.Algorithms
Imports VelmeRel.Controls
Imports VelmeRel.Engine
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports System.Drawing

''' <summary>
''' Grating must be assigned before the form is shown. The Shown handler and OK both dereference
''' mGrating, and OK also reads mGratingSize, which only the Grating setter fills.
''' </summary>
Public Class frmEditGrating
    ''' <summary>
    ''' Replacement input controls built in the constructor. They are plain fields rather than
    ''' WithEvents, so their events are wired with AddHandler instead of Handles clauses.
    ''' </summary>
    Private advnudWidth As AdvancedNumericUpDown
    Private advnudHeight As AdvancedNumericUpDown
    Private advnudDAQFringeHeight As AdvancedNumericUpDown
    Private advnudFringeValue As AdvancedNumericUpDown
    Private advnudConstantCoefficient As AdvancedNumericUpDown
    Private advnudXcoefficient As AdvancedNumericUpDown
    Private advnudyCoefficient As AdvancedNumericUpDown
    Private advnudXYcoefficient As AdvancedNumericUpDown
    Private advnudx2coefficient As AdvancedNumericUpDown
    Private advnudY2coefficient As AdvancedNumericUpDown

    Private nudWidthText As String
    Private nudHeightText As String
    ''' <summary>
    ''' Compensation rectangle last computed by OK. It is centred on the ruled area and expressed in
    ''' the ruled size's unit.
    ''' </summary>
    Private mArea As RectF_w_length
    ''' <summary>
    ''' Ruled size captured when Grating is assigned. OK needs it to centre the compensation area,
    ''' and it is not refreshed anywhere else.
    ''' </summary>
    Private mGratingSize As SizeF_w_length

    ''' <summary>
    ''' Working Grating that Shown reads and OK overwrites. Callers only ever receive new Grating
    ''' objects constructed from it.
    ''' </summary>
    Private mGrating As VelmeRel.Algorithms.Grating
    ''' <summary>
    ''' Unit of the fringe height and fringe value fields, mil or micrometer depending on equipment.
    ''' Shown converts stored lengths into it and OK stores the entered numbers in it, so display
    ''' and storage use the same unit.
    ''' </summary>
    Private mUnit As VelmeRel.Utility.units.length

    ''' <summary>
    ''' InitializeComponent must run first, because every replacement below copies its layout and
    ''' limits from a designer control that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()


        'Initialize Hidden NumericUpDown Controls which will be used to send valid user input back
        'to the Edit Grating dialog.

        'Initialize Hidden AdvancedNumericUpDown Controls which will be used to get the text string
        'in the on-screen NumericUpDown control.
        'The purpose of these NumericUpDown controls is to provide the user with feedback regarding
        'Compensation.

        advnudWidth = New VelmeRel.Controls.AdvancedNumericUpDown
        ' The replacement takes over the designer control's tab order, position, size, range and
        ' decimal places, so the swap does not change the layout. The designer control object
        ' stays referenced by its field after removal and is still read later for its Minimum.
        With advnudWidth
            .TabIndex = nudWidth.TabIndex
            .Location = nudWidth.Location
            .Size = nudWidth.Size
            .Maximum = nudWidth.Maximum
            .Minimum = nudWidth.Minimum
            .DecimalPlaces = nudWidth.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudWidth_KeyDown
            AddHandler .Enter, AddressOf Me.advnudWidth_Enter
            AddHandler .Validating, AddressOf Me.advnudWidth_Validating
        End With
        ' Removing the original before adding the replacement leaves a single control at that spot
        ' in the compensation group box.
        Me.grpCompensation.Controls.Remove(nudWidth)
        Me.grpCompensation.Controls.Add(Me.advnudWidth)

        ' Height is built exactly like width; its Maximum is later reset in Shown to the ruled
        ' height in inches.
        advnudHeight = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudHeight
            .TabIndex = nudHeight.TabIndex
            .Location = nudHeight.Location
            .Size = nudHeight.Size
            .Maximum = nudHeight.Maximum
            .Minimum = nudHeight.Minimum
            .DecimalPlaces = nudHeight.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudHeight_KeyDown
            AddHandler .Enter, AddressOf Me.advnudHeight_Enter
            AddHandler .Validating, AddressOf Me.advnudHeight_Validating
        End With
        Me.grpCompensation.Controls.Remove(nudHeight)
        Me.grpCompensation.Controls.Add(Me.advnudHeight)

        ' Fringe height and fringe value go into the calibration group rather than the
        ' compensation group, so they stay visible when compensation is hidden.
        advnudDAQFringeHeight = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudDAQFringeHeight
            .TabIndex = nudDAQFringeHeight.TabIndex
            .Location = nudDAQFringeHeight.Location
            .Size = nudDAQFringeHeight.Size
            .Maximum = nudDAQFringeHeight.Maximum
            .Minimum = nudDAQFringeHeight.Minimum
            .DecimalPlaces = nudDAQFringeHeight.DecimalPlaces
            ' On the DAQ optimized profiler this control gets no Enter, KeyDown or Validating
            ' handler. It is also disabled further down, so its value is displayed but not edited
            ' or validated there.
            If AnalysisEngine.singleton.Equipment <> AnalysisEngine.Equipment_t.DAQOptimizedSurfaceProfiler Then
                AddHandler .KeyDown, AddressOf Me.advnudDAQFringeHeight_KeyDown
                AddHandler .Enter, AddressOf Me.advnudDAQFringeHeight_Enter
                AddHandler .Validating, AddressOf Me.advnudDAQFringeHeight_Validating
            End If
        End With
        Me.grpCalibration.Controls.Remove(nudDAQFringeHeight)
        Me.grpCalibration.Controls.Add(Me.advnudDAQFringeHeight)

        ' The fringe value keeps its handlers on every equipment type. On the DAQ profiler its
        ' range is replaced in Shown by limits derived from the pitch.
        advnudFringeValue = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudFringeValue
            .TabIndex = nudFringeValue.TabIndex
            .Location = nudFringeValue.Location
            .Size = nudFringeValue.Size
            .Maximum = nudFringeValue.Maximum
            .Minimum = nudFringeValue.Minimum
            .DecimalPlaces = nudFringeValue.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudFringeValue_KeyDown
            AddHandler .Enter, AddressOf Me.advnudFringeValue_Enter
            AddHandler .Validating, AddressOf Me.advnudFringeValue_Validating
        End With
        Me.grpCalibration.Controls.Remove(nudFringeValue)
        Me.grpCalibration.Controls.Add(Me.advnudFringeValue)

        ' The six coefficient controls follow the same copy, wire and swap pattern as the others.
        ' Their ranges stay as copied from the designer controls.
        advnudConstantCoefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudConstantCoefficient
            .TabIndex = nudConstantCoefficient.TabIndex
            .Location = nudConstantCoefficient.Location
            .Size = nudConstantCoefficient.Size
            .Maximum = nudConstantCoefficient.Maximum
            .Minimum = nudConstantCoefficient.Minimum
            .DecimalPlaces = nudConstantCoefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudConstantCoefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudConstantCoefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudConstantCoefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudConstantCoefficient)
        Me.grpCompensation.Controls.Add(Me.advnudConstantCoefficient)

        advnudXcoefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudXcoefficient
            .TabIndex = nudXcoefficient.TabIndex
            .Location = nudXcoefficient.Location
            .Size = nudXcoefficient.Size
            .Maximum = nudXcoefficient.Maximum
            .Minimum = nudXcoefficient.Minimum
            .DecimalPlaces = nudXcoefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudxCoefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudxCoefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudxCoefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudXcoefficient)
        Me.grpCompensation.Controls.Add(Me.advnudXcoefficient)

        advnudyCoefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudyCoefficient
            .TabIndex = nudyCoefficient.TabIndex
            .Location = nudyCoefficient.Location
            .Size = nudyCoefficient.Size
            .Maximum = nudyCoefficient.Maximum
            .Minimum = nudyCoefficient.Minimum
            .DecimalPlaces = nudyCoefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudyCoefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudyCoefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudyCoefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudyCoefficient)
        Me.grpCompensation.Controls.Add(Me.advnudyCoefficient)

        advnudXYcoefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudXYcoefficient
            .TabIndex = nudXYcoefficient.TabIndex
            .Location = nudXYcoefficient.Location
            .Size = nudXYcoefficient.Size
            .Maximum = nudXYcoefficient.Maximum
            .Minimum = nudXYcoefficient.Minimum
            .DecimalPlaces = nudXYcoefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudXYCoefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudXYCoefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudXYCoefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudXYcoefficient)
        Me.grpCompensation.Controls.Add(Me.advnudXYcoefficient)

        advnudx2coefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudx2coefficient
            .TabIndex = nudx2coefficient.TabIndex
            .Location = nudx2coefficient.Location
            .Size = nudx2coefficient.Size
            .Maximum = nudx2coefficient.Maximum
            .Minimum = nudx2coefficient.Minimum
            .DecimalPlaces = nudx2coefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudX2Coefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudX2Coefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudX2Coefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudx2coefficient)
        Me.grpCompensation.Controls.Add(Me.advnudx2coefficient)

        advnudY2coefficient = New VelmeRel.Controls.AdvancedNumericUpDown
        With advnudY2coefficient
            .TabIndex = nudY2coefficient.TabIndex
            .Location = nudY2coefficient.Location
            .Size = nudY2coefficient.Size
            .Maximum = nudY2coefficient.Maximum
            .Minimum = nudY2coefficient.Minimum
            .DecimalPlaces = nudY2coefficient.DecimalPlaces
            AddHandler .KeyDown, AddressOf Me.advnudY2Coefficient_KeyDown
            AddHandler .Enter, AddressOf Me.advnudY2Coefficient_Enter
            AddHandler .Validating, AddressOf Me.advnudY2Coefficient_Validating
        End With
        Me.grpCompensation.Controls.Remove(Me.nudY2coefficient)
        Me.grpCompensation.Controls.Add(Me.advnudY2coefficient)


        'Make the changes on the UI for the specific Equipment Type 
        Select Case AnalysisEngine.singleton.Equipment
            ' DAQ case: values are in micrometers, fringe height is read-only and the coefficients
            ' are zeroed. The compensation group is also hidden, so nothing is offered for editing
            ' the polynomial.
            Case AnalysisEngine.Equipment_t.DAQOptimizedSurfaceProfiler
                'Sets the mUnit to micrometer by default
                Me.mUnit = units.length.micrometer()
                Me.lblDAQFringeHeight.Text = "DAQ Fringe Height (um)"
                Me.lblFringeValue.Text = "Fringe Value (um)"
                Me.advnudDAQFringeHeight.Enabled = False
                'Call ZeroAll to reset the coefficient values to zero
                ZeroAll()

                ' With the compensation group hidden, the information and calibration panel is
                ' centred horizontally on the form. For a form 600 wide and a panel 200 wide, Left
                ' becomes 300 minus 100, which is 200.
                Me.grpCompensation.Visible = False
                panInfoAndCalibration.Left = (Me.Width / 2) - (panInfoAndCalibration.Width / 2)
            ' Any other equipment uses mils, keeps the compensation group visible and leaves
            ' fringe height editable with its handlers attached.
            Case Else
                'No change from the base class.  Maintain the current Equipment setup.
                'Initialize the Edit Grating dialog in units of MIL
                Me.mUnit = units.length.mil
                Me.lblDAQFringeHeight.Text = "DAQ Fringe Height (mils)"
                Me.lblFringeValue.Text = "Fringe Value (mils)"
                Me.advnudDAQFringeHeight.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Both accessors construct a new Grating instead of passing the reference through. The
    ''' caller's object and the dialog's working object are therefore distinct instances, and edits
    ''' reach the caller only through a later get after OK.
    ''' </summary>
    Public Property Grating() As Grating
        Get
            Return New Grating(Me.mGrating)
        End Get
        Set(ByVal value As Grating)
            Me.mGrating = New Grating(value)
            ' The ruled size is cached here, before Shown runs, because OK centres the
            ' compensation area on it.
            Me.mGratingSize = Me.mGrating.Size
        End Set
    End Property

    ''' <summary>
    ''' Returns False at the first non-zero coefficient. Width and height are not consulted, so a
    ''' zero polynomial clears compensation whatever area is entered.
    ''' </summary>
    Private Function AllCoefficientsZero() As Boolean
        If Me.advnudConstantCoefficient.Value <> 0D Then Return False
        If Me.advnudXcoefficient.Value <> 0D Then Return False
        If Me.advnudyCoefficient.Value <> 0D Then Return False
        If Me.advnudXYcoefficient.Value <> 0D Then Return False
        If Me.advnudx2coefficient.Value <> 0D Then Return False
        If Me.advnudY2coefficient.Value <> 0D Then Return False
        Return True
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Create the Grating object and close the form
        Me.mGrating.FringeHeight = New Single_w_length(CSng(Me.advnudDAQFringeHeight.Value), Me.mUnit)
        Me.mGrating.FringeValue = New Single_w_length(CSng(Me.advnudFringeValue.Value), Me.mUnit)
        ' All-zero coefficients mean no compensation. The area becomes a 1 by 1 rectangle at the
        ' origin with unit none, and the surface is Nothing. That Nothing makes a later Shown skip
        ' loading the compensation fields.
        If Me.AllCoefficientsZero = True Then
            Me.mGrating.CompensationArea = New RectF_w_length(New RectangleF(0, 0, 1, 1), units.length.none)
            Me.mGrating.CompensationSurface = Nothing
        Else
            ' Coefficient order is constant, x, y, xy, x2, y2. Shown reads coeffs(0) through
            ' coeffs(5) in this same order, so the two places must change together.
            Dim coeffs As New List(Of Single)
            coeffs.Add(CSng(Me.advnudConstantCoefficient.Value))
            coeffs.Add(CSng(Me.advnudXcoefficient.Value))
            coeffs.Add(CSng(Me.advnudyCoefficient.Value))
            coeffs.Add(CSng(Me.advnudXYcoefficient.Value))
            coeffs.Add(CSng(Me.advnudx2coefficient.Value))
            coeffs.Add(CSng(Me.advnudY2coefficient.Value))

            ' Width and height are entered in inches. Each use below converts them with val_as
            ' into the ruled size's unit, so a grating sized in millimetres is centred correctly.
            Dim compWidth As New SizeF_w_length(New SizeF(CSng(Me.advnudWidth.Value), CSng(Me.advnudHeight.Value)), length.inch)
            ' The offset is half the margin the compensation area leaves inside the ruled size. A
            ' ruled width of 2 in with a compensation width of 1.5 in gives x = (2 - 1.5) / 2 =
            ' 0.25 in. Height gives y the same way.
            Dim x As New Single_w_length((Me.mGratingSize.val.Width - compWidth.val_as(Me.mGratingSize.unit).Width) / 2, Me.mGratingSize.unit)
            Dim y As New Single_w_length((Me.mGratingSize.val.Height - compWidth.val_as(Me.mGratingSize.unit).Height) / 2, Me.mGratingSize.unit)
            ' Origin and extent are both in the ruled size's unit, and the rectangle is tagged
            ' with that unit.
            Me.mArea = New RectF_w_length(New RectangleF(x.val, y.val, compWidth.val_as(Me.mGratingSize.unit).Width, compWidth.val_as(Me.mGratingSize.unit).Height), Me.mGratingSize.unit)
            Me.mGrating.CompensationArea = New RectF_w_length(Me.mArea)
            ' The coefficients are passed to polysurf3d with inch and microinch units, whatever
            ' mUnit is.
            Me.mGrating.CompensationSurface = New polysurf3d(coeffs, length.inch, length.microinch)
        End If
        ' DialogResult is set before Close, so ShowDialog returns OK and the caller knows to read
        ' Grating back.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves mGrating as it was. The caller holds a different Grating object, so none
        ' of the edits made in the dialog reach it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEditGrating_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape on the form takes the same path as the Cancel button. Each replacement control
        ' also routes Escape to Cancel in its own KeyDown handler.
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the constructor and after Grating has been assigned. It fills the read-only
    ''' grating labels first, then loads the fringe fields, the compensation limits and values, and
    ''' finally the focus.
    ''' </summary>
    Private Sub frmCompensation_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Handles setup which requires the visibility of the control

        'Initialize Grating Information
        Me.lblSerialNumberValue.Text = Me.mGrating.SerialNumber
        ' Only Frequency and Pitch are handled. Any other definition leaves both labels with their
        ' designer text.
        Select Case Me.mGrating.DefinedBy
            Case VelmeRel.Algorithms.Grating.GratingDefinition.Frequency
                Me.lblPitchOrFrequency.Text = "Frequency (lpi)"
                Me.lblPitchOrFrequencyValue.Text = CStr(Me.mGrating.Frequency.val)
            Case VelmeRel.Algorithms.Grating.GratingDefinition.Pitch
                Me.lblPitchOrFrequency.Text = "Pitch (" + Me.mGrating.Pitch.unit.abbr + ")"
                Me.lblPitchOrFrequencyValue.Text = CStr(Me.mGrating.Pitch.val)
        End Select


        ' Ruled size is shown in inches for mil equipment and in millimetres for the DAQ profiler,
        ' so it matches the unit family of the fringe fields.
        If (AnalysisEngine.singleton.Equipment <> AnalysisEngine.Equipment_t.DAQOptimizedSurfaceProfiler) Then
            Me.lblRuledSize.Text = "Ruled Size (in)"
            Me.lblRuledSizeValue.Text = Me.mGrating.Size.val_as(units.length.inch).Width & " x " & Me.mGrating.Size.val_as(units.length.inch).Height
        Else
            Me.lblRuledSize.Text = "Ruled Size (mm)"
            Me.lblRuledSizeValue.Text = Me.mGrating.Size.val_as(units.length.millimeter).Width & " x " & Me.mGrating.Size.val_as(units.length.millimeter).Height
        End If

        ' Stored lengths are converted into mUnit before display, so a grating saved in any length
        ' unit appears in mils or micrometers.
        Me.advnudDAQFringeHeight.Value = New Decimal(Me.mGrating.FringeHeight.val_as(Me.mUnit))
        Me.advnudFringeValue.Value = New Decimal(Me.mGrating.FringeValue.val_as(Me.mUnit))


        ' The width and height maximums are set to the ruled size in inches before any stored
        ' value is loaded. The clamping below therefore compares against this grating rather than
        ' against the designer limits.
        Me.advnudWidth.Maximum = New Decimal(Me.mGrating.Size.val_as(units.length.inch).Width)
        Me.advnudHeight.Maximum = New Decimal(Me.mGrating.Size.val_as(units.length.inch).Height)
        If Me.mGrating.CompensationSurface IsNot Nothing Then
            'Initialize Compensation values for nudWidth and nudHeight NumericUpDowns
            ' A stored area wider than the ruled width or narrower than 0.01 in is clamped to the
            ' limit rather than rejected. For a 2 in wide grating a stored width of 2.5 in shows
            ' as 2.00.
            If Me.mGrating.CompensationArea.val_as(units.length.inch).Width > CSng(Me.advnudWidth.Maximum) Then
                Me.advnudWidth.Value = Me.advnudWidth.Maximum
            ElseIf Me.mGrating.CompensationArea.val_as(units.length.inch).Width < CSng(Me.nudWidth.Minimum) Then
                Me.advnudWidth.Value = Me.advnudWidth.Minimum
            Else
                ' An in-range stored width is converted to inches and shown unchanged; height
                ' below follows the same three cases.
                Me.advnudWidth.Value = New Decimal(Me.mGrating.CompensationArea.val_as(units.length.inch).Width)
            End If
            If Me.mGrating.CompensationArea.val_as(units.length.inch).Height > CSng(Me.advnudHeight.Maximum) Then
                Me.advnudHeight.Value = Me.advnudHeight.Maximum
            ElseIf Me.mGrating.CompensationArea.val_as(units.length.inch).Height < CSng(Me.nudHeight.Minimum) Then
                Me.advnudHeight.Value = Me.advnudHeight.Minimum
            Else
                Me.advnudHeight.Value = New Decimal(Me.mGrating.CompensationArea.val_as(units.length.inch).Height)
            End If
            'Initialize Compensation values for coefficient NumericUpDowns
            Me.advnudConstantCoefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(0))
            ' Indices 1 to 5 continue the order OK uses when it builds the list, so a saved
            ' surface reloads into the same fields.
            Me.advnudXcoefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(1))
            Me.advnudyCoefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(2))
            Me.advnudXYcoefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(3))
            Me.advnudx2coefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(4))
            Me.advnudY2coefficient.Value = New Decimal(Me.mGrating.CompensationSurface.coeffs(5))
        End If

        ' Activate and select the text of the DAQ Fringe Height NumericUpDown control
        Me.ActiveControl = Me.advnudDAQFringeHeight
        ' Selecting all text means the first keystroke replaces the fringe height rather than
        ' being appended to it.
        Me.advnudDAQFringeHeight.Select(0, Me.advnudDAQFringeHeight.Text.Length)

        ' On the DAQ profiler the fringe value range is tied to the pitch, from half of Pitch.val
        ' to three times it. A pitch value of 10 allows fringe values from 5 to 30.
        If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.DAQOptimizedSurfaceProfiler Then
            Me.advnudFringeValue.Maximum = New Decimal(Me.mGrating.Pitch.val * 3.0F)
            Me.advnudFringeValue.Minimum = New Decimal(Me.mGrating.Pitch.val / 2.0F)
        End If

    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry lets a typed number replace the old one instead of mixing
    ''' with it.
    ''' </summary>
    Private Sub advnudWidth_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudWidth.Select(0, Me.advnudWidth.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape inside the width field is routed to the same cancel path as the Cancel button.
    ''' </summary>
    Private Sub advnudWidth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Checks EnteredText, the typed text, rather than Value. Numeric text between Minimum and
    ''' Maximum exits without cancelling. Any failure sets e.Cancel, shows an error box that names
    ''' the limit, and reselects the text.
    ''' </summary>
    Private Sub advnudWidth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudWidth.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudWidth.Text = CStr(Me.advnudWidth.Value)
            message = "Supply a valid Compensation Width less than or equal to the grating ruled width."
        ElseIf CSng(Me.advnudWidth.EnteredText) < CSng(Me.advnudWidth.Minimum) Then
            ' Limits are formatted as "F" plus DecimalPlaces. With 2 decimal places the format is
            ' F2, so a minimum of 0.01 reads 0.01 inches.
            message = "The minimum Compensation Width is " & Me.advnudWidth.Minimum.ToString("F" & Me.advnudWidth.DecimalPlaces) & " inches."
        ElseIf CSng(Me.advnudWidth.EnteredText) > CSng(Me.advnudWidth.Maximum) Then
            message = "The maximum Compensation Width is " & Me.advnudWidth.Maximum.ToString("F" & Me.advnudWidth.DecimalPlaces) & " inches."
        Else
            Exit Sub
        End If
        ' Reached only from the three failure branches. Setting Cancel keeps focus in the field
        ' until acceptable text is entered.
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        ' Reselecting after the message box lets the user overwrite the rejected entry
        ' immediately.
        Me.advnudWidth.Select(0, Me.advnudWidth.Text.Length)
    End Sub

    ''' <summary>
    ''' Same whole-text selection as width, for the height field.
    ''' </summary>
    Private Sub advnudHeight_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudHeight.Select(0, Me.advnudHeight.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the height field cancels the dialog.
    ''' </summary>
    Private Sub advnudHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same three checks as width, against the height limits. Its Maximum is the ruled height in
    ''' inches set in Shown, so the maximum message reports that height.
    ''' </summary>
    Private Sub advnudHeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudHeight.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudHeight.Text = CStr(Me.advnudHeight.Value)
            message = "Supply a valid Compensation Height less than or equal to the grating ruled height."
        ElseIf CSng(Me.advnudHeight.EnteredText) < CSng(Me.advnudHeight.Minimum) Then
            message = "The minimum Compensation Height is " & Me.advnudHeight.Minimum.ToString("F" & Me.advnudHeight.DecimalPlaces) & " inches."
        ElseIf CSng(Me.advnudHeight.EnteredText) > CSng(Me.advnudHeight.Maximum) Then
            message = "The maximum Compensation Height is " & Me.advnudHeight.Maximum.ToString("F" & Me.advnudHeight.DecimalPlaces) & " inches."
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudHeight.Select(0, Me.advnudHeight.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for fringe height. It is only wired when the equipment is not the DAQ
    ''' profiler.
    ''' </summary>
    Private Sub advnudDAQFringeHeight_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudDAQFringeHeight.Select(0, Me.advnudDAQFringeHeight.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the fringe height field cancels the dialog.
    ''' </summary>
    Private Sub advnudDAQFringeHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The messages here always say mils. This handler is attached only when the equipment is not
    ''' the DAQ profiler, which is exactly the case where mUnit is mil.
    ''' </summary>
    Private Sub advnudDAQFringeHeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudDAQFringeHeight.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudDAQFringeHeight.Text = CStr(Me.advnudDAQFringeHeight.Value)
            message = "Supply a valid DAQ Fringe Height greater than " & Me.advnudDAQFringeHeight.Minimum.ToString("F" & Me.advnudDAQFringeHeight.DecimalPlaces) & " mils."
        ElseIf CSng(Me.advnudDAQFringeHeight.EnteredText) < CSng(Me.advnudDAQFringeHeight.Minimum) Then
            message = "The minimum DAQ Fringe Height is " & Me.advnudDAQFringeHeight.Minimum.ToString("F" & Me.advnudDAQFringeHeight.DecimalPlaces) & " mils."
        ElseIf CSng(Me.advnudDAQFringeHeight.EnteredText) > CSng(Me.advnudDAQFringeHeight.Maximum) Then
            message = "The maximum DAQ Fringe Height is " & Me.advnudDAQFringeHeight.Maximum.ToString("F" & Me.advnudDAQFringeHeight.DecimalPlaces) & " mils."
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudDAQFringeHeight.Select(0, Me.advnudDAQFringeHeight.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the fringe value field on every equipment type.
    ''' </summary>
    Private Sub advnudFringeValue_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudFringeValue.Select(0, Me.advnudFringeValue.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the fringe value field cancels the dialog.
    ''' </summary>
    Private Sub advnudFringeValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other validators, this one builds its unit text from mUnit, because this field is
    ''' validated in both mils and micrometers.
    ''' </summary>
    Private Sub advnudFringeValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        Dim unitName As String = Nothing
        ' Units are matched by reference. Mil gives the plural name, and micron or micrometer
        ' gives the abbreviation. Any other unit leaves unitName as Nothing, which concatenates as
        ' empty text.
        If Me.mUnit Is units.length.mil Then
            unitName = Me.mUnit.plural_name
        ElseIf (Me.mUnit Is units.length.micron) Or (Me.mUnit Is units.length.micrometer) Then
            unitName = Me.mUnit.abbr
        End If
        ' On the DAQ profiler the limits checked here are the pitch-based range set in Shown, not
        ' the designer range.
        If Not IsNumeric(Me.advnudFringeValue.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudFringeValue.Text = CStr(Me.advnudFringeValue.Value)
            message = "Supply a valid Fringe Value greater than " & Me.advnudFringeValue.Minimum.ToString("F" & Me.advnudFringeValue.DecimalPlaces) & " " & unitName & "."
        ElseIf CSng(Me.advnudFringeValue.EnteredText) < CSng(Me.advnudFringeValue.Minimum) Then
            message = "The minimum Fringe Value is " & Me.advnudFringeValue.Minimum.ToString("F" & Me.advnudFringeValue.DecimalPlaces) & " " & unitName & "."
        ElseIf CSng(Me.advnudFringeValue.EnteredText) > CSng(Me.advnudFringeValue.Maximum) Then
            message = "The maximum Fringe Value is " & Me.advnudFringeValue.Maximum.ToString("F" & Me.advnudFringeValue.DecimalPlaces) & " " & unitName & "."
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudFringeValue.Select(0, Me.advnudFringeValue.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the constant coefficient.
    ''' </summary>
    Private Sub advnudConstantCoefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudConstantCoefficient.Select(0, Me.advnudConstantCoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the constant coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudConstantCoefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Coefficient messages carry no unit. The limits are the range copied from the designer
    ''' control in the constructor.
    ''' </summary>
    Private Sub advnudConstantCoefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudConstantCoefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudConstantCoefficient.Text = CStr(Me.advnudConstantCoefficient.Value)
            message = "Supply a valid numeric Constant Coefficient value."
        ElseIf CSng(Me.advnudConstantCoefficient.EnteredText) < CSng(Me.advnudConstantCoefficient.Minimum) Then
            message = "The minimum Constant Coefficient value is " & Me.advnudConstantCoefficient.Minimum.ToString("F" & Me.advnudConstantCoefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudConstantCoefficient.EnteredText) > CSng(Me.advnudConstantCoefficient.Maximum) Then
            message = "The maximum Constant Coefficient value is " & Me.advnudConstantCoefficient.Maximum.ToString("F" & Me.advnudConstantCoefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudConstantCoefficient.Select(0, Me.advnudConstantCoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the X coefficient.
    ''' </summary>
    Private Sub advnudxCoefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudXcoefficient.Select(0, Me.advnudXcoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the X coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudxCoefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the X coefficient. Rejection keeps focus here until the text parses and
    ''' lies within the copied range.
    ''' </summary>
    Private Sub advnudxCoefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudXcoefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudXcoefficient.Text = CStr(Me.advnudXcoefficient.Value)
            message = "Supply a valid numeric X Coefficient value."
        ElseIf CSng(Me.advnudXcoefficient.EnteredText) < CSng(Me.advnudXcoefficient.Minimum) Then
            message = "The minimum X Coefficient value is " & Me.advnudXcoefficient.Minimum.ToString("F" & Me.advnudXcoefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudXcoefficient.EnteredText) > CSng(Me.advnudXcoefficient.Maximum) Then
            message = "The maximum X Coefficient value is " & Me.advnudXcoefficient.Maximum.ToString("F" & Me.advnudXcoefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudXcoefficient.Select(0, Me.advnudXcoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the Y coefficient.
    ''' </summary>
    Private Sub advnudyCoefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudyCoefficient.Select(0, Me.advnudyCoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the Y coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudyCoefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the Y coefficient, which OK stores at index 2.
    ''' </summary>
    Private Sub advnudyCoefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudyCoefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudyCoefficient.Text = CStr(Me.advnudyCoefficient.Value)
            message = "Supply a valid numeric Y Coefficient value."
        ElseIf CSng(Me.advnudyCoefficient.EnteredText) < CSng(Me.advnudyCoefficient.Minimum) Then
            message = "The minimum Y Coefficient value is " & Me.advnudyCoefficient.Minimum.ToString("F" & Me.advnudyCoefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudyCoefficient.EnteredText) > CSng(Me.advnudyCoefficient.Maximum) Then
            message = "The maximum Y Coefficient value is " & Me.advnudyCoefficient.Maximum.ToString("F" & Me.advnudyCoefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudyCoefficient.Select(0, Me.advnudyCoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the XY coefficient.
    ''' </summary>
    Private Sub advnudXYCoefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudXYcoefficient.Select(0, Me.advnudXYcoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the XY coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudXYCoefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the XY coefficient, which OK stores at index 3.
    ''' </summary>
    Private Sub advnudXYCoefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudXYcoefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudXYcoefficient.Text = CStr(Me.advnudXYcoefficient.Value)
            message = "Supply a valid numeric XY Coefficient value."
        ElseIf CSng(Me.advnudXYcoefficient.EnteredText) < CSng(Me.advnudXYcoefficient.Minimum) Then
            message = "The minimum XY Coefficient value is " & Me.advnudXYcoefficient.Minimum.ToString("F" & Me.advnudXYcoefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudXYcoefficient.EnteredText) > CSng(Me.advnudXYcoefficient.Maximum) Then
            message = "The maximum XY Coefficient value is " & Me.advnudXYcoefficient.Maximum.ToString("F" & Me.advnudXYcoefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudXYcoefficient.Select(0, Me.advnudXYcoefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the X2 coefficient.
    ''' </summary>
    Private Sub advnudX2Coefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudx2coefficient.Select(0, Me.advnudx2coefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the X2 coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudX2Coefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the X2 coefficient, which OK stores at index 4.
    ''' </summary>
    Private Sub advnudX2Coefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudx2coefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudx2coefficient.Text = CStr(Me.advnudx2coefficient.Value)
            message = "Supply a valid numeric X2 Coefficient value."
        ElseIf CSng(Me.advnudx2coefficient.EnteredText) < CSng(Me.advnudx2coefficient.Minimum) Then
            message = "The minimum X2 Coefficient value is " & Me.advnudx2coefficient.Minimum.ToString("F" & Me.advnudx2coefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudx2coefficient.EnteredText) > CSng(Me.advnudx2coefficient.Maximum) Then
            message = "The maximum X2 Coefficient value is " & Me.advnudx2coefficient.Maximum.ToString("F" & Me.advnudx2coefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudx2coefficient.Select(0, Me.advnudx2coefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Whole-text selection for the Y2 coefficient.
    ''' </summary>
    Private Sub advnudY2Coefficient_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        'Set the focus to be on the entire text of the AdvancedNumericUpDown Value
        Me.advnudY2coefficient.Select(0, Me.advnudY2coefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Escape in the Y2 coefficient field cancels the dialog.
    ''' </summary>
    Private Sub advnudY2Coefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Me.Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the Y2 coefficient, which OK stores at index 5 as the last entry.
    ''' </summary>
    Private Sub advnudY2Coefficient_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Ensure valid input exists in the dialog fields when tabbing from it
        Dim message As String
        If Not IsNumeric(Me.advnudY2coefficient.EnteredText) Then
            ' Cancel the event and select the offending text in the control. 
            Me.advnudY2coefficient.Text = CStr(Me.advnudY2coefficient.Value)
            message = "Supply a valid numeric Y2 Coefficient value."
        ElseIf CSng(Me.advnudY2coefficient.EnteredText) < CSng(Me.advnudY2coefficient.Minimum) Then
            message = "The minimum Y2 Coefficient value is " & Me.advnudY2coefficient.Minimum.ToString("F" & Me.advnudY2coefficient.DecimalPlaces)
        ElseIf CSng(Me.advnudY2coefficient.EnteredText) > CSng(Me.advnudY2coefficient.Maximum) Then
            message = "The maximum Y2 Coefficient value is " & Me.advnudY2coefficient.Maximum.ToString("F" & Me.advnudY2coefficient.DecimalPlaces)
        Else
            Exit Sub
        End If
        e.Cancel = True
        System.Windows.Forms.MessageBox.Show(message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.advnudY2coefficient.Select(0, Me.advnudY2coefficient.Text.Length)
    End Sub

    ''' <summary>
    ''' Menu command that clears only the six coefficients. Width, height and the fringe fields keep
    ''' their values.
    ''' </summary>
    Private Sub ClearAllToZeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllToZeroToolStripMenuItem.Click
        ZeroAll()
    End Sub

    ''' <summary>
    ''' Zeroing every coefficient makes AllCoefficientsZero true, so a following OK stores no
    ''' compensation surface. The constructor also calls this on the DAQ profiler, before Shown
    ''' loads any stored surface.
    ''' </summary>
    Private Sub ZeroAll()
        Me.advnudConstantCoefficient.Value = 0D
        Me.advnudXcoefficient.Value = 0D
        Me.advnudyCoefficient.Value = 0D
        Me.advnudXYcoefficient.Value = 0D
        Me.advnudx2coefficient.Value = 0D
        Me.advnudY2coefficient.Value = 0D
    End Sub
End Class
