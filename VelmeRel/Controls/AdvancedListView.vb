Namespace VelmeRel.Controls

    ''' <summary>
    ''' A details ListView whose cells can be edited in place: a click (or a double-click with DoubleClickActivation)
    ''' raises SubItemClicked; StartEditing lays an editor control over the cell and EndEditing writes its text back.
    ''' While editing, Enter accepts, Escape cancels and Tab raises TabPressedWhileEditing (unless LosesFocusOnTab).
    ''' </summary>
    Public Class AdvancedListView
        Inherits ListView

        Public Class SubItemEventArgs
            Inherits EventArgs
            Private ReadOnly mItem As ListViewItem
            Private ReadOnly mSubItemIndex As Integer
            Public Sub New(ByVal item As ListViewItem, ByVal subItemIndex As Integer)
                mItem = item
                mSubItemIndex = subItemIndex
            End Sub
            Public ReadOnly Property Item() As ListViewItem
                Get
                    Return mItem
                End Get
            End Property
            Public ReadOnly Property SubItemIndex() As Integer
                Get
                    Return mSubItemIndex
                End Get
            End Property
        End Class

        Public Class SubItemEndEditingEventArgs
            Inherits SubItemEventArgs
            Public Sub New(ByVal item As ListViewItem, ByVal subItemIndex As Integer)
                MyBase.New(item, subItemIndex)
            End Sub
        End Class

        ''' <summary>
        ''' Holds the editor above the list, in the list's container, and hands the editor's dialog keys to the list.
        ''' </summary>
        Private Class EditorHost
            Inherits Panel
            Private ReadOnly mList As AdvancedListView
            Public Sub New(ByVal list As AdvancedListView)
                mList = list
                Visible = False
            End Sub
            Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
                Return mList.EditorKey(keyData) OrElse MyBase.ProcessDialogKey(keyData)
            End Function
        End Class

        Public Event SubItemClicked(ByVal sender As Object, ByVal e As SubItemEventArgs)
        Public Event SubItemBeginEditing(ByVal sender As Object, ByVal e As SubItemEventArgs)
        Public Event SubItemEndEditing(ByVal sender As Object, ByVal e As SubItemEndEditingEventArgs)
        Public Event TabPressedWhileEditing(ByVal sender As Object, ByVal e As SubItemEventArgs)

        Public Property DoubleClickActivation As Boolean
        Public Property LosesFocusOnTab As Boolean = True

        Private ReadOnly mHost As EditorHost
        Private mEditor As Control
        Private mEditItem As ListViewItem
        Private mEditSubItem As Integer

        Public Sub New()
            mHost = New EditorHost(Me)
        End Sub

        Public ReadOnly Property EditingControl() As Control
            Get
                Return mEditor
            End Get
        End Property

        ''' <summary>
        ''' The column index under client point (x, y), or -1 outside every column or row.
        ''' </summary>
        Public Function GetSubItemIndexAt(ByVal x As Integer, ByVal y As Integer) As Integer
            If GetItemAt(x, y) Is Nothing Then Return -1
            For Each column As ColumnHeader In Columns
                Dim bounds As Rectangle = ColumnBounds(column.Index)
                If x >= bounds.Left AndAlso x < bounds.Right Then Return column.Index
            Next
            Return -1
        End Function

        Private Function ColumnBounds(ByVal index As Integer) As Rectangle
            Dim left As Integer = 0
            For Each column As ColumnHeader In Columns
                If column.DisplayIndex < Columns(index).DisplayIndex Then left += column.Width
            Next
            Return New Rectangle(left, 0, Columns(index).Width, 0)
        End Function

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Not DoubleClickActivation Then RaiseClicked(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If DoubleClickActivation Then RaiseClicked(e)
        End Sub

        Private Sub RaiseClicked(ByVal e As MouseEventArgs)
            Dim item As ListViewItem = GetItemAt(e.X, e.Y)
            Dim subItem As Integer = GetSubItemIndexAt(e.X, e.Y)
            ' Raised once the list has handled the click itself, so an editor started by it keeps the focus.
            If item IsNot Nothing AndAlso subItem >= 0 Then BeginInvoke(New Action(Sub() RaiseEvent SubItemClicked(Me, New SubItemEventArgs(item, subItem))))
        End Sub

        ''' <summary>
        ''' Lays editor over the cell, loaded with the cell's text (a list editor selects the item of that text).
        ''' </summary>
        Public Sub StartEditing(ByVal editor As Control, ByVal item As ListViewItem, ByVal subItem As Integer)
            EndEditing(True)
            EnsureVisible(item.Index)
            Dim column As Rectangle = ColumnBounds(subItem)
            Dim cell As Rectangle = item.Bounds
            mHost.Parent = Parent
            mHost.Bounds = New Rectangle(Parent.PointToClient(PointToScreen(New Point(column.Left, cell.Top))), New Size(column.Width, cell.Height))
            editor.Parent = mHost
            editor.Dock = DockStyle.Fill
            Dim text As String = item.SubItems(subItem).Text
            Dim list As ComboBox = TryCast(editor, ComboBox)
            Dim number As NumericUpDown = TryCast(editor, NumericUpDown)
            Dim value As Decimal
            If list IsNot Nothing Then
                list.SelectedIndex = list.FindStringExact(text)
            ElseIf number IsNot Nothing AndAlso Decimal.TryParse(text, value) Then
                number.Value = Math.Min(Math.Max(value, number.Minimum), number.Maximum)
            Else
                editor.Text = text
            End If
            mEditItem = item
            mEditSubItem = subItem
            mEditor = editor
            AddHandler editor.Leave, AddressOf Editor_Leave
            editor.Visible = True
            mHost.Visible = True
            mHost.BringToFront()
            editor.Focus()
            RaiseEvent SubItemBeginEditing(Me, New SubItemEventArgs(item, subItem))
        End Sub

        ''' <summary>
        ''' Hides the editor; when accept is True its text goes into the cell first (a number brought into its range).
        ''' </summary>
        Public Sub EndEditing(ByVal accept As Boolean)
            If mEditor Is Nothing Then Exit Sub
            Dim editor As Control = mEditor
            mEditor = Nothing
            RemoveHandler editor.Leave, AddressOf Editor_Leave
            If accept Then
                Dim text As String = editor.Text
                Dim number As NumericUpDown = TryCast(editor, NumericUpDown)
                Dim value As Decimal
                If number IsNot Nothing AndAlso Decimal.TryParse(text, value) Then text = Math.Min(Math.Max(value, number.Minimum), number.Maximum).ToString()
                mEditItem.SubItems(mEditSubItem).Text = text
            End If
            editor.Visible = False
            mHost.Visible = False
            RaiseEvent SubItemEndEditing(Me, New SubItemEndEditingEventArgs(mEditItem, mEditSubItem))
        End Sub

        Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
            EndEditing(True)
        End Sub

        ''' <summary>
        ''' A dialog key pressed in the editor: True when it was taken.
        ''' </summary>
        Private Function EditorKey(ByVal keyData As Keys) As Boolean
            If mEditor Is Nothing Then Return False
            Select Case keyData
                Case Keys.Enter
                    EndEditing(True)
                    Focus()
                    Return True
                Case Keys.Escape
                    EndEditing(False)
                    Focus()
                    Return True
                Case Keys.Tab
                    If Not LosesFocusOnTab Then
                        RaiseEvent TabPressedWhileEditing(Me, New SubItemEventArgs(mEditItem, mEditSubItem))
                        Return True
                    End If
                    EndEditing(True)
            End Select
            Return False
        End Function

    End Class

End Namespace
