Namespace VelmeRel.Controls

    Public Interface iYesNoToAllDialog
        ''' <summary>
        ''' Returns the ResultValue of the button pressed; DefaultResult picks the button that Enter
        ''' presses and that starts with focus.
        ''' </summary>
        Function ShowDialog(ByVal Message As String, ByVal Title As String, ByVal SingleItem As Boolean, ByVal Icon As MessageBoxIcon, Optional ByVal DefaultResult As YesNoToAllDialog.ResultValue = YesNoToAllDialog.ResultValue.Yes) As YesNoToAllDialog.ResultValue
    End Interface

    ''' <summary>
    ''' A question asked once for each of several items: Yes, No, Yes to All or No to All. With
    ''' SingleItem the "to All" buttons are hidden.
    ''' </summary>
    Public Class YesNoToAllDialog
        Inherits Form
        Implements iYesNoToAllDialog

        Public Enum ResultValue
            ''' <summary>
            ''' Only the start value of mResult; ShowDialog resets mResult to No before each
            ''' showing.
            ''' </summary>
            NotAssigned
            Yes
            No
            YesToAll
            NoToAll
        End Enum

        Private ReadOnly lblMessage As New Label
        Private ReadOnly picIcon As New PictureBox
        ''' <summary>
        ''' The four buttons in creation order; each one's Tag holds the result it stands for.
        ''' </summary>
        Private ReadOnly mButtons As New List(Of Button)
        Private mResult As ResultValue = ResultValue.NotAssigned

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(420, 140)
            picIcon.SetBounds(12, 12, 32, 32)
            lblMessage.SetBounds(56, 12, 352, 80)
            Controls.Add(picIcon)
            Controls.Add(lblMessage)
            Dim x As Integer = 12
            ' Buttons are laid out left to right in this order, 100 pixels apart from x = 12.
            For Each r As ResultValue In New ResultValue() {ResultValue.Yes, ResultValue.YesToAll, ResultValue.No, ResultValue.NoToAll}
                Dim b As New Button
                ' Inserts a space before each capital that follows a lower-case letter, so
                ' YesToAll is shown as "Yes To All".
                b.Text = System.Text.RegularExpressions.Regex.Replace(r.ToString, "(?<=[a-z])(?=[A-Z])", " ")
                b.Tag = r
                b.SetBounds(x, 104, 90, 26)
                AddHandler b.Click, AddressOf Button_Click
                mButtons.Add(b)
                Controls.Add(b)
                x += 100
            Next
        End Sub

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            mResult = CType(CType(sender, Button).Tag, ResultValue)
            ' Setting DialogResult ends the modal loop in MyBase.ShowDialog, which then returns
            ' mResult.
            DialogResult = DialogResult.OK
        End Sub

        ''' <summary>The button pressed; No when the dialog is closed without one.</summary>
        Public Overloads Function ShowDialog(ByVal Message As String, ByVal Title As String, ByVal SingleItem As Boolean, ByVal Icon As MessageBoxIcon, Optional ByVal DefaultResult As ResultValue = ResultValue.Yes) As ResultValue Implements iYesNoToAllDialog.ShowDialog
            lblMessage.Text = Message
            Text = Title
            picIcon.Image = IconFor(Icon)
            For Each b As Button In mButtons
                Dim r As ResultValue = CType(b.Tag, ResultValue)
                ' With SingleItem only Yes and No stay visible, at their usual positions, so a gap
                ' remains where Yes To All was.
                b.Visible = Not SingleItem OrElse r = ResultValue.Yes OrElse r = ResultValue.No
                ' AcceptButton is only reassigned on a match, so a DefaultResult with no button,
                ' such as NotAssigned, keeps the one set by an earlier call.
                If r = DefaultResult Then AcceptButton = b : ActiveControl = b
            Next
            ' Reset before each showing so a result from an earlier showing is never returned.
            mResult = ResultValue.No
            MyBase.ShowDialog()
            Return mResult
        End Function

        Private Shared Function IconFor(ByVal Icon As MessageBoxIcon) As Image
            ' MessageBoxIcon shares values between names, so Exclamation matches Warning, Hand and
            ' Stop match Error, and Asterisk matches Information; None gives no picture.
            Select Case Icon
                Case MessageBoxIcon.Question : Return SystemIcons.Question.ToBitmap
                Case MessageBoxIcon.Warning : Return SystemIcons.Warning.ToBitmap
                Case MessageBoxIcon.Error : Return SystemIcons.Error.ToBitmap
                Case MessageBoxIcon.Information : Return SystemIcons.Information.ToBitmap
            End Select
            Return Nothing
        End Function
    End Class

End Namespace
