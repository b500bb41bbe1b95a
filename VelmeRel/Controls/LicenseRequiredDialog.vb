Namespace VelmeRel.Controls

    ''' <summary>Tells the user that the application has no valid licence, with the details of the refusal.</summary>
    Public Interface ILicenseRequiredDialog
        ''' <summary>
        ''' The caller fills these values in before ShowDialog, and the dialog turns them into its
        ''' message.
        ''' </summary>
        Property ApplicationName() As String
        Property ApplicationVersion() As System.Version
        Property ErrorCode() As Integer
        Property ErrorMessage() As String
        Property ExpirationDate() As Date
        Property Expired() As Boolean
        Property Stage() As Integer
        Function ShowDialog() As DialogResult
    End Interface

    Public Class LicenseRequiredDialog
        Inherits Form
        Implements ILicenseRequiredDialog

        Private ReadOnly lblMessage As New Label
        Private ReadOnly btnClose As New Button

        Public Sub New()
            Me.Text = "License Required"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ClientSize = New Size(420, 200)
            lblMessage.SetBounds(12, 12, 396, 140)
            btnClose.Text = "Close"
            ' The only button answers Cancel, which Escape also triggers through CancelButton.
            btnClose.DialogResult = DialogResult.Cancel
            btnClose.SetBounds(333, 164, 75, 24)
            Me.CancelButton = btnClose
            Me.Controls.AddRange(New Control() {lblMessage, btnClose})
        End Sub

        ''' <summary>
        ''' These must be set before the dialog is shown, because OnLoad reads them once; later
        ''' changes are not shown.
        ''' </summary>
        Public Property ApplicationName() As String Implements ILicenseRequiredDialog.ApplicationName
        Public Property ApplicationVersion() As System.Version Implements ILicenseRequiredDialog.ApplicationVersion
        Public Property ErrorCode() As Integer Implements ILicenseRequiredDialog.ErrorCode
        Public Property ErrorMessage() As String Implements ILicenseRequiredDialog.ErrorMessage
        Public Property ExpirationDate() As Date Implements ILicenseRequiredDialog.ExpirationDate
        Public Property Expired() As Boolean Implements ILicenseRequiredDialog.Expired
        Public Property Stage() As Integer Implements ILicenseRequiredDialog.Stage

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            ' With no version, only the name is shown before the fixed wording.
            Dim text As String = ApplicationName & " " & If(ApplicationVersion Is Nothing, "", ApplicationVersion.ToString) & _
                " requires a valid license." & vbCrLf & vbCrLf
            ' The expiry line appears only when Expired is set. The date uses the current
            ' culture's short date format.
            If Expired Then
                text &= "The license expired on " & ExpirationDate.ToShortDateString & "." & vbCrLf
            End If
            ' For example, ErrorCode 5 and Stage 2 end the message with "(Error 5, stage 2)" on a
            ' line after ErrorMessage.
            text &= ErrorMessage & vbCrLf & "(Error " & ErrorCode & ", stage " & Stage & ")"
            lblMessage.Text = text
        End Sub

        ''' <summary>
        ''' Private, so interface callers reach Form.ShowDialog without a second public ShowDialog
        ''' on the class.
        ''' </summary>
        Private Function ILicenseRequiredDialog_ShowDialog() As DialogResult Implements ILicenseRequiredDialog.ShowDialog
            Return Me.ShowDialog()
        End Function
    End Class

End Namespace
