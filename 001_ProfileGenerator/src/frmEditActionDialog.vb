' A modal dialog for editing one action (a measurement or a blower/exhaust switch) placed at an
' instruction step of a temperature profile built from polynomial segments. The caller passes the
' segments to the constructor, sets Action, ActionStep, ActionCountIndex and MaximumAllowableStep,
' calls ShowDialog, and reads the properties back after OK. The step and temperature spinners stay
' linked through the segments: ProfileTemperature evaluates the segment holding a step, and
' ProfileStep inverts the current segment. CurrentProfileSegment carries the last matched segment
' between those calls. While either spinner has focus, OK is off and Return is routed to that
' spinner's Leave logic.
Imports VelmeRel.Utility
Public Class frmEditActionDialog
    Implements IEditActionDialog

    ''' <summary>
    ''' Each value maps to one radio button, both in ShowDialog and in OK_Button_Click. The numbers
    ''' are not consecutive, so a new value needs a new button and a case in both places.
    ''' </summary>
    Public Enum ActionValue
        Measurement = 1
        BlowerOn = 6
        BlowerOff = 7
        ExhaustOn = 8
        ExhaustOff = 9
        BlowerAndExhaustOn = 4
        BlowerAndExhaustOff = 5
    End Enum

    ''' <summary>
    ''' Only the step and the checked action are written back. The temperature spinner only helps
    ''' pick a step. If no radio button is checked, mAction keeps its earlier value.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (mActionStep <> nudInstructionStep.Value) Then
            mActionStep = nudInstructionStep.Value
        End If
        If (rbtMeasurement.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.Measurement) Then

                mAction = frmEditActionDialog.ActionValue.Measurement

            End If
        ElseIf (rbtBlowerOn.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.BlowerOn) Then

                mAction = frmEditActionDialog.ActionValue.BlowerOn

            End If

        ElseIf (rbtBlowerOff.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.BlowerOff) Then

                mAction = frmEditActionDialog.ActionValue.BlowerOff

            End If
        ElseIf (rbtExhaustOn.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.ExhaustOn) Then

                mAction = frmEditActionDialog.ActionValue.ExhaustOn

            End If

        ElseIf (rbtExhaustOff.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.ExhaustOff) Then

                mAction = frmEditActionDialog.ActionValue.ExhaustOff

            End If
        ElseIf (rbtBlowerAndExhaustOn.Checked) Then

            If (mAction <> frmEditActionDialog.ActionValue.BlowerAndExhaustOn) Then

                mAction = frmEditActionDialog.ActionValue.BlowerAndExhaustOn

            End If
        ElseIf (rbtBlowerAndExhaustOff.Checked) Then
            If (mAction <> frmEditActionDialog.ActionValue.BlowerAndExhaustOff) Then

                mAction = frmEditActionDialog.ActionValue.BlowerAndExhaustOff

            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Background given to the checked radio button by ToolButton_CheckedChanged.
    ''' </summary>
    Private ToolSelectColor As Color
    ''' <summary>
    ''' Segment that ProfileStep inverts. ProfileTemperature sets it to the first segment whose
    ''' domain holds the step. SegmentEndPoints sets it to Nothing when the step sits exactly on a
    ''' segment boundary.
    ''' </summary>
    Private CurrentProfileSegment As VelmeRel.Algorithms.polynomial
    ''' <summary>
    ''' Spinner values captured on Enter. They are used to spot edits (yellow background) and to
    ''' restore non-numeric text on Leave.
    ''' </summary>
    Private WorkingInstructionStep As Integer
    Private WorkingStepTemperature As Integer

    Public Property Action() As ActionValue Implements IEditActionDialog.Action
        Get
            Return mAction
        End Get
        Set(ByVal value As ActionValue)
            mAction = value
        End Set
    End Property

    Public Property ActionCountIndex() As Integer Implements IEditActionDialog.ActionCountIndex
        Get
            Return mActionCountIndex
        End Get
        Set(ByVal value As Integer)
            mActionCountIndex = value
        End Set
    End Property

    Public Property ActionStep() As Integer Implements IEditActionDialog.ActionStep
        Get
            Return mActionStep
        End Get
        Set(ByVal value As Integer)
            mActionStep = value
        End Set
    End Property

    Public Property MaximumAllowableStep() As Integer Implements IEditActionDialog.MaximumAllowableStep
        Get
            Return mMaximumAllowableStep
        End Get
        Set(ByVal value As Integer)
            mMaximumAllowableStep = value
        End Set
    End Property

    Public Property OwnerForm() As System.Windows.Forms.Form Implements IEditActionDialog.OwnerForm
        Get
            Return mOwnerForm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            mOwnerForm = value
        End Set
    End Property

    Private mActionStep As Integer
    Private mActionCountIndex As Integer
    Private mMaximumAllowableStep As Integer
    Private mAction As ActionValue
    Private mOwnerForm As Form
    Private mSegmentFunctions As List(Of VelmeRel.Algorithms.polynomial)

    ''' <summary>
    ''' Hides Form.ShowDialog, so the controls are loaded only when it is called through this type
    ''' or IEditActionDialog.
    ''' </summary>
    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IEditActionDialog.ShowDialog

        Select Case mAction

            Case ActionValue.Measurement
                rbtMeasurement.Checked = True

            Case ActionValue.BlowerOn
                rbtBlowerOn.Checked = True

            Case ActionValue.BlowerOff
                rbtBlowerOff.Checked = True

            Case ActionValue.ExhaustOn
                rbtExhaustOn.Checked = True

            Case ActionValue.ExhaustOff
                rbtExhaustOff.Checked = True

            Case ActionValue.BlowerAndExhaustOn
                rbtBlowerAndExhaustOn.Checked = True

            Case ActionValue.BlowerAndExhaustOff
                rbtBlowerAndExhaustOff.Checked = True

        End Select

        ' Maximum is set before Value because NumericUpDown throws when Value is outside
        ' Minimum..Maximum. For the same reason, ManageStepTemperature sets the temperature range
        ' before the temperature is assigned.
        nudInstructionStep.Maximum = mMaximumAllowableStep
        nudInstructionStep.Value = mActionStep
        ManageStepTemperature()
        nudStepTemperature.Value = ProfileTemperature(mActionStep)
        Me.ActiveControl = nudInstructionStep
        ' For example, BlowerOn, index 2, step 15 on a segment giving 120 produces "Edit BlowerOn
        ' 2 at Step 15, 120°C". The enum name is used as it stands.
        Me.Text = "Edit " & mAction.ToString & " " & mActionCountIndex.ToString & " at Step " & _
                        mActionStep.ToString & ", " & ProfileTemperature(mActionStep) & "°C"
        Return MyBase.ShowDialog()

    End Function

    ''' <summary>
    ''' Shows the segment around the current step and limits the temperature spinner to it.
    ''' ProfileTemperature is called afterwards, so CurrentProfileSegment ends up as that method's
    ''' choice.
    ''' </summary>
    Private Sub ManageStepTemperature()

        Dim SegmentEndPts As List(Of System.Drawing.Point) = _
                Me.SegmentEndPoints(nudInstructionStep.Value)

        Select Case SegmentEndPts.Count

            ' One point means the step lies on a segment boundary. The temperature is then fixed
            ' by the step, so the spinner is disabled and given fixed wide limits that can hold
            ' the boundary value.
            Case 1

                lblStartPoint.Text = "Start Point" & vbLf & vbLf & "n/a"
                lblEndPoint.Text = "End Point" & vbLf & vbLf & "n/a"
                nudStepTemperature.Minimum = -75
                nudStepTemperature.Maximum = 325
                nudStepTemperature.Enabled = False

            ' The step lies inside a segment, so the temperature range runs between the two
            ' endpoint temperatures. For endpoints (10, 150) and (20, 25), the range is 25 to 150.
            Case 2

                lblStartPoint.Visible = True
                lblEndPoint.Visible = True

                lblStartPoint.Text = "Start Point" & vbLf & vbLf & "(" & SegmentEndPts(0).X & _
                    ", " & SegmentEndPts(0).Y & ")"
                lblEndPoint.Text = "End Point" & vbLf & vbLf & "(" & SegmentEndPts(1).X & _
                    ", " & SegmentEndPts(1).Y & ")"
                nudStepTemperature.Minimum = Math.Min(SegmentEndPts(0).Y, SegmentEndPts(1).Y)
                nudStepTemperature.Maximum = Math.Max(SegmentEndPts(0).Y, SegmentEndPts(1).Y)
                nudStepTemperature.Enabled = True


        End Select

    End Sub

    ''' <summary>
    ''' Scans the segments in list order and returns at the first match. A step equal to domainMin
    ''' or domainMax gives one point. A step strictly inside a segment gives its start and end
    ''' points. With domain 10..20, step 10 gives (10, eval(10)) and step 15 gives both ends. The
    ''' evaluated temperatures are converted to Integer for Point.
    ''' </summary>
    Private Function SegmentEndPoints(ByVal profileStep As Integer) As List(Of System.Drawing.Point)

        Dim retVal As List(Of System.Drawing.Point)

        For index = 0 To mSegmentFunctions.Count - 1

            If profileStep = mSegmentFunctions(index).domainMin Then

                retVal = New List(Of System.Drawing.Point)
                retVal.Add(New System.Drawing.Point(mSegmentFunctions(index).domainMin, _
                mSegmentFunctions(index).eval(mSegmentFunctions(index).domainMin)))
                CurrentProfileSegment = Nothing

            ElseIf profileStep = mSegmentFunctions(index).domainMax Then

                retVal = New List(Of System.Drawing.Point)
                retVal.Add(New System.Drawing.Point(mSegmentFunctions(index).domainMax, _
                    mSegmentFunctions(index).eval(mSegmentFunctions(index).domainMax)))
                CurrentProfileSegment = Nothing

            ElseIf profileStep > mSegmentFunctions(index).domainMin And _
                         profileStep < mSegmentFunctions(index).domainMax Then

                CurrentProfileSegment = mSegmentFunctions(index)

                retVal = New List(Of System.Drawing.Point)
                retVal.Add(New System.Drawing.Point(mSegmentFunctions(index).domainMin, _
                    mSegmentFunctions(index).eval(mSegmentFunctions(index).domainMin)))
                retVal.Add(New System.Drawing.Point(mSegmentFunctions(index).domainMax, _
                    mSegmentFunctions(index).eval(mSegmentFunctions(index).domainMax)))

            End If

            ' retVal stays Nothing until a segment matches, so the first matching segment wins. At
            ' a boundary shared by two segments, the earlier segment's domainMax match is used.
            If Not (retVal Is Nothing) Then Return retVal

        Next

    End Function

    ''' <summary>
    ''' Solves temperature = coeff(0) + coeff(1) * step for the step, using only those two
    ''' coefficients of CurrentProfileSegment. With coeff(0) = 20, coeff(1) = 5 and temperature 72,
    ''' the result is 52 / 5 = 10.4, which is stored as 10.
    ''' </summary>
    Private Function ProfileStep(ByVal ProfileTemperature As Integer) As Integer

        ' A flat segment has the same temperature at every step, so the current step is kept.
        If CurrentProfileSegment.coeff(1) = 0 Then Return CInt(nudInstructionStep.Value)

        Return (ProfileTemperature - CurrentProfileSegment.coeff(0)) / _
            CurrentProfileSegment.coeff(1)

    End Function

    ''' <summary>
    ''' Evaluates the first segment whose closed domain holds the step and converts the result to
    ''' Integer. It also sets CurrentProfileSegment, which ProfileStep relies on later, so callers
    ''' run it after SegmentEndPoints.
    ''' </summary>
    Private Function ProfileTemperature(ByVal ProfileStep As Integer) As Integer

        For index = 0 To mSegmentFunctions.Count - 1

            If ProfileStep >= mSegmentFunctions(index).domainMin And _
                ProfileStep <= mSegmentFunctions(index).domainMax Then

                CurrentProfileSegment = mSegmentFunctions(index)
                Return (mSegmentFunctions(index).eval(ProfileStep))

            End If

        Next


    End Function

    Public Sub New(ByVal SegmentFunctions As List(Of VelmeRel.Algorithms.polynomial))

        ' InitializeComponent must run first, because the AddHandler calls below need the radio
        ' buttons to exist.
        Me.InitializeComponent()

        ' The list reference is kept, not copied, so the caller's segments are the ones evaluated.
        mSegmentFunctions = SegmentFunctions

        ToolSelectColor = Color.LightSkyBlue

        myToolTip = New ToolTip
        ' All seven buttons share the two handlers below. Adding a button means wiring it here as
        ' well.
        AddHandler rbtMeasurement.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerOff.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtExhaustOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtExhaustOff.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerAndExhaustOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerAndExhaustOff.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtMeasurement.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtBlowerOn.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtBlowerOff.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtExhaustOn.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtExhaustOff.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtBlowerAndExhaustOn.CheckedChanged, AddressOf ToolButton_CheckedChanged
        AddHandler rbtBlowerAndExhaustOff.CheckedChanged, AddressOf ToolButton_CheckedChanged

    End Sub

    Dim myToolTip As ToolTip

    Private Sub ToolButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only controls named with the rbt prefix (any case) get a tooltip. The text comes from
        ' the rest of the name, passed through _String.FromCamelCase. Any result starting with
        ' Blower gets every Blower replaced with the longer label.
        If sender.Name.ToString.ToLower.StartsWith("rbt") Then
            Dim ActionName As String = _String.FromCamelCase(sender.Name.ToString.Remove(0, 3))
            If ActionName.StartsWith("Blower") Then ActionName = ActionName.Replace("Blower", "Blower / CoolBoost")
            myToolTip.SetToolTip(sender, ActionName)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the newly checked and the unchecked button, so the highlight
    ''' moves with the selection.
    ''' </summary>
    Private Sub ToolButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim btn As RadioButton = DirectCast(sender, RadioButton)

        If btn.Checked Then

            btn.BackColor = ToolSelectColor

        Else

            btn.BackColor = Color.FromKnownColor(KnownColor.Control)

        End If
    End Sub

    ''' <summary>
    ''' The text is selected so typing replaces it. OK and AcceptButton are switched off so Return
    ''' reaches the KeyDown handler rather than closing the dialog. Leave switches both back on.
    ''' </summary>
    Private Sub nudInstructionStep_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInstructionStep.Enter
        WorkingInstructionStep = nudInstructionStep.Text
        nudInstructionStep.Select(0, nudInstructionStep.Text.Length)
        Me.AcceptButton = Nothing
        Me.OK_Button.Enabled = False

    End Sub

    Private Sub nudInstructionStep_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInstructionStep.TextChanged
        ' The Focused test keeps changes made from code, such as from nudStepTemperature_Leave,
        ' from turning the box yellow.
        If nudInstructionStep.Focused And _
                WorkingInstructionStep.ToString <> nudInstructionStep.Text Then
            nudInstructionStep.BackColor = Color.Yellow
            Me.AcceptButton = Nothing
        Else
            nudInstructionStep.BackColor = Color.White
        End If
    End Sub

    Private Sub nudInstructionStep_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInstructionStep.Leave

        If (Not IsNumeric(nudInstructionStep.Text)) Then
            nudInstructionStep.Text = WorkingInstructionStep.ToString
            nudInstructionStep.Value = WorkingInstructionStep
            nudInstructionStep.Refresh()
        End If

        nudInstructionStep.BackColor = Color.White

        ' The temperature range is reset before the value, so the new temperature fits.
        ' ProfileTemperature also moves CurrentProfileSegment to the new step's segment.
        ManageStepTemperature()
        nudStepTemperature.Value = ProfileTemperature(nudInstructionStep.Value)

        Me.AcceptButton = Me.OK_Button
        Me.OK_Button.Enabled = True

    End Sub

    Private Sub nudInstructionStep_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles nudInstructionStep.KeyDown
        ' Return runs the Leave logic without moving focus, so the edit is applied and OK becomes
        ' available again.
        If e.KeyCode = Keys.Return Then
            nudInstructionStep_Leave(sender, e)
        End If
    End Sub

    Private Sub nudStepTemperature_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStepTemperature.Enter
        WorkingStepTemperature = nudStepTemperature.Text
        nudStepTemperature.Select(0, nudStepTemperature.Text.Length)
        Me.OK_Button.Enabled = False
        Me.AcceptButton = Nothing
    End Sub

    Private Sub nudStepTemperature_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStepTemperature.TextChanged
        If (nudStepTemperature.Focused And _
                WorkingStepTemperature.ToString <> nudStepTemperature.Text) Then
            nudStepTemperature.BackColor = Color.Yellow
            Me.AcceptButton = Nothing
        Else
            nudStepTemperature.BackColor = Color.White
        End If
    End Sub

    Private Sub nudStepTemperature_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStepTemperature.Leave

        If (Not IsNumeric(nudStepTemperature.Text)) Then
            nudStepTemperature.Text = WorkingStepTemperature.ToString
            nudStepTemperature.Value = WorkingStepTemperature
            nudStepTemperature.Refresh()
        End If

        nudStepTemperature.BackColor = Color.White


        ' The step is derived from the typed temperature. The temperature is then recomputed from
        ' that whole step, so the displayed value is one the profile reaches. With coeff(0) = 20
        ' and coeff(1) = 5, typing 72 gives step 10 and shows 70.
        nudInstructionStep.Value = ProfileStep(nudStepTemperature.Value)
        WorkingStepTemperature = ProfileTemperature(nudInstructionStep.Value)
        nudStepTemperature.Value = WorkingStepTemperature

        Me.OK_Button.Enabled = True
        Me.AcceptButton = Me.OK_Button

    End Sub

    Private Sub nudStepTemperature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles nudStepTemperature.KeyDown
        ' Same as the step spinner: Return applies the temperature edit in place.
        If e.KeyCode = Keys.Return Then
            nudStepTemperature_Leave(sender, e)
        End If
    End Sub

End Class
