Namespace VelmeRel.Utility

    ''' <summary>
    ''' A most-recently-used file list shown as numbered items in a menu, most recent first,
    ''' with a separator between them and the anchor item.
    ''' </summary>
    Public Class RecentFiles
        Private Const MaxFiles As Integer = 10

        Private ReadOnly mMenu As ToolStripMenuItem
        Private ReadOnly mAnchor As ToolStripMenuItem
        Private ReadOnly mAfterAnchor As Boolean
        Private ReadOnly mFiles As New List(Of String)
        Private ReadOnly mMenuItems As New List(Of ToolStripItem)

        ''' <summary>Raised when the user picks a file; FileItemIndex is its place in the list (0 = most recent).</summary>
        Public Event FileSelected(ByVal Filename As String, ByVal FileItemIndex As Integer)

        ''' <summary>
        ''' The list is shown in menu, next to anchor: just before it, or just after it when afterAnchor is True.
        ''' </summary>
        Public Sub New(ByVal menu As ToolStripMenuItem, ByVal anchor As ToolStripMenuItem, ByVal afterAnchor As Boolean)
            mMenu = menu
            mAnchor = anchor
            mAfterAnchor = afterAnchor
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mFiles.Count
            End Get
        End Property

        ''' <summary>Puts the file at the top of the list, moving it up if it is there already.</summary>
        Public Sub AddMostRecent(ByVal Filename As String)
            Dim i As Integer = mFiles.FindIndex(Function(f) String.Equals(f, Filename, StringComparison.OrdinalIgnoreCase))
            If i >= 0 Then mFiles.RemoveAt(i)
            mFiles.Insert(0, Filename)
            If mFiles.Count > MaxFiles Then mFiles.RemoveRange(MaxFiles, mFiles.Count - MaxFiles)
            Refresh()
        End Sub

        Public Sub Remove(ByVal FileItemIndex As Integer)
            If FileItemIndex >= 0 AndAlso FileItemIndex < mFiles.Count Then
                mFiles.RemoveAt(FileItemIndex)
                Refresh()
            End If
        End Sub

        Public Sub RemoveMostRecent()
            Remove(0)
        End Sub

        ''' <summary>Loads a saved list, most recent first; unless append is True it replaces the current one.</summary>
        Public Sub Import(ByVal Files As List(Of String), ByVal append As Boolean)
            If Not append Then mFiles.Clear()
            For Each f As String In Files
                If Not String.IsNullOrEmpty(f) AndAlso mFiles.Count < MaxFiles AndAlso Not mFiles.Contains(f) Then mFiles.Add(f)
            Next
            Refresh()
        End Sub

        ''' <summary>The list, most recent first.</summary>
        Public Function Export() As List(Of String)
            Return New List(Of String)(mFiles)
        End Function

        Private Sub Refresh()
            Dim items As ToolStripItemCollection = mMenu.DropDownItems
            For Each item As ToolStripItem In mMenuItems
                items.Remove(item)
            Next
            mMenuItems.Clear()
            If mFiles.Count = 0 Then Return
            For i As Integer = 0 To mFiles.Count - 1
                Dim item As New ToolStripMenuItem("&" & ((i + 1) Mod 10).ToString & " " & mFiles(i))
                item.Tag = i
                AddHandler item.Click, AddressOf Item_Click
                mMenuItems.Add(item)
            Next
            If mAfterAnchor Then
                mMenuItems.Insert(0, New ToolStripSeparator)
            Else
                mMenuItems.Add(New ToolStripSeparator)
            End If
            Dim at As Integer = items.IndexOf(mAnchor)
            If at < 0 Then at = items.Count Else If mAfterAnchor Then at += 1
            For Each item As ToolStripItem In mMenuItems
                items.Insert(at, item)
                at += 1
            Next
        End Sub

        Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim i As Integer = CInt(DirectCast(sender, ToolStripItem).Tag)
            RaiseEvent FileSelected(mFiles(i), i)
        End Sub
    End Class

End Namespace
