''' <summary>
''' Concrete class for frmShiftImage; used to shift an image.
''' </summary>
''' <remarks></remarks>
Public Class frmShiftImage
    Implements IfrmShiftImage

#Region "Member variables"
    Private mShift As Point
    Private mxMaximum As Integer
    Private myMaximum As Integer
#End Region

#Region "Property procedures"
    ''' <summary>
    ''' Identifies how much the image is shifted in the x-direction and y-direction.
    ''' </summary>
    ''' <value>A Point.</value>
    ''' <returns>A Point.</returns>
    ''' <exception cref="ArgumentOutOfRangeException">This exception will occur if the absolute value of the x shift or y shift exceeds xMaximum or yMaximum.</exception>
    ''' <remarks></remarks>
    Public Property Shift() As Point Implements IfrmShiftImage.Shift
        Set(ByVal value As Point)
            ' The limits apply to the absolute value, so X may range from -mxMaximum to mxMaximum;
            ' X is checked first, and mShift is left unchanged if either check fails.
            If Math.Abs(value.X) > mxMaximum Then
                Throw New ArgumentOutOfRangeException("Shift.X", "X Shift" & value.X.ToString() & " cannot exceed the xMaximum (" & mxMaximum & ")")
            End If
            If Math.Abs(value.Y) > myMaximum Then
                Throw New ArgumentOutOfRangeException("Shift.Y", "Y Shift" & value.Y.ToString() & " cannot exceed the yMaximum (" & myMaximum & ")")
            End If
            mShift = value
        End Set

        Get
            Return mShift
        End Get
    End Property

#End Region

#Region "Event handlers"
    ''' <summary>
    ''' Takes the shift from the boxes and closes the window with OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Shift = New Point(CInt(nudShiftX.Value), CInt(nudShiftY.Value))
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

#Region "Public methods"
    ''' <summary>
    ''' Displays the Shift Image window to the user.
    ''' </summary>
    ''' <returns>The DialogResult that is selected by the user.</returns>
    ''' <remarks></remarks>
    Public Overloads Function ShowDialog() As DialogResult Implements IfrmShiftImage.ShowDialog
        nudShiftX.Focus()
        Return MyBase.ShowDialog()
    End Function
#End Region

#Region "Public constructor"
    ''' <summary>
    ''' Constructs a frmShiftImage.
    ''' </summary>
    ''' <param name="xMaximum">The maximum Shift.X.</param>
    ''' <param name="yMaximum">The maximum Shift.Y.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal xMaximum As Integer, ByVal yMaximum As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If xMaximum < 1 Then
            ' A limit below 1 would leave no room to shift in that direction.
            Throw New ArgumentOutOfRangeException("xMaximum", "xMaximum must be greater than or equal to 1.")
        End If

        If yMaximum < 1 Then
            Throw New ArgumentOutOfRangeException("yMaximum", "yMaximum must be greater than or equal to 1.")
        End If

        Me.mxMaximum = xMaximum
        Me.myMaximum = yMaximum

        ' Each box gets a range symmetric about zero, e.g. xMaximum 50 gives -50 to 50, the same
        ' bounds the Shift setter enforces.
        Me.nudShiftX.Minimum = -1 * Me.mxMaximum
        Me.nudShiftX.Maximum = Me.mxMaximum
        Me.nudShiftY.Minimum = -1 * Me.myMaximum
        Me.nudShiftY.Maximum = Me.myMaximum

        AddHandler Me.OK_Button.Click, AddressOf OK_Button_Click
    End Sub
#End Region

    Private Sub nudShiftX_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudShiftX.Enter
        ' The length of Value's text includes any minus sign, e.g. -12 selects 3 characters, so
        ' typing replaces the whole entry.
        Me.nudShiftX.Select(0, Me.nudShiftX.Value.ToString.Length)
    End Sub

    Private Sub nudShiftY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudShiftY.Enter
        Me.nudShiftY.Select(0, Me.nudShiftY.Value.ToString.Length)
    End Sub
End Class
