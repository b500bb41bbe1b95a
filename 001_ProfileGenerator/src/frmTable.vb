''' <summary>
''' Edits a thermal profile as a grid of steps, each with a step number, a Celsius temperature and
''' an action. The constructor builds the icons and the two in-place cell editors, then fills the
''' grid from the first zone of the given profile. Add, insert, delete, cut, copy, paste and cell
''' edits change the rows directly, and these operations end in RefreshTable. RefreshTable renumbers
''' and recolours the rows and raises ProfileChanged with the steps rebuilt by CaptureProfile. The
''' action column holds text made from enum names by FromCamelCase, and CaptureProfile and the icon
''' update turn it back with ToCamelCase and Enum.Parse, so that text must round-trip to an exact
''' ProfileTool name.
''' </summary>
Public Class frmTable

    ''' <summary>
    ''' Subscribers receive the full step list rebuilt from the grid, not a description of what
    ''' changed.
    ''' </summary>
    Public Delegate Sub ProfileChangedEventHandler(ByVal WorkingProfileSteps As List(Of VelmeRel.ThermalProfile.InputProfileStep))
    Public Event ProfileChanged As ProfileChangedEventHandler
    Private WithEvents myTemperatureEditor As NumericUpDown
    Private WithEvents myActionEditor As VelmeRel.Controls.AdvancedCombobox
    Private myImageList As New ImageList
    ''' <summary>
    ''' Indexed by column: 0 is the step column, 1 temperature and 2 action. A Nothing entry marks a
    ''' column that cannot be edited.
    ''' </summary>
    Private ColumnEditor() As Control
    ''' <summary>
    ''' Holds clones of the last cut or copied rows. It stays Nothing until the first cut or copy,
    ''' which keeps Paste hidden and inert.
    ''' </summary>
    Private StepClipboard() As ListViewItem
    Private PreviousLoadProfilePath As String
    Private WithEvents myInputProfile As VelmeRel.ThermalProfile.InputProfile

    Public Sub New(ByVal InputProfile As VelmeRel.ThermalProfile.InputProfile)

        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '--------------------------------------  Populate columns list  -----------------------------

        'Create image list for tree/grid
        Dim PlaceHolderImage As New Bitmap(16, 16, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        ' The placeholder is a plain white 16x16 bitmap, used wherever an icon is missing.
        With Graphics.FromImage(PlaceHolderImage)
            .FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, 16, 16))
        End With
        Dim ibmp As System.Drawing.Icon
        ' The highest ProfileTool value sets how many images are needed, so that each tool's image
        ' list index equals its numeric value and ImageIndex = CInt(tool) works.
        Dim ProfileToolArray() As Integer = DirectCast(System.Enum.GetValues(GetType(Form1.ProfileTool)), Integer())
        Dim ProfileTool_max As Integer = Integer.MinValue
        For i As Integer = 0 To ProfileToolArray.Length - 1
            If ProfileToolArray(i) > ProfileTool_max Then
                ProfileTool_max = ProfileToolArray(i)
            End If
        Next
        ' Index 0 and any value with no enum member get the placeholder, which keeps later indices
        ' aligned. For example, members at 0, 1 and 3 yield images 0 to 3, with 2 as a filler.
        For i As Integer = 0 To ProfileTool_max
            If i = 0 Then
                myImageList.Images.Add(PlaceHolderImage)
            Else
                If System.Enum.IsDefined(GetType(Form1.ProfileTool), i) Then
                    Try
                        ' Icons come from resources named after the enum member plus .ico, looked
                        ' up relative to this form's type. A missing resource falls back to the
                        ' placeholder instead of stopping the form.
                        ibmp = New Icon(Me.GetType, System.Enum.GetName(GetType(Form1.ProfileTool), i) & ".ico")
                    Catch ex As Exception
                        myImageList.Images.Add(PlaceHolderImage)
                        Continue For
                    End Try
                    myImageList.Images.Add(ibmp)
                Else
                    myImageList.Images.Add(PlaceHolderImage)
                End If
            End If
        Next

        'Initialize temperature editor and action editor
        myTemperatureEditor = New NumericUpDown
        ' Temperature edits are limited to -100 to 350, and the Tab handler also clamps typed text
        ' into this range.
        myTemperatureEditor.Maximum = 350
        myTemperatureEditor.Minimum = -100
        myTemperatureEditor.Visible = False


        myActionEditor = New VelmeRel.Controls.AdvancedCombobox
        myActionEditor.Visible = False
        ' Items are added in GetNames order and show the name split by FromCamelCase, the same
        ' text the grid stores in the action column.
        Dim NameArray() As String = System.Enum.GetNames(GetType(Form1.ProfileTool))
        For i As Integer = 0 To NameArray.Length - 1
            Try
                ibmp = New Icon(Me.GetType, NameArray(i) & ".ico")
            Catch ex As Exception
                myActionEditor.Items.Add(New VelmeRel.Controls.AdvancedCombobox.AdvancedComboBoxItem(VelmeRel.Utility._String.FromCamelCase(NameArray(i)), PlaceHolderImage))
                Continue For
            End Try
            myActionEditor.Items.Add(New VelmeRel.Controls.AdvancedCombobox.AdvancedComboBoxItem(VelmeRel.Utility._String.FromCamelCase(NameArray(i)), ibmp.ToBitmap))
        Next

        'Add the columns
        lstvwProfile.Columns.Add("Step", 55, HorizontalAlignment.Left)
        lstvwProfile.Columns.Add("Temperature", 95, HorizontalAlignment.Left)
        lstvwProfile.Columns.Add("Action", 185, HorizontalAlignment.Left)
        lstvwProfile.SmallImageList = myImageList
        lstvwProfile.LosesFocusOnTab = False
        lstvwProfile.DoubleClickActivation = True

        'Set column type dictionary
        ReDim ColumnEditor(2)
        ' There must be one entry per column added above, since editors are looked up by sub-item
        ' index.
        ColumnEditor(0) = Nothing ' no editor for step column
        ColumnEditor(1) = myTemperatureEditor
        ColumnEditor(2) = myActionEditor
        Me.ActiveControl = lstvwProfile
        tsslInfo.Text = "Step Count: 0"

        '-------------------------------------------------------------------------------------------------

        'If InputProfile is empty, exit this sub
        If InputProfile Is Nothing Then Exit Sub
        ' Only the first zone profile is shown, and the other zones are ignored.
        If InputProfile.InputZoneProfiles.Count = 0 Then Exit Sub

        Dim myValueList As New List(Of VelmeRel.ThermalProfile.InputProfileStep)
        ' One point becomes a single step at that temperature, two or more are expanded into steps
        ' by Discretize, and no points leaves the grid empty.
        Select Case InputProfile.InputZoneProfiles(0).Points.Count
            Case 0
                Exit Sub
            Case 1
                myValueList.Add(New VelmeRel.ThermalProfile.InputProfileStep(InputProfile.InputZoneProfiles(0).Points(0).Temperature))
            Case Else
                myValueList = InputProfile.InputZoneProfiles(0).Discretize()
        End Select

        Dim RowIsBlueOnLastItem As Boolean
        Dim RefreshCount As Integer = 1
        ' Assigning the division to an Integer rounds it. For example, 1000 steps give 10, so the
        ' progress bar is updated at steps 10, 20 and so on, with at most 100 updates.
        Dim ReportProgressOnStep As Integer = myValueList.Count / 100

        '---------------------------------------- Populate Grid -------------------------------

        Dim ProfileToolAtStep As Form1.ProfileTool
        Dim newitem As ListViewItem
        tsslInfo.Text = "Populating Grid...."
        lstvwProfile.Items.Clear()

        For i As Integer = 0 To myValueList.Count - 1
            newitem = New ListViewItem
            newitem.Text = i.ToString
            ' The setpoint is converted to Celsius and rounded by CInt, so a 25.6 degree point
            ' shows as 26 and fractional degrees are lost.
            newitem.SubItems.Add(CInt(myValueList(i).Setpoints(0).val_as(VelmeRel.Utility.units.temperature.celsius)).ToString)
            '
            ProfileToolAtStep = Form1.ProfileTool.None
            ' A single action is converted straight to a ProfileTool by its value, and a
            ' blower/exhaust pair maps to one of the two combined tools. Any other count or pair
            ' shows as None.
            Select Case myValueList(i).Actions.Count
                Case 1
                    ProfileToolAtStep = myValueList(i).Actions(0)
                Case 2
                    If myValueList(i).Actions.Contains(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.BlowerOff) And myValueList(i).Actions.Contains(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.ExhaustOff) Then
                        ProfileToolAtStep = Form1.ProfileTool.BlowerAndExhaustOff
                    ElseIf myValueList(i).Actions.Contains(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.BlowerOn) And myValueList(i).Actions.Contains(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.ExhaustOn) Then
                        ProfileToolAtStep = Form1.ProfileTool.BlowerAndExhaustOn
                    End If
            End Select
            newitem.SubItems.Add(VelmeRel.Utility._String.FromCamelCase(ProfileToolAtStep.ToString))
            'Set image using array
            newitem.ImageIndex = CInt(ProfileToolAtStep)
            'Alternate list item background
            If Not RowIsBlueOnLastItem Then
                newitem.BackColor = Color.LightBlue
                RowIsBlueOnLastItem = True
            Else
                newitem.BackColor = Color.Gainsboro
                RowIsBlueOnLastItem = False
            End If
            '
            lstvwProfile.Items.Add(newitem)
            '
            If myValueList.Count > 1 Then
                If i = ReportProgressOnStep * RefreshCount Then
                    ' For example, step 990 of 1000 gives 990/999*100, which CInt makes 99.
                    tspbProgress.Value = CInt(i / (myValueList.Count - 1) * 100)
                    If RefreshCount < 100 Then
                        RefreshCount += 1
                    End If
                End If
            End If
        Next
        tspbProgress.Visible = False
        tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
        lstvwProfile.Refresh()

    End Sub

    ''' <summary>
    ''' Leaving the grid refreshes it, which also raises ProfileChanged.
    ''' </summary>
    Private Sub lstvwProfile_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvwProfile.LostFocus
        RefreshTable()
    End Sub

    Private Sub lstvwProfile_SubItemClicked(ByVal sender As Object, ByVal e As VelmeRel.Controls.AdvancedListView.SubItemEventArgs) Handles lstvwProfile.SubItemClicked
        ' Only columns with an editor, temperature and action, start an in-place edit on click.
        If ColumnEditor(e.SubItemIndex) IsNot Nothing Then
            lstvwProfile.StartEditing(ColumnEditor(e.SubItemIndex), e.Item, e.SubItemIndex)
        End If
    End Sub

    Private Sub myActionEditor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActionEditor.SelectedIndexChanged
        ' Picking an action commits the edit at once, so no extra click or key is needed.
        lstvwProfile.EndEditing(True)
    End Sub

    Private Sub lstvwProfile_SubItemEndEditing(ByVal sender As Object, ByVal e As VelmeRel.Controls.AdvancedListView.SubItemEndEditingEventArgs) Handles lstvwProfile.SubItemEndEditing
        ' This restores the context menu that was removed when editing began.
        lstvwProfile.ContextMenuStrip = ContextMenuStrip1
        If e.SubItemIndex = 2 Then
            ' The row icon is reset from the new action text, relying on the image list index
            ' equalling the ProfileTool value.
            lstvwProfile.Items(e.Item.Index).ImageIndex = System.Enum.Parse(GetType(Form1.ProfileTool), VelmeRel.Utility._String.ToCamelCase(e.Item.SubItems(2).Text))
        End If
        RefreshTable()
    End Sub

    Private Sub lstvwProfile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstvwProfile.KeyDown
        Select Case e.KeyCode
            ' F2 edits a cell. With no selection it edits the cell under the mouse; with one
            ' selection it edits the hovered cell of that row, or else the row's first editable
            ' column. With several rows selected nothing happens.
            Case Keys.F2
                Dim EditItem As ListViewItem
                Dim MouseItem As ListViewItem
                Dim EditSubItemIndex As Integer
                Dim MouseSubItemIndex As Integer
                Select Case lstvwProfile.SelectedItems.Count
                    Case 0
                        ' The mouse position is converted to client coordinates to find the row
                        ' and column under the cursor.
                        MouseItem = lstvwProfile.GetItemAt(lstvwProfile.PointToClient(Cursor.Position).X, lstvwProfile.PointToClient(Cursor.Position).Y)
                        MouseSubItemIndex = lstvwProfile.GetSubItemIndexAt(lstvwProfile.PointToClient(Cursor.Position).X, lstvwProfile.PointToClient(Cursor.Position).Y)
                        If MouseItem Is Nothing = False And MouseSubItemIndex > -1 Then
                            If ColumnEditor(MouseSubItemIndex) IsNot Nothing Then
                                lstvwProfile.StartEditing(ColumnEditor(MouseSubItemIndex), MouseItem, MouseSubItemIndex)
                            End If
                        End If
                    Case 1
                        EditItem = lstvwProfile.SelectedItems(0)
                        MouseSubItemIndex = lstvwProfile.GetSubItemIndexAt(lstvwProfile.PointToClient(Cursor.Position).X, lstvwProfile.PointToClient(Cursor.Position).Y)
                        If MouseSubItemIndex > -1 AndAlso ColumnEditor(MouseSubItemIndex) IsNot Nothing Then
                            lstvwProfile.StartEditing(ColumnEditor(MouseSubItemIndex), EditItem, MouseSubItemIndex)
                        Else
                            ' With the columns set up in the constructor, this picks the
                            ' temperature column.
                            For i As Integer = 0 To lstvwProfile.Columns.Count - 1
                                If ColumnEditor(i) IsNot Nothing Then
                                    EditSubItemIndex = i
                                    lstvwProfile.StartEditing(ColumnEditor(EditSubItemIndex), EditItem, EditSubItemIndex)
                                    Exit For
                                End If
                            Next
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Commits the current cell and moves editing on. Tab from temperature goes to action in the
    ''' same row, and tab from action goes to the temperature of the next row. On the last row's
    ''' last column, editing simply ends.
    ''' </summary>
    Private Sub lstvwProfile_TabPressedWhileEditing(ByVal sender As Object, ByVal e As VelmeRel.Controls.AdvancedListView.SubItemEventArgs) Handles lstvwProfile.TabPressedWhileEditing
        Dim itmCurrent As ListViewItem = e.Item
        Dim itmNext As ListViewItem
        Dim sitmCurrent As Integer = e.SubItemIndex
        Dim sitmNext As Integer
        Try
            ' The typed temperature is clamped into the editor's range before commit. When the
            ' editing control is the action combobox, the cast throws and the empty Catch skips
            ' clamping.
            If CType(lstvwProfile.EditingControl, NumericUpDown).Text > CType(lstvwProfile.EditingControl, NumericUpDown).Maximum Then
                CType(lstvwProfile.EditingControl, NumericUpDown).Text = CType(lstvwProfile.EditingControl, NumericUpDown).Maximum
            ElseIf CType(lstvwProfile.EditingControl, NumericUpDown).Text < CType(lstvwProfile.EditingControl, NumericUpDown).Minimum Then
                CType(lstvwProfile.EditingControl, NumericUpDown).Text = CType(lstvwProfile.EditingControl, NumericUpDown).Minimum
            End If
        Catch ex As Exception

        End Try
        lstvwProfile.EndEditing(True)
        If sitmCurrent < lstvwProfile.Columns.Count - 1 Then
            itmNext = itmCurrent
            sitmNext = sitmCurrent + 1

            While ColumnEditor(sitmNext) Is Nothing
                sitmNext = sitmCurrent + 1
                If sitmNext = lstvwProfile.Columns.Count - 1 Then GoTo Not_found
            End While
        ElseIf sitmCurrent = lstvwProfile.Columns.Count - 1 Then
