' Dialog for editing one point, whose X is a step and whose Y is a temperature, used through the
' IEditPointDialog interface. The caller builds it with the point's index and its neighbours, then
' sets MinimumStartStep, MaximumEndStep and Point, then calls ShowDialog, which loads those values
' into the two spinners. Only OK writes the spinner values back into Point. Cancel leaves Point as
' the caller set it.
Partial Public Class frmEditPointDialog
  Implements IEditPointDialog

#Region " Member variables "
  Private mPoint As Point
  Private mLabel As String
  Private mMinimumStartStep As Integer
  Private mMaximumEndStep As Integer
  Private mPointIndex As Integer
#End Region

#Region " Class Properties "

  Public Sub New(ByVal PointIndex As Integer, ByVal PreviousPoint As Point, ByVal NextPoint As Point)
    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Save the point index
    mPointIndex = PointIndex
    ' Point.IsEmpty is true only for (0, 0), so a neighbour at that position counts as absent and
    ' its label is hidden.
    If Not PreviousPoint.IsEmpty Then
      lblPreviousPoint.Text = "Previous" & vbLf & "Point:" & vbLf & "(" & _
          PreviousPoint.X & ", " & PreviousPoint.Y & ")"
    Else
      lblPreviousPoint.Visible = False
    End If
    If Not NextPoint.IsEmpty Then
      lblNextPoint.Text = "Next" & vbLf & "Point:" & vbLf & "(" & _
          NextPoint.X & ", " & NextPoint.Y & ")"
    Else
      lblNextPoint.Visible = False
    End If
    ' Appends the index to the designer caption, so "Edit" with index 3 becomes "Edit 3".
    Text = Text & " " & PointIndex.ToString
    AddHandler OK_Button.Click, AddressOf OK_Button_Click
  End Sub

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' The result is captured only here, so Point holds the user's edit only after OK is pressed.
    mPoint = New Point(CInt(nudPointStep.Value), CInt(nudPointTemperature.Value))
    DialogResult = Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  Public Property MaximumEndStep() As Integer Implements IEditPointDialog.MaximumEndStep
    Get
      Return mMaximumEndStep
    End Get
    Set(ByVal Value As Integer)
      mMaximumEndStep = Value
    End Set
  End Property

  Public Property MinimumStartStep() As Integer Implements IEditPointDialog.MinimumStartStep
    Get
      Return mMinimumStartStep
    End Get
    Set(ByVal Value As Integer)
      mMinimumStartStep = Value
    End Set
  End Property

  Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IEditPointDialog.ShowDialog

    ' Equal bounds allow exactly one step, so the step spinner is locked and only the temperature
    ' can change.
    If mMinimumStartStep = mMaximumEndStep Then
      nudPointStep.Enabled = False
    End If
    nudPointStep.Minimum = mMinimumStartStep
    nudPointStep.Maximum = mMaximumEndStep
    ' NumericUpDown throws when Value falls outside Minimum to Maximum, so X must lie within the
    ' step bounds and Y within the temperature spinner's range.
    nudPointStep.Value = mPoint.X
    nudPointTemperature.Value = mPoint.Y
    Return MyBase.ShowDialog()
  End Function

  Public Property Point() As System.Drawing.Point Implements IEditPointDialog.Point
    Get
      Return mPoint
    End Get
    Set(ByVal Value As Point)
      mPoint = Value
    End Set
  End Property
#End Region

End Class
