' Modal dialog that asks which range of steps to delete instructions from, for one kind of profile
' action. The caller sets Instruction, StartingStep and EndingStep, then calls ShowDialog, which
' titles the form and loads the two spinners. The step properties are updated only when OK is
' pressed, so a cancelled dialog leaves the caller's range as it was.
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Utility

Public Class frmDeleteActionsDialog
    Implements IDeleteActionsDialog

    ''' <summary>
    ''' Within this class, the action kind is read only to build the window title.
    ''' </summary>
    Private mInstruction As InputProfileAction.ActionValue
    Private mStartingStep As Integer
    Private mEndingStep As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' CInt rounds a fractional spinner value to the nearest integer, and exact halves go to
        ' the even number.
        mStartingStep = CInt(nudStartingStep.Value)
        mEndingStep = CInt(nudEndingStep.Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IDeleteActionsDialog.ShowDialog
        ' The enum member's name is converted from camel case to make the title readable.
        Me.Text = "Delete " & _String.FromCamelCase(mInstruction.ToString) & " Instructions"
        ' A NumericUpDown throws ArgumentOutOfRangeException for a value outside its Minimum and
        ' Maximum, so the caller's steps must fit the spinners' limits.
        nudStartingStep.Value = mStartingStep
        nudEndingStep.Value = mEndingStep

        Return MyBase.ShowDialog()
    End Function

    Public Property EndingStep() As Integer Implements IDeleteActionsDialog.EndingStep
        Get
            Return mEndingStep
        End Get
        Set(ByVal value As Integer)
            mEndingStep = value
        End Set
    End Property

    Public Property Instruction() As VelmeRel.ThermalProfile.InputProfileAction.ActionValue Implements IDeleteActionsDialog.Instruction
        Get
            Return mInstruction
        End Get
        Set(ByVal value As VelmeRel.ThermalProfile.InputProfileAction.ActionValue)
            mInstruction = value
        End Set
    End Property

    Public Property StartingStep() As Integer Implements IDeleteActionsDialog.StartingStep
        Get
            Return mStartingStep
        End Get
        Set(ByVal value As Integer)
            mStartingStep = value
        End Set
    End Property

End Class