Not_found:
            ' Searches from column 0 of the following row for its first editable column. With
            ' editors at 1 and 2, it settles on 1.
            While True
                ' On the last row there is nowhere to go, so editing stays ended.
                If itmCurrent.Index = lstvwProfile.Items.Count - 1 Then Exit Sub
                itmNext = lstvwProfile.Items(itmCurrent.Index + 1)
                sitmNext = 0
                While ColumnEditor(sitmNext) Is Nothing
                    sitmNext += 1
                    If sitmNext = lstvwProfile.Columns.Count - 1 Then GoTo Not_found
                End While
                Exit While
            End While

        End If

        lstvwProfile.StartEditing(ColumnEditor(sitmNext), itmNext, sitmNext)

    End Sub

    ''' <summary>
    ''' Appends a step with action None. The first step defaults to 26 degrees, and later ones copy
    ''' the last row's temperature so the profile holds steady until edited.
    ''' </summary>
    Private Sub AddStep()
        Dim ProfileTool As Form1.ProfileTool = Form1.ProfileTool.None
        Dim newitem As New ListViewItem
        newitem.Text = lstvwProfile.Items.Count
        If lstvwProfile.Items.Count = 0 Then
            newitem.SubItems.Add("26")
            newitem.SubItems.Add(VelmeRel.Utility._String.FromCamelCase(ProfileTool.ToString))
        Else
            ' The temperature cell text is converted to Short implicitly.
            Dim temperature As Short = lstvwProfile.Items(lstvwProfile.Items.Count - 1).SubItems(1).Text
            newitem.SubItems.Add(CType(temperature, String))
            newitem.SubItems.Add(VelmeRel.Utility._String.FromCamelCase(ProfileTool.ToString))
        End If
        newitem.ImageIndex = CInt(ProfileTool)
        lstvwProfile.Items.Add(newitem)
        tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
        RefreshTable()
    End Sub

    ''' <summary>
    ''' Removes all selected rows, then keeps a selection only when a single row was removed.
    ''' </summary>
    Private Sub DeleteSteps()
        If lstvwProfile.SelectedIndices.Count = 0 Then
            Exit Sub
        Else
            Dim i As Integer
            Dim index(lstvwProfile.SelectedIndices.Count - 1) As Integer
            For i = 0 To lstvwProfile.SelectedIndices.Count - 1
                index(i) = lstvwProfile.SelectedIndices(i)
            Next
            ' The indices are copied, then reversed so rows are removed from the bottom up. For
            ' example, selections 2 and 5 remove row 5 first, so index 2 still points at the right
            ' row.
            Array.Reverse(index)
            For i = 0 To index.Length - 1
                lstvwProfile.Items.RemoveAt(index(i))
            Next
            If index.Length = 1 Then
                Dim ItemToSelect As Integer = index(0)
                ' This selects the row that moved into the removed slot, or the new last row when
                ' the last one was removed. For example, removing index 3 of 4 selects 2, and an
                ' emptied grid selects nothing.
                If index(0) = lstvwProfile.Items.Count Then
                    ItemToSelect -= 1
                End If
                If ItemToSelect >= 0 Then lstvwProfile.Items(ItemToSelect).Selected = True
            Else
                lstvwProfile.SelectedItems.Clear()
            End If
            tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
            RefreshTable()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a step before Index, copying the temperature of the row above, or of row 0 when
    ''' inserting at the top. The new row's step number is filled in by RefreshTable.
    ''' </summary>
    Private Sub InsertStep(ByVal Index As Integer)
        Dim ThisStep As Integer
        If Index > 0 Then ThisStep = Index - 1
        Dim newitem As New ListViewItem
        Dim temperature As Integer = CType(lstvwProfile.Items(ThisStep).SubItems(1).Text, Integer)
        newitem.SubItems.Add(temperature.ToString)
        Dim ProfileTool As Form1.ProfileTool = Form1.ProfileTool.None
        newitem.SubItems.Add(VelmeRel.Utility._String.FromCamelCase(ProfileTool.ToString))
        newitem.ImageIndex = CInt(ProfileTool)
        lstvwProfile.Items.Insert(Index, newitem)
        lstvwProfile.SelectedItems.Clear()
        lstvwProfile.Items(Index).Selected = True

        tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
        RefreshTable()
    End Sub

    Private Sub lstvwProfile_SubItemBeginEditing(ByVal sender As Object, ByVal e As VelmeRel.Controls.AdvancedListView.SubItemEventArgs) Handles lstvwProfile.SubItemBeginEditing
        ' The context menu is removed while a cell is being edited and put back in
        ' SubItemEndEditing.
        lstvwProfile.ContextMenuStrip = Nothing
        Dim value As NumericUpDown
        Try
            ' For the action column the cast throws and the handler exits. For temperature, the
            ' whole value is selected so typing replaces it.
            value = DirectCast(ColumnEditor(e.SubItemIndex), NumericUpDown)
        Catch ex As Exception
            Exit Sub
        End Try
        value.Select(0, value.Text.Length)
    End Sub

    ''' <summary>
    ''' Stores clones of the selection in StepClipboard, then deletes the rows through DeleteSteps,
    ''' which refreshes the table.
    ''' </summary>
    Private Sub Cut()
        If lstvwProfile.SelectedItems.Count = 0 Then Exit Sub
        ReDim StepClipboard(lstvwProfile.SelectedItems.Count - 1)
        For j As Integer = 0 To lstvwProfile.SelectedItems.Count - 1
            StepClipboard(j) = lstvwProfile.SelectedItems(j).Clone
        Next
        DeleteSteps()
    End Sub

    ''' <summary>
    ''' Replaces the clipboard with clones of the selected rows, leaving the grid unchanged.
    ''' </summary>
    Private Sub Copy()
        If lstvwProfile.SelectedItems.Count = 0 Then Exit Sub
        ReDim StepClipboard(lstvwProfile.SelectedItems.Count - 1)
        For j As Integer = 0 To lstvwProfile.SelectedItems.Count - 1
            StepClipboard(j) = lstvwProfile.SelectedItems(j).Clone
        Next
    End Sub

    ''' <summary>
    ''' With no selection the clipboard rows are appended, and with one selected row they are
    ''' inserted before it. With several rows selected nothing is pasted, though the table is still
    ''' refreshed.
    ''' </summary>
    Private Sub Paste()
        If StepClipboard Is Nothing Then Exit Sub
        Select Case lstvwProfile.SelectedItems.Count
            Case 0
                For j As Integer = 0 To StepClipboard.Length - 1
                    ' A new item is made from the clipboard's texts each time, because a ListViewItem can belong
                    ' to only one ListView, and under Mono a clone's cells are not drawn in its own row.
                    ' This also lets the same clipboard be pasted many times.
                    lstvwProfile.Items.Add(New ListViewItem((From c As ListViewItem.ListViewSubItem In StepClipboard(j).SubItems Select c.Text).ToArray(), StepClipboard(j).ImageIndex))
                Next
            Case 1
                Dim index As Integer = lstvwProfile.SelectedIndices(0)
                ' Each row is inserted at the same index, so inserting in reverse keeps the
                ' original order. For example, clipboard A,B inserts B and then A ahead of it,
                ' giving A,B.
                Array.Reverse(StepClipboard)
                For j As Integer = 0 To StepClipboard.Length - 1
                    lstvwProfile.Items.Insert(index, New ListViewItem((From c As ListViewItem.ListViewSubItem In StepClipboard(j).SubItems Select c.Text).ToArray(), StepClipboard(j).ImageIndex))
                Next
                ' Clipboard order is restored for the next paste.
                Array.Reverse(StepClipboard)
                lstvwProfile.SelectedItems.Clear()
        End Select
        tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
        ' Pasted rows carry their old step numbers until this renumbers them.
        RefreshTable()
        lstvwProfile.Refresh()
    End Sub

    ''' <summary>
    ''' Empties the grid without refreshing, so no ProfileChanged is raised here.
    ''' </summary>
    Private Sub NewProfile()
        lstvwProfile.Items.Clear()
    End Sub

    ''' <summary>
    ''' Renumbers every row from 0, reapplies the alternating colours, then raises ProfileChanged.
    ''' The editing operations and the refresh menu item end here, so subscribers see the grid as it
    ''' now stands.
    ''' </summary>
    Private Sub RefreshTable()
        Dim RowIsBlueOnLastItem As Boolean
        Dim i As Integer
        Dim RefreshCount As Integer = 1
        ' The progress interval works as in the constructor, but here the value is i/Count*100;
        ' for example, row 500 of 1000 gives 50.
        Dim ReportProgressOnStep As Integer = lstvwProfile.Items.Count / 100
        tsslInfo.Text = "Updating table..."
        tspbProgress.Visible = True
        ' Layout is suspended for the loop so the control does not relayout on every row.
        lstvwProfile.SuspendLayout()
        For i = 0 To lstvwProfile.Items.Count - 1
            lstvwProfile.Items(i).Text = i.ToString
            If Not RowIsBlueOnLastItem Then
                lstvwProfile.Items(i).BackColor = Color.LightBlue
                RowIsBlueOnLastItem = True
            Else
                lstvwProfile.Items(i).BackColor = Color.Gainsboro
                RowIsBlueOnLastItem = False
            End If
            If i = ReportProgressOnStep * RefreshCount Then
                tspbProgress.Value = CType(i / (lstvwProfile.Items.Count), Single) * 100
                If RefreshCount < 100 Then
                    RefreshCount += 1
                End If
            End If

        Next
        lstvwProfile.ResumeLayout()
        tspbProgress.Visible = False
        ' CaptureProfile runs before the event is raised, so handlers get a list built from the
        ' renumbered grid.
        RaiseEvent ProfileChanged(CaptureProfile)
        tsslInfo.Text = "Step Count: " & lstvwProfile.Items.Count
    End Sub

    ''' <summary>
    ''' Capture the working profile
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CaptureProfile() As List(Of VelmeRel.ThermalProfile.InputProfileStep)

        Dim WorkingProfileSteps As New List(Of VelmeRel.ThermalProfile.InputProfileStep)
        Dim i As Integer

        ' An empty grid yields an empty list, not Nothing.
        If lstvwProfile.Items.Count = 0 Then Return WorkingProfileSteps

        Dim ProfileToolAtStep As Form1.ProfileTool
        For i = 0 To lstvwProfile.Items.Count - 1
            ' The action text is turned back into an enum name. Text that is not an exact
            ' ProfileTool name after ToCamelCase makes Enum.Parse throw.
            ProfileToolAtStep = System.Enum.Parse(GetType(Form1.ProfileTool), VelmeRel.Utility._String.ToCamelCase(lstvwProfile.Items(i).SubItems(2).Text))

            Dim InputActions As New List(Of VelmeRel.ThermalProfile.InputProfileAction.ActionValue)
            ' None produces a step without actions, and the combined tools expand into their two
            ' actions. Any other tool is converted to an ActionValue by its numeric value.
            If ProfileToolAtStep <> Form1.ProfileTool.None Then
                Select Case ProfileToolAtStep
                    Case Form1.ProfileTool.BlowerAndExhaustOn
                        'Add commands that combine multiple actions
                        InputActions.Add(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.BlowerOn)
                        InputActions.Add(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.ExhaustOn)
                    Case Form1.ProfileTool.BlowerAndExhaustOff
                        InputActions.Add(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.BlowerOff)
                        InputActions.Add(VelmeRel.ThermalProfile.InputProfileAction.ActionValue.ExhaustOff)
                    Case Else
                        InputActions.Add(ProfileToolAtStep)
                End Select
                ' The temperature cell text is converted to the numeric argument implicitly and
                ' tagged as Celsius.
                WorkingProfileSteps.Add(New VelmeRel.ThermalProfile.InputProfileStep(New VelmeRel.Utility.Single_w_temperature(lstvwProfile.Items(i).SubItems(1).Text, VelmeRel.Utility.units.temperature.celsius), InputActions))
            Else
                WorkingProfileSteps.Add(New VelmeRel.ThermalProfile.InputProfileStep(New VelmeRel.Utility.Single_w_temperature(lstvwProfile.Items(i).SubItems(1).Text, VelmeRel.Utility.units.temperature.celsius)))
            End If
        Next
        Return WorkingProfileSteps

    End Function


    Private Sub AddStepToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddStepToolStripMenuItem.Click
        AddStep()
    End Sub

    Private Sub InsertStepToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertStepToolStripMenuItem.Click
        ' Insert acts only with exactly one row selected, which matches when the menu shows it.
        If lstvwProfile.SelectedItems.Count = 1 Then
            InsertStep(lstvwProfile.SelectedItems(0).Index)
        End If
    End Sub

    Private Sub DeleteStepToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteStepToolStripMenuItem.Click
        DeleteSteps()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Paste()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        RefreshTable()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Select All needs at more than one row. With no selection the menu offers add and paste;
        ' one selection adds insert, delete, cut and copy; several selections hide add, insert and
        ' paste.
        SelectAllToolStripMenuItem.Visible = lstvwProfile.Items.Count > 1
        Select Case lstvwProfile.SelectedIndices.Count
            Case 0
                AddStepToolStripMenuItem.Visible = True
                DeleteStepToolStripMenuItem.Visible = False
                InsertStepToolStripMenuItem.Visible = False
                CutToolStripMenuItem.Visible = False
                CopyToolStripMenuItem.Visible = False
                ' Paste appears only once something has been cut or copied.
                PasteToolStripMenuItem.Visible = Not StepClipboard Is Nothing
            Case 1
                AddStepToolStripMenuItem.Visible = False
                DeleteStepToolStripMenuItem.Text = "Delete Step"
                DeleteStepToolStripMenuItem.Visible = True
                InsertStepToolStripMenuItem.Visible = True
                CutToolStripMenuItem.Visible = True
                CopyToolStripMenuItem.Visible = True
                PasteToolStripMenuItem.Visible = Not StepClipboard Is Nothing
            Case Else
                AddStepToolStripMenuItem.Visible = False
                DeleteStepToolStripMenuItem.Text = "Delete Steps"
                DeleteStepToolStripMenuItem.Visible = True
                CutToolStripMenuItem.Visible = True
                CopyToolStripMenuItem.Visible = True
                InsertStepToolStripMenuItem.Visible = False
                PasteToolStripMenuItem.Visible = False
        End Select
    End Sub


    ''' <summary>
    ''' Raises ProfileChanged once when the form appears, so subscribers get the loaded profile
    ''' before any edit.
    ''' </summary>
    Private Sub frmTable_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        RaiseEvent ProfileChanged(CaptureProfile)
    End Sub


    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        ' Selects each row in turn, and the selection then decides what the context menu offers.
        Dim i As Integer = 0
        While i < lstvwProfile.Items.Count
            lstvwProfile.Items(i).Selected = True
            i += 1
        End While
    End Sub

End Class
