' A modal dialog that asks for a block step height, kept in inches and bounded by a minimum and a
' maximum, through one numeric up-down control. The three length fields are the stored state, and
' the property setters check them against each other and keep the control's Minimum, Maximum and
' Value inside the current bounds. ShowDialog clamps the stored height into the control's range
' before showing. OK checks the control value and writes it back to the stored height in inches,
' while Cancel leaves the stored height as it was.
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units

Public Class frmBlockStepHeight
    Implements IfrmBlockStepHeight

    ''' <summary>
    ''' Current height; the StepHeight setter and OK store it in inches, so its unit is the unit the
    ''' control displays.
    ''' </summary>
    Private mStepHeight As Single_w_length
    Private mStepHeightMinimum As Single_w_length
    Private mStepHeightMaximum As Single_w_length

    ''' <summary>
    ''' Defaults are 0.005 to 0.01 inch, starting at 0.008 inch.
    ''' </summary>
    Public Sub New(ByVal FormBorder As FormBorderStyle)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.mStepHeightMinimum = New Single_w_length(0.005F, length.inch)
        Me.mStepHeightMaximum = New Single_w_length(0.01F, length.inch)
        Me.mStepHeight = New Single_w_length(0.008F, length.inch)

        Me.FormBorderStyle = FormBorder
        Me.StartPosition = FormStartPosition.CenterParent
        Me.nudBlockStepHeight.DecimalPlaces = 5
        ' The bounds are set before Value, so the 0.008 start lies inside the range; NumericUpDown
        ' throws if Value falls outside Minimum..Maximum.
        Me.nudBlockStepHeight.Maximum = mStepHeightMaximum.val_as(mStepHeight.unit)
        Me.nudBlockStepHeight.Minimum = mStepHeightMinimum.val_as(mStepHeight.unit)
        Me.nudBlockStepHeight.Value = mStepHeight.val
    End Sub

    Public Property DecimalPlaces() As Integer Implements IfrmBlockStepHeight.DecimalPlaces
        Get
            Return Me.nudBlockStepHeight.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            Me.nudBlockStepHeight.DecimalPlaces = value
        End Set
    End Property
    Public Property StepHeight() As Single_w_length Implements IfrmBlockStepHeight.StepHeight
        Get
            Return New Single_w_length(Me.mStepHeight)
        End Get
        Set(ByVal value As Single_w_length)
            ' The value is rejected outside the current bounds, and the message gives each bound
            ' in the stored height's unit.
            If value < Me.mStepHeightMinimum Then _
                Throw New System.Exception("Step Height must be greater than the minimum value, " & Me.mStepHeightMinimum.val_as(Me.mStepHeight.unit) & " " & Me.mStepHeight.unit.plural_name)
            If value > Me.mStepHeightMaximum Then _
                Throw New System.Exception("Step Height must be less than the maximum value, " & Me.mStepHeightMaximum.val_as(Me.mStepHeight.unit) & " " & Me.mStepHeight.unit.plural_name)
            ' The value is converted to inches so that the stored unit stays inches and matches
            ' the control's display.
            Me.mStepHeight = New Single_w_length(value.val_as(length.inch), length.inch)
            Me.nudBlockStepHeight.Value = mStepHeight.val
        End Set
    End Property
    Public Property StepHeightMinimum() As Single_w_length Implements IfrmBlockStepHeight.StepHeightMinimum
        Get
            Return New Single_w_length(Me.mStepHeightMinimum)
        End Get
        Set(ByVal value As Single_w_length)
            ' The minimum must stay below the maximum, and equal values are rejected.
            If value >= Me.mStepHeightMaximum Then _
                Throw New System.Exception("Step Height Minimum must be less than Step Height Maximum.")
            Me.mStepHeightMinimum = New Single_w_length(value)
            ' Value is raised before Minimum moves, so it stays inside the new range. For example,
            ' a minimum of 0.009 inch moves a control showing 0.008 up to 0.009. The stored height
            ' itself is not changed here.
            If Me.nudBlockStepHeight.Value < mStepHeightMinimum.val_as(Me.mStepHeight.unit) Then _
                Me.nudBlockStepHeight.Value = mStepHeightMinimum.val_as(Me.mStepHeight.unit)
            Me.nudBlockStepHeight.Minimum = mStepHeightMinimum.val_as(Me.mStepHeight.unit)
        End Set
    End Property
    Public Property StepHeightMaximum() As Single_w_length Implements IfrmBlockStepHeight.StepHeightMaximum
        Get
            Return New Single_w_length(Me.mStepHeightMaximum)
        End Get
        Set(ByVal value As Single_w_length)
            ' Mirrors the minimum setter: the maximum must stay above the minimum, and the control
            ' value is pulled down if it now exceeds the maximum.
            If value <= Me.mStepHeightMinimum Then _
                Throw New System.Exception("Step Height Minimum must be less than Step Height Maximum.")
            Me.mStepHeightMaximum = New Single_w_length(value)
            If Me.nudBlockStepHeight.Value > mStepHeightMaximum.val_as(mStepHeight.unit) Then _
                Me.nudBlockStepHeight.Value = mStepHeightMaximum.val_as(mStepHeight.unit)
            Me.nudBlockStepHeight.Maximum = mStepHeightMaximum.val_as(mStepHeight.unit)
        End Set
    End Property
    ''' <summary>
    ''' Shadows MdiParent and Title so the interface can reach the base form members.
    ''' </summary>
    Public Shadows Property MdiParent() As System.Windows.Forms.Form Implements IfrmBlockStepHeight.MdiParent
        Get
            Return MyBase.MdiParent
        End Get
        Set(ByVal Value As System.Windows.Forms.Form)
            MyBase.MdiParent = Value
        End Set
    End Property
    Public Shadows Property Title() As String Implements IfrmBlockStepHeight.Title
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property
    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IfrmBlockStepHeight.ShowDialog
        ' The bound setters can move the range past the stored height, so it is clamped before
        ' display. For example, a stored 0.012 inch with a maximum of 0.01 shows as 0.01.
        Me.nudBlockStepHeight.Value = Math.Min(Math.Max(CDec(Me.mStepHeight.val_as(length.inch())), Me.nudBlockStepHeight.Minimum), Me.nudBlockStepHeight.Maximum)
        Me.ActiveControl = Me.nudBlockStepHeight
        Return MyBase.ShowDialog()
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Rechecks the control value against the bounds in the stored unit before accepting it; on
        ' failure the dialog stays open.
        If (Me.nudBlockStepHeight.Value < Me.mStepHeightMinimum.val_as(Me.mStepHeight.unit) Or _
                Me.nudBlockStepHeight.Value > Me.mStepHeightMaximum.val_as(Me.mStepHeight.unit)) Then
            MessageBox.Show("Enter a valid step height between " & _
                                Me.mStepHeightMinimum.val.ToString() & _
                                " and " & _
                                Me.mStepHeightMaximum.val.ToString() & _
                                ".")
            Return
        End If
        ' Only here does the edited value replace the stored height, which is taken as inches.
        Me.mStepHeight = New Single_w_length(Me.nudBlockStepHeight.Value, length.inch)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub nudBlockStepHeight_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBlockStepHeight.Enter
        ' Selecting all the text on entry lets typing replace the whole value.
        Me.nudBlockStepHeight.Select(0, Me.nudBlockStepHeight.Text.Length)
    End Sub
End Class
