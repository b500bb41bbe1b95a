' Dialog that builds a Grating from a chosen frequency or pitch value, a serial number and a size.
' The constructor reads the equipment type from the AnalysisEngine singleton to fix the definition
' mode and fill both lists. OK_Button_Click validates the inputs, converts the choices into
' unit-bearing values and stores the new grating before closing with OK. Callers read AddedGrating
' after an OK result.
Imports System.Windows.Forms
Imports VelmeRel
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility
Imports VelmeRel.Algorithms.Grating
Imports VelmeRel.Engine

Public Class frmAddGrating

    ''' <summary>
    ''' Selection of the definition of a grating is defined in frequency (cycles (or line pairs) an inch) 
    ''' or in pitch (the distance between two complete cycles (or line pairs)) - default is an integer value.
    ''' Also the choice of units for measurement is important.  For frequency the idea is per inch, and
    ''' for pitch (for linewidth) can be in micro-meters or in milli-meters but for distance (for frequency) 
    ''' inches is the only choice.
    ''' </summary>
    ''' <remarks></remarks>
    Private GratingDefinitionMode As Algorithms.Grating.GratingDefinition

    ''' <summary>
    ''' Assigned only in OK_Button_Click, so it stays Nothing until OK passes validation.
    ''' </summary>
    Private mAddedGrating As Grating
    Public ReadOnly Property AddedGrating() As Grating
        Get
            ' Builds a new Grating from the stored field on every read.
            Return New Grating(mAddedGrating)
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Checks run in order (value, serial number, size), and the first failure stops the rest.
        ' It shows a message and returns, leaving the dialog open and DialogResult unchanged.
        If cmbFrequencyOrPitch.SelectedIndex < 0 Then
            ' Enum ToString gives the mode name, for example "Select a valid Grating FREQUENCY".
            MessageBox.Show("Select a valid Grating " + GratingDefinitionMode.ToString(), _
                            "Add Grating Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Return
        ElseIf String.IsNullOrEmpty(Me.txtSerialNumber.Text) Then
            MessageBox.Show("Supply a valid Serial Number.", _
                            "Add Grating Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Return
        ElseIf cmbSize.SelectedIndex < 0 Then
            MessageBox.Show("Select a valid Grating Size.", _
                            "Add Grating Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Return
        End If

        Dim gratingSize As SizeF_w_length

        ' Only these six labels are ever added to the list, and a selection is guaranteed above,
        ' so one case matches. The square labels become inch sizes equal to the label divided by
        ' 25, so "400 x 400" gives 16 x 16 inches. The last two labels are taken literally as
        ' millimetres.
        Select Case cmbSize.SelectedItem
            Case "125 x 125"
                Dim sz As New SizeF(5.0F, 5.0F)
                gratingSize = New SizeF_w_length(sz, units.length.inch())
            Case "200 x 200"
                Dim sz As New SizeF(8.0F, 8.0F)
                gratingSize = New SizeF_w_length(sz, units.length.inch())
            Case "400 x 400"
                Dim sz As New SizeF(16.0F, 16.0F)
                gratingSize = New SizeF_w_length(sz, units.length.inch())
            Case "600 x 600"
                Dim sz As New SizeF(24.0F, 24.0F)
                gratingSize = New SizeF_w_length(sz, units.length.inch())
            Case "13 x 13"
                ' The integer Size is widened to SizeF because the constructor takes a SizeF.
                Dim sz As New Size(13, 13)
                gratingSize = New SizeF_w_length(CType(sz, SizeF), units.length.millimeter())
            Case "6 x 4"
                Dim sz As New Size(6, 4)
                gratingSize = New SizeF_w_length(CType(sz, SizeF), units.length.millimeter())
        End Select

        Dim gratingpitch0 As Single_w_length
        Dim fringeUnit As units.length
        ' The unit follows the mode, matching the label set in the constructor: inches for lines
        ' per inch and microns for pitch in um.
        Select Case (GratingDefinitionMode)
            Case Grating.GratingDefinition.FREQUENCY
                fringeUnit = New units.length("inch")
            Case Grating.GratingDefinition.PITCH
                fringeUnit = New units.length("micron")
        End Select
        ' The list items are boxed Integers, so CSng turns the selection into a Single, for
        ' example 100 becomes 100.0.
        gratingpitch0 = New Single_w_length(CSng(cmbFrequencyOrPitch.SelectedItem), fringeUnit)
        mAddedGrating = New Grating(Me.txtSerialNumber.Text, GratingDefinitionMode, gratingpitch0, gratingSize)
        If (Me.GratingDefinitionMode = Grating.GratingDefinition.PITCH) Then
            ' In pitch mode the stored fringe value is the chosen pitch scaled by 1.785 with the
            ' unit kept, so 168 microns becomes about 299.88 microns.
            mAddedGrating.FringeValue = New Single_w_length(CSng(mAddedGrating.FringeValue.val * 1.785), mAddedGrating.FringeValue.unit)
        End If
        ' Setting DialogResult lets the ShowDialog caller see OK, and Close then ends the modal
        ' loop.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only STROBE selects pitch mode with millimetre sizes. Every other listed equipment type uses
    ''' frequency mode and inch sizes.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Select Case AnalysisEngine.singleton.Equipment
            Case AnalysisEngine.Equipment_t.UNKNOWN, AnalysisEngine.Equipment_t.DYNAFLAT
                GratingDefinitionMode = Algorithms.Grating.GratingDefinition.FREQUENCY
                Me.cmbSize.Items.Add("200 x 200")
            Case AnalysisEngine.Equipment_t.TWD_125, AnalysisEngine.Equipment_t.VR_125, AnalysisEngine.Equipment_t.DISCOVERY
                GratingDefinitionMode = Algorithms.Grating.GratingDefinition.FREQUENCY
                Me.cmbSize.Items.Add("125 x 125")
                Me.cmbSize.Items.Add("400 x 400")
            Case AnalysisEngine.Equipment_t.FUJI
                GratingDefinitionMode = Algorithms.Grating.GratingDefinition.FREQUENCY
                Me.cmbSize.Items.Add("600 x 600")
            Case AnalysisEngine.Equipment_t.STROBE
                GratingDefinitionMode = Algorithms.Grating.GratingDefinition.PITCH
                Me.cmbSize.Items.Add("13 x 13")
                Me.cmbSize.Items.Add("6 x 4")
        End Select

        ' The size list is left unselected so the user must pick one. The value list preselects
        ' 100 lpi or 168 um, which matches because the items are boxed Integers.
        Select Case GratingDefinitionMode
            Case Algorithms.Grating.GratingDefinition.FREQUENCY
                Me.lblFrequencyOrPitch.Text = "Frequency (lpi)"
                Me.cmbFrequencyOrPitch.Items.Add(50)
                Me.cmbFrequencyOrPitch.Items.Add(100)
                Me.cmbFrequencyOrPitch.Items.Add(150)
                Me.cmbFrequencyOrPitch.Items.Add(200)
                Me.cmbFrequencyOrPitch.Items.Add(300)
                Me.cmbFrequencyOrPitch.Items.Add(500)
                Me.cmbFrequencyOrPitch.Items.Add(1000)
                Me.cmbFrequencyOrPitch.SelectedItem = 100
            Case Algorithms.Grating.GratingDefinition.PITCH
                Me.lblFrequencyOrPitch.Text = "Pitch (um)"
                Me.cmbFrequencyOrPitch.Items.Add(35)
                Me.cmbFrequencyOrPitch.Items.Add(84)
                Me.cmbFrequencyOrPitch.Items.Add(168)
                Me.cmbFrequencyOrPitch.SelectedItem = 168
        End Select

    End Sub

    ''' <summary>
    ''' Selecting all the text on entry lets a typed serial number replace the current one.
    ''' </summary>
    Private Sub txtSerialNumber_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtSerialNumber.Enter
        Me.txtSerialNumber.SelectAll()
    End Sub
End Class
