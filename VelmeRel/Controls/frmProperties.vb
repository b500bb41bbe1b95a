Imports VelmeRel.Utility

Namespace VelmeRel.Controls

    ''' <summary>
    ''' Shows property_sets, one tab each (the tab text is the set's name), in PropertyGrids. The grids work on
    ''' copies: PropertySet returns the edited copies, and Undo brings back the values last assigned.
    ''' </summary>
    Public Class frmProperties
        Inherits Form

        ''' <summary>The buttons under the grids.</summary>
        Public Enum DialogButtonsValue
            ''' <summary>
            ''' One button, OK, which is also the Enter key's button.
            ''' </summary>
            OK
            CloseOnly
            OkCancel
            ''' <summary>
            ''' A Help button that toggles HelpVisible, and a Close button.
            ''' </summary>
            CloseHelp
            ''' <summary>
            ''' A single Undo button, with no button that closes the window.
            ''' </summary>
            Undo
        End Enum

        Private ReadOnly tabSets As New TabControl
        Private ReadOnly pnlButtons As New FlowLayoutPanel
        ''' <summary>
        ''' The list last assigned to PropertySet; show_sets copies from it each time, which is what
        ''' lets Undo drop edits.
        ''' </summary>
        Private mOriginal As List(Of property_set)
        ''' <summary>
        ''' The copies the grids edit, one per tab in the same order.
        ''' </summary>
        Private mSets As New List(Of property_set)
        Private mDialogButtons As DialogButtonsValue = DialogButtonsValue.OK
        ''' <summary>
        ''' The tab name wanted before the tabs exist or while they are rebuilt.
        ''' </summary>
        Private mSelectedTabName As String
        Private mGridEnabled As Boolean = True
        Private mHelpVisible As Boolean = False
        Private mPropertySort As PropertySort = PropertySort.CategorizedAlphabetical

        ''' <summary>
        ''' Read only by show_sets, so it must be set before PropertySet to take effect.
        ''' </summary>
        Public Property AutoAdjustHeight() As Boolean

        Public Sub New()
            Me.Text = "Properties"
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(320, 400)
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False
            tabSets.Dock = DockStyle.Fill
            pnlButtons.Dock = DockStyle.Bottom
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.Height = 34
            Me.Controls.Add(tabSets)
            Me.Controls.Add(pnlButtons)
            ' Builds the default OK button at once; DialogButtons rebuilds the row when it
            ' changes.
            make_buttons()
        End Sub

        Public Property DialogButtons() As DialogButtonsValue
            Get
                Return mDialogButtons
            End Get
            Set(ByVal value As DialogButtonsValue)
                mDialogButtons = value
                make_buttons()
            End Set
        End Property

        ''' <summary>The sets shown; assigning copies them into the grids, reading returns the copies with any edits.</summary>
        Public Property PropertySet() As List(Of property_set)
            Get
                Return mSets
            End Get
            Set(ByVal value As List(Of property_set))
                ' Keeps the caller's list by reference, so later changes to that list show up at
                ' the next Undo.
                mOriginal = value
                show_sets()
            End Set
        End Property

        Public Property SelectedTabName() As String
            Get
                ' Before any tab exists this returns the stored name, so a name set before
                ' PropertySet survives the first show_sets.
                Return If(tabSets.SelectedTab Is Nothing, mSelectedTabName, tabSets.SelectedTab.Text)
            End Get
            Set(ByVal value As String)
                mSelectedTabName = value
                select_tab()
            End Set
        End Property

        ''' <summary>False shows the values without letting them be edited.</summary>
        Public Property PropertyGridEnabled() As Boolean
            Get
                Return mGridEnabled
            End Get
            Set(ByVal value As Boolean)
                mGridEnabled = value
                ' Also stored so grids made later by show_sets get the same setting.
                For Each g As PropertyGrid In grids()
                    g.Enabled = value
                Next
            End Set
        End Property

        Public Property HelpVisible() As Boolean
            Get
                Return mHelpVisible
            End Get
            Set(ByVal value As Boolean)
                mHelpVisible = value
                For Each g As PropertyGrid In grids()
                    g.HelpVisible = value
                Next
            End Set
        End Property

        Public Property PropertySort() As PropertySort
            Get
                Return mPropertySort
            End Get
            Set(ByVal value As PropertySort)
                mPropertySort = value
                For Each g As PropertyGrid In grids()
                    g.PropertySort = value
                Next
            End Set
        End Property

        ''' <summary>The height the grids have.</summary>
        Public ReadOnly Property PropertyGridHeight() As Integer
            Get
                ' The area inside the tab control that a page, and so its grid, fills.
                Return tabSets.DisplayRectangle.Height
            End Get
        End Property

        Private Function grids() As List(Of PropertyGrid)
            Dim result As New List(Of PropertyGrid)
            For Each page As TabPage In tabSets.TabPages
                ' Each page holds exactly one control, its grid, because show_sets is the only
                ' code that adds pages.
                result.Add(DirectCast(page.Controls(0), PropertyGrid))
            Next
            Return result
        End Function

        Private Sub show_sets()
            ' Read before the rebuild so the tab shown before stays selected when its name is
            ' still there.
            Dim selected As String = SelectedTabName
            mSets = New List(Of property_set)
            For Each ps As property_set In mOriginal
                ' Every set is copied afresh, so a second call discards edits made to the previous
                ' copies.
                mSets.Add(ps.copy)
            Next
            ' With the same number of sets the pages and grids are reused and only their text and
            ' object change; otherwise all pages are rebuilt with the stored grid settings.
            If tabSets.TabPages.Count = mSets.Count Then
                For i As Integer = 0 To mSets.Count - 1
                    tabSets.TabPages(i).Text = mSets(i).name
                    grids()(i).SelectedObject = mSets(i)
                Next
            Else
                tabSets.TabPages.Clear()
                For Each ps As property_set In mSets
                    Dim grid As New PropertyGrid
                    grid.Dock = DockStyle.Fill
                    grid.ToolbarVisible = False
                    grid.HelpVisible = mHelpVisible
                    grid.Enabled = mGridEnabled
                    grid.PropertySort = mPropertySort
                    grid.SelectedObject = ps
                    Dim page As New TabPage(ps.name)
                    page.Controls.Add(grid)
                    tabSets.TabPages.Add(page)
                Next
            End If
            mSelectedTabName = selected
            select_tab()
            If AutoAdjustHeight Then adjust_height()
        End Sub

        Private Sub select_tab()
            For Each page As TabPage In tabSets.TabPages
                ' Every page is checked, so with two tabs of the same name the later one is
                ' selected; no match leaves the selection as it is.
                If page.Text = mSelectedTabName Then tabSets.SelectedTab = page
            Next
        End Sub

        ''' <summary>Makes the window tall enough for the longest set's rows.</summary>
        Private Sub adjust_height()
            Dim rowsShown As Integer = 0
            For Each ps As property_set In mSets
                rowsShown = Math.Max(rowsShown, ps.GetProperties.Count + 2)
            Next
            ' Sets of 5 and 8 properties give 10 rows; with a 13-pixel font that is 10 × 17 = 170
            ' pixels, or 230 with help shown.
            Dim gridHeight As Integer = rowsShown * (Me.Font.Height + 4) + If(mHelpVisible, 60, 0)
            ' The height adds the tab strip, the 34-pixel button panel and a 12-pixel margin, and
            ' is capped 100 pixels below the primary screen's working area; the width stays.
            Me.ClientSize = New Size(Me.ClientSize.Width, Math.Min(Screen.PrimaryScreen.WorkingArea.Height - 100, gridHeight + tabSets.ItemSize.Height + pnlButtons.Height + 12))
        End Sub

        Private Sub make_buttons()
            pnlButtons.Controls.Clear()
            ' Cleared first so a style without an OK or Close button leaves no stale Enter or
            ' Escape button.
            Me.AcceptButton = Nothing
            Me.CancelButton = Nothing
            Select Case mDialogButtons
                Case DialogButtonsValue.OK
                    Me.AcceptButton = add_button("OK", DialogResult.OK)
                Case DialogButtonsValue.CloseOnly
                    Me.CancelButton = add_button("Close", DialogResult.Cancel)
                Case DialogButtonsValue.OkCancel
                    ' The panel flows right to left, so the first button added sits rightmost:
                    ' Cancel ends up to the right of OK.
                    Me.CancelButton = add_button("Cancel", DialogResult.Cancel)
                    Me.AcceptButton = add_button("OK", DialogResult.OK)
                Case DialogButtonsValue.CloseHelp
                    ' DialogResult None keeps this button from closing the window; it only shows
                    ' or hides the description area of every grid.
                    AddHandler add_button("Help", DialogResult.None).Click, Sub(s, e) HelpVisible = Not HelpVisible
                    Me.CancelButton = add_button("Close", DialogResult.Cancel)
                Case DialogButtonsValue.Undo
                    ' Re-copies the sets from the last assigned list, throwing away the edits and
                    ' keeping the selected tab.
                    AddHandler add_button("Undo", DialogResult.None).Click, Sub(s, e) If mOriginal IsNot Nothing Then show_sets()
            End Select
        End Sub

        Private Function add_button(ByVal text As String, ByVal result As DialogResult) As Button
            Dim b As New Button
            b.Text = text
            b.DialogResult = result
            pnlButtons.Controls.Add(b)
            ' Close also ends a window opened with Show, where setting DialogResult alone does not
            ' close it.
            If result <> DialogResult.None Then AddHandler b.Click, Sub(s, e) Me.Close()
            Return b
        End Function
    End Class

End Namespace
