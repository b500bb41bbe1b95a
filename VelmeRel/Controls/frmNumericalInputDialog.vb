Namespace VelmeRel.Controls

    Public Interface IfrmNumericalInputDialog
        ''' <summary>
        ''' Decimal like NumericUpDown's own range, while Value itself is a Single.
        ''' </summary>
        Property Minimum() As Decimal
        Property Maximum() As Decimal
        Property DecimalPlaces() As Integer
        Property Title() As String
        Property Label() As String
        Property Value() As Single
        Function ShowDialog() As DialogResult
    End Interface

    ''' <summary>Asks for one number between Minimum and Maximum.</summary>
    Public Class frmNumericalInputDialog
        Inherits Form
        Implements IfrmNumericalInputDialog

        Private ReadOnly lblPrompt As New System.Windows.Forms.Label
        ''' <summary>
        ''' All values live in this NumericUpDown; the properties below read and write it directly.
        ''' </summary>
        Private ReadOnly nudValue As New NumericUpDown
        Private ReadOnly OK_Button As New Button
        Private ReadOnly Cancel_Button As New Button

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(260, 90)
            lblPrompt.SetBounds(12, 14, 130, 20)
            nudValue.SetBounds(150, 12, 98, 20)
            OK_Button.Text = "OK"
            OK_Button.DialogResult = DialogResult.OK
            OK_Button.SetBounds(92, 54, 75, 23)
            Cancel_Button.Text = "Cancel"
            Cancel_Button.DialogResult = DialogResult.Cancel
            Cancel_Button.SetBounds(173, 54, 75, 23)
            Controls.AddRange(New Control() {lblPrompt, nudValue, OK_Button, Cancel_Button})
            AcceptButton = OK_Button
            CancelButton = Cancel_Button
        End Sub

        Public Property Minimum() As Decimal Implements IfrmNumericalInputDialog.Minimum
            Get
                Return nudValue.Minimum
            End Get
            Set(ByVal value As Decimal)
                ' Set Minimum and Maximum before Value: NumericUpDown keeps its value within its
                ' range, so a Value set first may be clamped to the old range, 0 to 100 by
                ' default.
                nudValue.Minimum = value
            End Set
        End Property

        Public Property Maximum() As Decimal Implements IfrmNumericalInputDialog.Maximum
            Get
                Return nudValue.Maximum
            End Get
            Set(ByVal value As Decimal)
                nudValue.Maximum = value
            End Set
        End Property

        Public Property DecimalPlaces() As Integer Implements IfrmNumericalInputDialog.DecimalPlaces
            Get
                Return nudValue.DecimalPlaces
            End Get
            Set(ByVal value As Integer)
                ' Also fixes how many decimals the box shows and accepts.
                nudValue.DecimalPlaces = value
            End Set
        End Property

        Public Property Title() As String Implements IfrmNumericalInputDialog.Title
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property Label() As String Implements IfrmNumericalInputDialog.Label
            Get
                Return lblPrompt.Text
            End Get
            Set(ByVal value As String)
                lblPrompt.Text = value
            End Set
        End Property

        ''' <summary>The number; a value outside the range is brought to its nearer end.</summary>
        Public Property Value() As Single Implements IfrmNumericalInputDialog.Value
            Get
                ' CSng may lose digits beyond about seven significant figures.
                Return CSng(nudValue.Value)
            End Get
            Set(ByVal value As Single)
                ' With the range 0 to 10, 12.5 becomes 10 and -3 becomes 0.
                nudValue.Value = Math.Max(nudValue.Minimum, Math.Min(nudValue.Maximum, CDec(value)))
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides Form.ShowDialog; a caller holding the form as a plain Form runs the base
        ''' method and skips the step below.
        ''' </summary>
        Public Shadows Function ShowDialog() As DialogResult Implements IfrmNumericalInputDialog.ShowDialog
            Dim result As DialogResult = MyBase.ShowDialog()
            ' A number typed and left by clicking OK counts, though the box has not taken it yet.
            Dim typed As Decimal
            ' Goes through the Value setter, so a typed 15 with the range 0 to 10 gives 10; text
            ' that does not parse leaves Value as the box holds it, and Cancel skips this step.
            If result = DialogResult.OK AndAlso Decimal.TryParse(nudValue.Text, typed) Then Value = typed
            Return result
        End Function
    End Class

End Namespace
