Namespace VelmeRel.Controls

    ''' <summary>
    ''' ShowDialog moves the caller's nodes into the dialog's tree, and AllItems hands that same
    ''' collection back to read the checks.
    ''' </summary>
    Public Interface ICloseMultipleWindowsDialog
        Property CancelVisible() As Boolean
        ReadOnly Property AllItems() As TreeNodeCollection
        Function ShowDialog(ByVal Prompt As String, ByVal Title As String, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Items As TreeNodeCollection) As DialogResult
    End Interface

    ''' <summary>
    ''' Lists windows with unsaved changes as checked tree nodes: Yes saves the checked ones, No
    ''' saves none, Cancel (when visible) stops closing. AllItems gives the nodes back afterwards.
    ''' </summary>
    Public Class CloseMultipleWindowsDialog
        Inherits Form
        Implements ICloseMultipleWindowsDialog

        Private ReadOnly lblPrompt As New Label
        Private ReadOnly tvwItems As New TreeView
        Private ReadOnly btnYes As New Button
        Private ReadOnly btnNo As New Button
        Private ReadOnly btnCancel As New Button

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(360, 300)
            lblPrompt.SetBounds(12, 9, 336, 20)
            tvwItems.SetBounds(12, 32, 336, 222)
            ' The check boxes let the user pick which windows Yes applies to.
            tvwItems.CheckBoxes = True
            tvwItems.ShowNodeToolTips = True
            ' Each button carries a DialogResult, so a click closes the modal dialog with that
            ' result and needs no handler.
            btnYes.Text = "&Yes" : btnYes.DialogResult = DialogResult.Yes : btnYes.SetBounds(102, 264, 78, 26)
            btnNo.Text = "&No" : btnNo.DialogResult = DialogResult.No : btnNo.SetBounds(186, 264, 78, 26)
            btnCancel.Text = "Cancel" : btnCancel.DialogResult = DialogResult.Cancel : btnCancel.SetBounds(270, 264, 78, 26)
            Controls.AddRange(New Control() {lblPrompt, tvwItems, btnYes, btnNo, btnCancel})
            ' Escape answers Cancel while the Cancel button is visible.
            CancelButton = btnCancel
        End Sub

        Public Property CancelVisible() As Boolean Implements ICloseMultipleWindowsDialog.CancelVisible
            Get
                Return btnCancel.Visible
            End Get
            Set(ByVal value As Boolean)
                btnCancel.Visible = value
                ' With Cancel hidden, Escape answers No instead.
                CancelButton = If(value, btnCancel, btnNo)
            End Set
        End Property

        ''' <summary>
        ''' This is the tree's own collection, so the check states the user set can be read after
        ''' ShowDialog returns.
        ''' </summary>
        Public ReadOnly Property AllItems() As TreeNodeCollection Implements ICloseMultipleWindowsDialog.AllItems
            Get
                Return tvwItems.Nodes
            End Get
        End Property

        Public Overloads Function ShowDialog(ByVal Prompt As String, ByVal Title As String, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Items As TreeNodeCollection) As DialogResult Implements ICloseMultipleWindowsDialog.ShowDialog
            lblPrompt.Text = Prompt
            Text = Title
            ' Drops the nodes left from an earlier showing.
            tvwItems.Nodes.Clear()
            ' The nodes are copied into an ArrayList first, because Items is changed inside the
            ' loop. A TreeNode can sit in only one tree, so each one is removed from its source
            ' before it is added here.
            For Each Node As TreeNode In New ArrayList(Items)
                Items.Remove(Node)
                tvwItems.Nodes.Add(Node)
            Next
            ' Button2 makes No the accept button and Button3 makes it Cancel. Button1, or any
            ' other value, makes it Yes.
            Select Case DefaultButton
                Case MessageBoxDefaultButton.Button2 : AcceptButton = btnNo
                Case MessageBoxDefaultButton.Button3 : AcceptButton = btnCancel
                Case Else : AcceptButton = btnYes
            End Select
            Return MyBase.ShowDialog()
        End Function
    End Class

    ''' <summary>A window handle kept in a tree node, and whether the node shows a check box.</summary>
    Public Class WindowHandleAndShowCheckBox
        Private mWindowHandle As IntPtr
        Private mShowCheckBox As Boolean

        Public Sub New(ByVal WindowHandle As IntPtr, ByVal ShowCheckBox As Boolean)
            mWindowHandle = WindowHandle
            mShowCheckBox = ShowCheckBox
        End Sub

        Public Property WindowHandle() As IntPtr
            Get
                Return mWindowHandle
            End Get
            Set(ByVal value As IntPtr)
                mWindowHandle = value
            End Set
        End Property

        Public Property ShowCheckBox() As Boolean
            Get
                Return mShowCheckBox
            End Get
            Set(ByVal value As Boolean)
                mShowCheckBox = value
            End Set
        End Property
    End Class

End Namespace
