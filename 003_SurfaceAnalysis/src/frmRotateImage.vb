''' <summary>
''' Concrete class for frmRotateImage; used to rotate an image.
''' </summary>
''' <remarks></remarks>
Public Class frmRotateImage
    Implements IfrmRotateImage

#Region "Member variables"
    ''' <summary>
    ''' Identifies if the rotation direction is clockwise or counter-clockwise.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DirectionValue

        ''' <summary>
        ''' Represents a clockwise direction.
        ''' </summary>
        ''' <remarks></remarks>
        Clockwise

        ''' <summary>
        ''' Represents a counter-clockwise direction.
        ''' </summary>
        ''' <remarks></remarks>
        CounterClockwise
    End Enum

    Private mDirection As DirectionValue
    Private advnudAngle As VelmeRel.Controls.AdvancedNumericUpDown
    Private mAngle As Single
    Private minAngle As Single
    Private maxAngle As Single
#End Region

#Region "Event handlers"

    ''' <summary>
    ''' Closes the window.
    ''' </summary>
    ''' <param name="sender">An Object that identifies the sender of this event.</param>
    ''' <param name="e">An EventArgs that contains the event data.</param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbtClockwise.Checked = True Then
            Me.mDirection = DirectionValue.Clockwise
        Else
            Me.mDirection = DirectionValue.CounterClockwise
        End If
        ' The angle is read from the replacement control, since nudAngle is no longer on the form.
        Me.mAngle = Convert.ToSingle(Me.advnudAngle.Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the window.
    ''' </summary>
    ''' <param name="sender">An Object that identifies the sender of this event.</param>
    ''' <param name="e">An EventArgs that contains the event data.</param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Property procedures"
    ''' <summary>
    ''' Identifies whether the rotation direction is clockwise or counter-clockwise.
    ''' </summary>
    ''' <value>A DirectionValue.</value>
    ''' <returns>A DirectionValue.</returns>
    ''' <remarks></remarks>
    Public Property Direction() As DirectionValue Implements IfrmRotateImage.Direction
        Set(ByVal value As DirectionValue)
            mDirection = value
            rbtClockwise.Checked = (value = DirectionValue.Clockwise)
            rbtCounterClockwise.Checked = (value <> DirectionValue.Clockwise)
        End Set

        Get
            Return mDirection
        End Get
    End Property

    ''' <summary>
    ''' Identifies the angle of rotation.
    ''' </summary>
    ''' <value>A Single.</value>
    ''' <returns>A Single.</returns>
    ''' <exception cref="ArgumentOutOfRangeException">This exception will occur if a value outside the valid range is assigned to Angle.</exception>
    ''' <remarks></remarks>
    Public Property Angle() As Single Implements IfrmRotateImage.Angle
        Set(ByVal value As Single)
            ' Bounds are inclusive and match the angle box's range, 0.1 to 359.9; a rejected value
            ' leaves mAngle unchanged.
            If value < minAngle OrElse value > maxAngle Then
                Throw New ArgumentOutOfRangeException("Angle", "The allowable range for the Angle property is [" & minAngle & "," & _
                    maxAngle & "].")
            Else
                mAngle = value
                Me.advnudAngle.Value = Me.mAngle
            End If
        End Set

        Get
            Return mAngle
        End Get
    End Property
#End Region

#Region "Public methods"
    ''' <summary>
    ''' Displays the Rotate Image window to the user.
    ''' </summary>
    ''' <returns>The DialogResult that is selected by the user.</returns>
    ''' <remarks></remarks>
    Public Overloads Function ShowDialog() As DialogResult Implements IfrmRotateImage.ShowDialog
        Return MyBase.ShowDialog()
    End Function
#End Region

#Region "Public constructor"
    ''' <summary>
    ''' Constructs a frmRotateImage.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.advnudAngle = New VelmeRel.Controls.AdvancedNumericUpDown
        AddHandler Me.advnudAngle.KeyDown, AddressOf advnudAngle_KeyDown
        AddHandler Me.advnudAngle.Enter, AddressOf advnudAngle_Enter
        AddHandler Me.advnudAngle.Validating, AddressOf advnudAngle_Validating
        Me.advnudAngle.Location = Me.nudAngle.Location
        Me.advnudAngle.Size = Me.nudAngle.Size
        Me.advnudAngle.DecimalPlaces = Me.nudAngle.DecimalPlaces
        ' The designer NumericUpDown is swapped out; the replacement takes over its place, size
        ' and decimal places, so only advnudAngle is read or validated from here on.
        Me.Controls.Remove(Me.nudAngle)
        Me.Controls.Add(Me.advnudAngle)
        Me.minAngle = 0.1
        Me.maxAngle = 359.9
        Me.mAngle = 45
        ' Minimum and Maximum are set before Value so the start value of 45 is checked against 0.1
        ' to 359.9 rather than the designer's 1 to 359.
        Me.advnudAngle.Minimum = Me.minAngle
        Me.advnudAngle.Maximum = Me.maxAngle
        Me.advnudAngle.Value = Me.mAngle


        ' mDirection still holds its default here, Clockwise, so the clockwise button is the one
        ' checked at construction.
        If mDirection = DirectionValue.Clockwise Then
            rbtClockwise.Checked = True
        Else
            rbtCounterClockwise.Checked = True
        End If

        Me.ActiveControl = Me.advnudAngle
    End Sub

    Private Sub advnudAngle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' This form sets no CancelButton, so Escape in the angle box is routed to the Cancel
        ' handler by hand.
        If e.KeyCode = Keys.Escape Then
            Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub

#End Region

    Private Sub advnudAngle_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all the text lets a typed value replace the old one instead of being inserted
        ' into it.
        Me.advnudAngle.Select(0, advnudAngle.Text.Length)
    End Sub

    Private Sub advnudAngle_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Non-numeric text is put back to the last accepted Value, and focus is allowed to leave.
        If Not IsNumeric(Me.advnudAngle.EnteredText) Then
            Me.advnudAngle.Text = CStr(Me.advnudAngle.Value)
        ElseIf CSng(Me.advnudAngle.EnteredText) < minAngle Or CSng(Me.advnudAngle.EnteredText) > maxAngle Then
            e.Cancel = True
            MessageBox.Show("Enter a valid rotation value between " & minAngle.ToString("F" & Me.advnudAngle.DecimalPlaces) & " and " & maxAngle.ToString("F" & Me.advnudAngle.DecimalPlaces) & " degrees.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.advnudAngle.Select(0, advnudAngle.Text.Length)
        End If

    End Sub

End Class
