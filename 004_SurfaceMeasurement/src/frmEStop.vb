''' <summary>
''' The emergency-stop notice: shown over every window while the stop is active, with an
''' acknowledgement that silences the alarm and a way to end the program.
''' </summary>
Public Class frmEStop
    Inherits Form
    Implements IfrmEStop

    ''' <summary>
    ''' Raised only by the End Program button. The form does not close or hide itself, so the
    ''' handler decides how the program ends.
    ''' </summary>
    Public Event EndProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Implements IfrmEStop.EndProgram_Click

    ''' <summary>
    ''' Cleared by the acknowledgement, so later activations stay silent until an owner sets
    ''' BeepOnActivation to True again.
    ''' </summary>
    Private mBeepOnActivation As Boolean
    Private WithEvents btnAlarmAcknowledge As New Button
    Private WithEvents btnEndProgram As New Button

    ''' <summary>
    ''' With no control box and no taskbar entry, the window offers no close button; the two buttons
    ''' and its owner's calls are its only controls.
    ''' </summary>
    Public Sub New()
        Text = "Emergency Stop"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        BackColor = Color.Red
        ClientSize = New Size(360, 150)
        ' The message fills the top 100 pixels at full width. The buttons sit below it, at y 110.
        Dim lbl As New Label With {.Text = "EMERGENCY STOP" & ControlChars.Lf & "Release the emergency stop to continue.", _
                                   .ForeColor = Color.White, .Font = New Font(Font.FontFamily, 14, FontStyle.Bold), _
                                   .TextAlign = ContentAlignment.MiddleCenter}
        lbl.SetBounds(0, 0, 360, 100)
        btnAlarmAcknowledge.Text = "Acknowledge Alarm"
        btnAlarmAcknowledge.BackColor = SystemColors.Control
        btnAlarmAcknowledge.SetBounds(40, 110, 130, 28)
        btnEndProgram.Text = "End Program"
        btnEndProgram.BackColor = SystemColors.Control
        btnEndProgram.SetBounds(190, 110, 130, 28)
        Controls.AddRange(New Control() {lbl, btnAlarmAcknowledge, btnEndProgram})
    End Sub

    Public Property BeepOnActivation() As Boolean Implements IfrmEStop.BeepOnActivation
        Get
            Return mBeepOnActivation
        End Get
        Set(ByVal value As Boolean)
            mBeepOnActivation = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the button's own Visible, with no separate field. As with any WinForms
    ''' control, the getter reads False while the form itself is hidden.
    ''' </summary>
    Public Property AlarmAcknowledgeVisible() As Boolean Implements IfrmEStop.AlarmAcknowledgeVisible
        Get
            Return btnAlarmAcknowledge.Visible
        End Get
        Set(ByVal value As Boolean)
            btnAlarmAcknowledge.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Activated fires every time the window regains focus, so the alarm beeps once on each return
    ''' until it is acknowledged.
    ''' </summary>
    Private Sub frmEStop_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If mBeepOnActivation Then Beep()
    End Sub

    ''' <summary>Acknowledging silences the alarm; the notice stays until the stop is cleared.</summary>
    Private Sub btnAlarmAcknowledge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlarmAcknowledge.Click
        ' Silences later activations and hides the button so it can't be pressed twice. The window
        ' stays up and TopMost.
        mBeepOnActivation = False
        btnAlarmAcknowledge.Visible = False
    End Sub

    Private Sub btnEndProgram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEndProgram.Click
        ' Passes the button's event arguments on, with the form as sender.
        RaiseEvent EndProgram_Click(Me, e)
    End Sub

#Region " IfrmEStop members a Form already has "
    ''' <summary>
    ''' These private implementations map the interface members onto the inherited Form members, so
    ''' a caller holding only an IfrmEStop gets the form's own behaviour.
    ''' </summary>
    Private Sub IfrmEStop_Hide() Implements IfrmEStop.Hide
        Hide()
    End Sub
    Private Sub IfrmEStop_Close() Implements IfrmEStop.Close
        Close()
    End Sub
    Private Property IfrmEStop_Visible() As Boolean Implements IfrmEStop.Visible
        Get
            Return Visible
        End Get
        Set(ByVal value As Boolean)
            Visible = value
        End Set
    End Property
    Private Property IfrmEStop_TopMost() As Boolean Implements IfrmEStop.TopMost
        Get
            Return TopMost
        End Get
        Set(ByVal value As Boolean)
            TopMost = value
        End Set
    End Property
    Private Function IfrmEStop_ShowDialog() As DialogResult Implements IfrmEStop.ShowDialog
        Return ShowDialog()
    End Function
    ''' <summary>
    ''' The overload with an owner keeps the dialog modal to that owner window.
    ''' </summary>
    Private Function IfrmEStop_ShowDialog(ByVal Owner As IWin32Window) As DialogResult Implements IfrmEStop.ShowDialog
        Return ShowDialog(Owner)
    End Function
#End Region
End Class
