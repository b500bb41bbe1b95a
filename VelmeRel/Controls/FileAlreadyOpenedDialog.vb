Namespace VelmeRel.Controls

    ''' <summary>
    ''' Asks what to do when a file is opened that is already open: close the open window and
    ''' reopen, open a copy under a new version number, go to the open window, or cancel.
    ''' </summary>
    Public Class FileAlreadyOpenedDialog
        Inherits Form

        ''' <summary>
        ''' Button i is tagged CType(i, ResultValue), so these members must keep the same order as
        ''' the Labels array.
        ''' </summary>
        Public Enum ResultValue
            Close
            IncrementVersion
            GoToAlreadyOpened
            Cancel
        End Enum

        ''' <summary>
        ''' CInt of a member indexes mButtons, so this enum must keep the same order as ResultValue.
        ''' </summary>
        Public Enum DefaultActionValue
            Close
            IncrementVersion
            GoToAlreadyOpened
            Cancel
        End Enum

        Private ReadOnly lblMessage As New Label
        Private ReadOnly mButtons As New List(Of Button)
        Private mResult As ResultValue = ResultValue.Cancel

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            Text = "File Already Open"
            ClientSize = New Size(460, 130)
            lblMessage.SetBounds(12, 12, 436, 70)
            Controls.Add(lblMessage)
            ' Parallel to ResultValue: "Close and Reopen" stands for Close, and so on, down to
            ' Cancel.
            Dim Labels() As String = {"Close and Reopen", "Open New Version", "Go To Open Window", "Cancel"}
            For i As Integer = 0 To 3
                Dim b As New Button
                b.Text = Labels(i)
                b.Tag = CType(i, ResultValue)
                ' Buttons are 110 px apart. The last one sits at x=342 and ends at 446, inside the
                ' 460 px client width.
                b.SetBounds(12 + i * 110, 94, 104, 26)
                AddHandler b.Click, AddressOf Button_Click
                mButtons.Add(b)
                Controls.Add(b)
            Next
            ' Escape clicks the Cancel button, which goes through Button_Click like the others.
            CancelButton = mButtons(3)
        End Sub

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            mResult = CType(CType(sender, Button).Tag, ResultValue)
            ' Every button closes the dialog with OK. The real choice is read from mResult.
            DialogResult = DialogResult.OK
        End Sub

        Public Overloads Function ShowDialog(ByVal Filename As String, ByVal DefaultAction As DefaultActionValue) As ResultValue
            lblMessage.Text = """" & Filename & """ is already open." & vbCrLf & "What would you like to do?"
            AcceptButton = mButtons(CInt(DefaultAction))
            ' The default button gets the focus as well as the Enter key.
            ActiveControl = mButtons(CInt(DefaultAction))
            ' Reset each time, so closing with the title bar's close box returns Cancel rather
            ' than an earlier choice.
            mResult = ResultValue.Cancel
            MyBase.ShowDialog()
            Return mResult
        End Function
    End Class

End Namespace
