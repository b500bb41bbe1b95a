Imports System.IO
Imports ZedGraph
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Utility
Imports VelmeRel.Utility.Misc


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Action Events"
    Private Sub btnAddAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAction.Click

        'Disallow adding an action without a profile in place.
        Dim Curve As LineItem = mPane.CurveList(ProfileTool.Point.ToString)
        ' The seed point alone gives a count of 1. At least one drawn segment is needed before an
        ' action has a step to attach to.
        If Curve.Points.Count < 2 Then
            MessageBox.Show("There are no profile points to associate with the desired Action." & vbCr & _
                            "Add at least 1 profile segment and try again.", "Add Action Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' From here on, Curve is the curve of the selected action tool. The undo snapshot is taken
        ' of that curve, not of the profile.
        Curve = mPane.CurveList(myCurrentTool.ToString)

        'We add the Undo item after we check insure that it is a valid addition.

        If rbtAtStep.Checked Then
            'Get the current segment profile step to calculate the duration of the new segment.
            Dim Step_ As Integer = Convert.ToInt32(nudActionStep.Value)
            Try
                'If Above succeeded, we know the step was OK.
                CheckForAction(Step_)
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCr & "Select a different step.", "Add Action Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                nudActionStep.Focus()
                Exit Sub
            End Try

            ' The snapshot is taken before AddAction changes the curve, and only after
            ' CheckForAction accepted the step. A rejected step leaves no undo entry.
            Dim uitem As New UndoItem("Add " & _String.FromCamelCase(myCurrentTool.ToString) & _
                    " Action at Step " & Step_ & ", " & _
                    CInt(StepTemperature(Step_).val_as(units.temperature.celsius)).ToString & "°C", _
                    New LineItem(Curve))
            myUndoStack.Push(uitem)
            ManageUndoMenu()

            'Associate the action with the indicated step in the profile and refresh the graph.
            AddAction(Step_, myCurrentTool, True)

        ElseIf rbtAtTemperature.Checked Then

            Try

                ' This entry is pushed before AddActionsAtTemperature runs, and is taken off again
                ' if that call throws without having added an action.
                Dim uitem As New UndoItem("Add " & _String.FromCamelCase(myCurrentTool.ToString) & _
                        " Action(s) at T= " & nudActionTemperature.Value.ToString & "°C", _
                        New LineItem(Curve))
                myUndoStack.Push(uitem)
                ManageUndoMenu()

                AddActionsAtTemperature(CSng(nudActionTemperature.Value), myCurrentTool)

                ZedGraphControl1.Refresh()

            Catch ex As Exception
                If Curve.NPts = CType(myUndoStack.Peek, UndoItem).Snapshot.NPts Then
                    myUndoStack.Pop()
                    ManageUndoMenu()
                End If
                MessageBox.Show(ex.Message, "Add Action Error", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ZedGraphControl1.Refresh()

            End Try

        End If

    End Sub

    Private Sub AddAction(ByVal ProfileStep As Integer, ByVal Action As ProfileTool, ByVal RefreshGraph As Boolean)
        'This method adds Action points to the graph at the given step(indicated by the ProfileStep parameter).
        'We assume that a check has been done in the calling routine that manages added actions for conflicts.
        Dim Curve As LineItem = mPane.CurveList(Action.ToString)
        ' The marker's Y is the profile temperature at that step, rounded to °C, so the action
        ' sits on the profile line.
        Curve.AddPoint(ProfileStep, CInt(StepTemperature(ProfileStep).val_as(units.temperature.celsius)))
        If RefreshGraph Then ZedGraphControl1.Refresh()
        Summary()

        'Now set the appropriate radiobutton so that it's focus will be clear.
        'This will make the activities a bit more atomic from a programming perspective.
        Dim rbt As RadioButton = CType(GetControlByName(panInstructions, "rbt" & Action.ToString), RadioButton)
        rbt.Checked = True
    End Sub

    Private Sub chkViewAcquisitionActions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewAcquisitionActions.CheckedChanged

        ' The view check boxes can change before the graph pane exists, for example while the form
        ' is being built.
        If mPane IsNot Nothing Then

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.Acquisition.ToString)
            If myCurve IsNot Nothing Then

                ' Hiding affects only symbol display. The points stay in the curve and still count
                ' as actions.
                myCurve.Symbol.IsVisible = chkViewAcquisitionActions.Checked
                rbtAcquisition.Enabled = chkViewAcquisitionActions.Checked
                'Set the current tool to a point-type tool.
                'However, avoid doing it if acquisition is already enabled.  Otherwise, the radio button
                'cannot be set because it is disabled.
                If rbtAcquisition.Checked = True Then rbtPoint.Checked = True
                ZedGraphControl1.Refresh()

            End If
        End If

    End Sub

    Private Sub chkViewBlowerActions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewBlowerActions.CheckedChanged

        If mPane IsNot Nothing Then

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.BlowerOn.ToString)

            If myCurve IsNot Nothing Then myCurve.Symbol.IsVisible = chkViewBlowerActions.Checked 'blower on event is displayed at same location as blower off event

            myCurve = mPane.CurveList(ProfileTool.BlowerOff.ToString)

            If myCurve IsNot Nothing Then
                myCurve.Symbol.IsVisible = chkViewBlowerActions.Checked
                rbtBlowerOn.Enabled = chkViewBlowerActions.Checked
                rbtBlowerOff.Enabled = chkViewBlowerActions.Checked
                'Set the current tool to a point-type tool.
                'However, avoid doing it if acquisition and integration are already enabled.  Otherwise, the radio button
                'cannot be set because it is disabled.
                If rbtBlowerOn.Checked = True Then rbtPoint.Checked = True
                If rbtBlowerOff.Checked = True Then rbtPoint.Checked = True
            End If
            ZedGraphControl1.Refresh()

        End If

    End Sub

    Private Sub chkViewExhaustActions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewExhaustActions.CheckedChanged

        If mPane IsNot Nothing Then

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.ExhaustOn.ToString)

            If myCurve IsNot Nothing Then myCurve.Symbol.IsVisible = chkViewExhaustActions.Checked 'exhaust on event is displayed at same location as exhaust off event

            myCurve = mPane.CurveList(ProfileTool.ExhaustOff.ToString)


            If myCurve IsNot Nothing Then
                myCurve.Symbol.IsVisible = chkViewExhaustActions.Checked
                rbtExhaustOn.Enabled = chkViewExhaustActions.Checked
                rbtExhaustOff.Enabled = chkViewExhaustActions.Checked
                'Set the current tool to a point-type tool.
                'However, avoid doing it if acquisition and integration are already enabled.  Otherwise, the radio button
                'cannot be set because it is disabled.
                If rbtExhaustOn.Checked = True Then rbtPoint.Checked = True
                If rbtExhaustOff.Checked = True Then rbtPoint.Checked = True
            End If
            ZedGraphControl1.Refresh()

        End If

    End Sub

    Private Sub chkViewBlowerAndExhaustActions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewBlowerAndExhaustActions.CheckedChanged

        If mPane IsNot Nothing Then

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.BlowerAndExhaustOn.ToString)

            If myCurve IsNot Nothing Then myCurve.Symbol.IsVisible = chkViewBlowerAndExhaustActions.Checked 'on event is displayed at same location as off event

            myCurve = mPane.CurveList(ProfileTool.BlowerAndExhaustOff.ToString)


            If myCurve IsNot Nothing Then
                myCurve.Symbol.IsVisible = chkViewBlowerAndExhaustActions.Checked
                rbtBlowerAndExhaustOn.Enabled = chkViewBlowerAndExhaustActions.Checked
                rbtBlowerAndExhaustOff.Enabled = chkViewBlowerAndExhaustActions.Checked
                'Set the current tool to a point-type tool.
                'However, avoid doing it if acquisition and integration are already enabled.  Otherwise, the radio button
                'cannot be set because it is disabled.
                If rbtBlowerAndExhaustOn.Checked = True Then rbtPoint.Checked = True
                If rbtBlowerAndExhaustOff.Checked = True Then rbtPoint.Checked = True
            End If
            ZedGraphControl1.Refresh()

        End If

    End Sub

#Region "Action Control Management"

    Private Sub ctxmnuPoint_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ctxmnuPoint.Closed
        Select Case e.CloseReason
            Case ToolStripDropDownCloseReason.AppClicked
                UserClickedOffContextMenu = True
        End Select
    End Sub
    Private Sub ctxmnuPoint_Popup(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxmnuPoint.Opening
        'First, set the text values of controls based upon which menu is about to open.
        Dim myMenu As ContextMenuStrip = CType(sender, ContextMenuStrip)
        Dim x As Byte
        For x = 0 To myMenu.Items.Count - 1
            'All menus that deal with action points in the plot start like "delete" or "edit" or something else we may not have thought
            'of by the time I write this comment.
            Dim mnuItem As ToolStripMenuItem = CType(myMenu.Items(x), ToolStripMenuItem)
            Select Case True
                ' Rewritten text keeps its "Edit" or "Delete" prefix, so the same items are found
                ' again each time the menu opens.
                Case mnuItem.Text.StartsWith("Edit")
                    mnuItem.Text = "Edit " & myCurrentTool.ToString & " " & myMenu.Tag & "..."
                Case mnuItem.Text.StartsWith("Delete")
                    mnuItem.Text = "Delete " & myCurrentTool.ToString & " " & myMenu.Tag
            End Select
        Next
    End Sub
    Private Sub NewProfile()
        For x As Integer = 0 To mPane.CurveList.Count - 1
            mPane.CurveList.Item(x).Clear()

            'Add a point that will allow the first segment to be drawn.
            If mPane.CurveList(x).Label.Text = ProfileTool.Point.ToString Then mPane.CurveList.Item(x).AddPoint(0, nudInitialTemperature.Value)
        Next

        PropertyGrid1.SelectedObject = Nothing

        'Change the grid to display the workspace.
        mPane.XAxis.Scale.Max = nudWorkspaceWindow.Value
        mPane.XAxis.Scale.Min = 0
        ZedGraphControl1.ScrollMaxX = nudWorkspaceSize.Value
        ZedGraphControl1.Refresh()
        HorizontalScrollbarShowing = False
        lblStepTemperature.Text = "Temperature: n/a"

        'Make sure things are enabled or not as necessary for a zero start.
        nudInitialTemperature.Enabled = True
        ' Minimum is lowered before Value is set. Import can leave Minimum well above 1, and
        ' NumericUpDown rejects a Value below its Minimum.
        nudNextSegmentEndStep.Minimum = 1 'We will add 1 cycle.
        nudNextSegmentEndStep.Value = 1
        nudActionStep.Value = 0
        rbtSoakAtTemperature.Text = "Soak at " & CInt(nudInitialTemperature.Value).ToString & "°C"
        rbtPoint.Checked = True
        grpActions.Enabled = False
        ' Re-checking the view boxes runs their handlers, which show the action symbols and enable
        ' the matching tool buttons again.
        chkViewAcquisitionActions.Checked = True
        chkViewBlowerActions.Checked = True
        chkViewExhaustActions.Checked = True
        chkViewBlowerAndExhaustActions.Checked = True

        ' This undoes the higher floor that import or load placed on the workspace size.
        nudWorkspaceSize.Minimum = 30


    End Sub
    Private Sub ManageActionControls()
        'We need to do this work any time an Action is set.  It is both efficient and intuitive
        Dim Curve As LineItem = mPane.CurveList(ProfileTool.Point.ToString)
        ' This is the number of points minus one. A result of 0 means only the seed point exists,
        ' so there is no segment for actions. Example: 3 points gives 2.
        Dim ProfileEndStep As Integer = Curve.NPts - 1
        rbtAcquisition.Enabled = (ProfileEndStep <> 0)
        If rbtAcquisition.Enabled Then lblStepTemperature.Text = "Temperature: " & StepTemperature(0).ToString
        grpActions.Enabled = (ProfileEndStep <> 0)
    End Sub
    Private Sub nudActionStep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudActionStep.ValueChanged
        'Find out if there is a profile in memory.
        Dim myCurve As LineItem = mPane.CurveList(ProfileTool.Point.ToString)
        Dim myPts As PointPairList = myCurve.Points
        ' StepTemperature is only asked for once at least one segment exists.
        If myPts.Count > 1 Then
            If IsNumeric(nudActionStep.Value) Then
                lblStepTemperature.Text = "Temperature: " & _
                                           StepTemperature(Convert.ToInt32(nudActionStep.Value)).ToString("F0")
            Else
                lblStepTemperature.Text = "Temperature: n/a"
            End If
        Else
            lblStepTemperature.Text = "Temperature: n/a"
        End If


    End Sub
#End Region

#End Region

    Private Sub LaunchImportDialog()
        Dim dlg As New OpenFileDialog
        dlg.Title = "Import Profile"
        dlg.ShowHelp = False
        dlg.FileName = ""
        dlg.InitialDirectory = LastImportPath
        dlg.Filter = "Input Profiles (*_in.txt)|*_in.txt"
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim Filename As String = dlg.FileName

            ' EndsWith is case-sensitive here, so a name ending in ".TXT" is rejected.
            If Not Filename.EndsWith(".txt") Then
                If MessageBox.Show("The file cannot be imported." & vbCr & "Invalid filename specified.", "Import Profile Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Retry Then
                    LaunchImportDialog()
                End If
            Else
                ImportProfile(Filename)
            End If
        End If

    End Sub

    Private Sub SaveProfile(ByVal Filename As String)

        'If there are less than 2 data points in the profile, we really can't have a profile.
        If mPane.CurveList(0).Points.Count < 2 Then
            MessageBox.Show("There is no profile in memory.", "Save Profile Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Now let's do the work of saving the profile.

        Dim TP As InputProfile = CreateProfile()
        TP.Save(Filename)

        'Enter it into the Recent Menu.
        myRecentFiles.AddMostRecent(Filename)

    End Sub
    Private Sub ImportProfile(ByVal Filename As String)
        If Not File.Exists(Filename) Then
            Throw New FileNotFoundException("", Filename)
        Else

            NewProfile()

            'Import the profile directly into the _Plotted graph profile (mInput).
            'NOTE: We don't want to load the outputprofile since it requires plate specs.
            'We only have the plate specs from within acquisitiondesigner.  By using the plate
            'specs and the temperature at step 0 we can convert the output profile to the input
            'profile.  We'll just save the input profile.

            'Begin with graphing the segments so the action points will be visible.

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.Point.ToString)
            myCurve.Clear()
            ' NewProfile has already cleared the chart. If reading the file throws, the editor is
            ' left holding an empty profile.
            Dim TP As InputProfile = New InputProfile(Filename) 'We're making a copy of what we were supplied.
            ' Only the first input zone is read. Its points are plotted by step, with temperature
            ' rounded to whole °C.
            For step_ As Integer = 0 To TP.InputZoneProfiles(0).Points.Count - 1
                myCurve = mPane.CurveList(ProfileTool.Point.ToString)
                myCurve.AddPoint(TP.InputZoneProfiles(0).Points.Item(step_)._Step, CInt(TP.InputZoneProfiles(0).Points.Item(step_).Temperature.val_as(units.temperature.celsius)))
            Next

            'Did push the profile data into myCurve, we can now add the actions to the respective graphs.
            For x As Integer = 0 To TP.InputZoneProfiles(0).Actions.Count - 1
                ' Unlike LoadProfile, import plots every action on the curve with its own name and
                ' does not merge blower/exhaust pairs.
                myCurve = mPane.CurveList(TP.InputZoneProfiles(0).Actions.Item(x).Action.ToString)
                myCurve.AddPoint(TP.InputZoneProfiles(0).Actions.Item(x)._Step, CInt(StepTemperature(TP.InputZoneProfiles(0).Actions.Item(x)._Step).val_as(units.temperature.celsius)))
            Next

            'Set the scrollbar to reflect the integration or soak profile's working end.
            Dim pnt As Point = ProfileEndPoint()
            ' The scroll limit is rounded to a hundred steps, plus 0.5 before CInt. Example: an
            ' end at X = 640 gives 6.9, which becomes 7, so ScrollMaxX = 700. The limit only
            ' grows, and only for profiles ending beyond 600.
            If pnt.X >= Me.ZedGraphControl1.ScrollMaxX And pnt.X > 600 Then Me.ZedGraphControl1.ScrollMaxX = CInt(pnt.X / 100 + 0.5) * 100  'This adjusts the scrollbar to the end of the segments.
            If SegmentEndpointsToolStripMenuItem.Checked Then Me.SegmentEndpointsToolStripMenuItem.PerformClick()
            ZedGraphControl1.Refresh()

            'Make sure the New Profile dialog box agrees with what we have in the graph.
            Dim MaxStep As Integer = CInt(pnt.X / 100 + 0.5) * 100
            ' The workspace size floor is never below 600, nor below the rounded profile end. This
            ' keeps the New Profile dialog from offering a workspace shorter than the loaded
            ' profile.
            If MaxStep > 600 Then
                nudWorkspaceSize.Minimum = MaxStep
            Else
                nudWorkspaceSize.Minimum = 600
            End If

            'Get the end of the profile to change the text in the dialog box.

            'Recall that in a soak there will only be one point and one segment with the whole preincubation interval
            'occuring within that segment.  Thus, if we increment to the start of the segment we will be pointing to
            'where the soak temperature is.
            pnt = ProfileEndPoint()
            rbtSoakAtTemperature.Text = "Soak at " & pnt.Y & "°C"

            'While the NextSegmentEndTime takes care of itself, we have to make sure the program knows where
            'the end of the user's profile is.  This is handled in the next two statements:
            nudActionStep.Maximum = pnt.X
            ' A new segment must end at least one step past the current profile end, which is also
            ' the last step an action may use.
            nudNextSegmentEndStep.Minimum = nudActionStep.Maximum + 1

            'This appears last because we get a profile end which is needed above.
            ManageActionControls()
            Summary()
        End If
    End Sub
    Private Sub LoadProfile(ByVal Filename As String)
        'We were careful before to make sure that the requested profile file is a valid one.
        If Not File.Exists(Filename) Then
            Throw New FileNotFoundException("", Filename)
        Else
            'The New profile function should get rid of things for us here.  The problem is that mInput and
            'mOutput won't be cleared.  However, they could be directly 'cause they are public and part of
            'the namespace.  No need to reflect too much.

            'We present the File Open dialog box that makes sure the file can be opened in the first place.
            'We are going to read the contents into mInput and then if mInput.Segments.Count=0 then we are
            'going to inform the user that the profile has problems or is corrupted and processing will halt.
            'Otherwise, acquisition processing would begin.

            NewProfile()

            'Begin with graphing the segments so the action points will be visible.

            Dim myCurve As LineItem = mPane.CurveList(ProfileTool.Point.ToString)
            myCurve.Clear()
            Dim TP As InputProfile = New InputProfile(Filename) 'We're making a copy of what we were supplied.
            myCurve = mPane.CurveList(ProfileTool.Point.ToString)
            For Each X As InputProfilePoint In TP.InputZoneProfiles(0).Points
                myCurve.AddPoint(X._Step, CInt(X.Temperature.val_as(units.temperature.celsius)))
            Next

            'We're going to find if the profile has any hidden blocks of actions, such as
            'blower on and exhaust on events are combined into events were both are active.
            Dim NextAction As InputProfileAction
            Dim ActionIndex As Integer = 0
            Dim SplitBlockAction As Boolean

            'Now loop through each action and add it to the chart.  If the plot overlays it will still be visible.
            'NOTE: I originally had the exhaust lines 10 pixels UNDERNEATH the blower lines.  The overlay is now the same and has proven useful.
            For Each Action As InputProfileAction In TP.InputZoneProfiles(0).Actions
                If SplitBlockAction = True Then
                    'We split the combined event into two events.  If this really is since we skip the first event we will
                    'combine it again during this pass.
                    'We allow acquisition events through here.  Acquisitions cannot be combined on the profile.
                    SplitBlockAction = False
                Else
                    ' ActionIndex is the index of the current action in the list, so ActionIndex + 1
                    ' is the action that follows it.
                    If TP.InputZoneProfiles(0).Actions.Count > ActionIndex + 1 Then
                        NextAction = TP.InputZoneProfiles(0).Actions.Item(ActionIndex + 1)
                        ' Two actions on the same step that form a BlowerOff/ExhaustOff or
                        ' BlowerOn/ExhaustOn pair, in either order, become one combined point. The
                        ' second action of the pair is then skipped. Example: BlowerOn@10,
                        ' ExhaustOn@10, Acquisition@20 gives one BlowerAndExhaustOn point at 10
                        ' and one Acquisition point at 20.
                        If Action._Step = NextAction._Step Then
                            'If we have one of these cases we have to split the block and flag the new second action to
                            'be skipped.  We get this done first so that the events in chronological order are processed.
                            If (Action.Action = InputProfileAction.ActionValue.BlowerOff And NextAction.Action = InputProfileAction.ActionValue.ExhaustOff) Or _
                               (Action.Action = InputProfileAction.ActionValue.ExhaustOff And NextAction.Action = InputProfileAction.ActionValue.BlowerOff) Then
                                myCurve = mPane.CurveList(ProfileTool.BlowerAndExhaustOff.ToString)
                                myCurve.AddPoint(Action._Step, CInt(StepTemperature(Action._Step).val_as(units.temperature.celsius)))
                                SplitBlockAction = True 'We'll skip the next event after adding the off curve so
                                'that the profile we are currently viewing won't incorrectly split the off action.
                            End If
                            If (Action.Action = InputProfileAction.ActionValue.BlowerOn And NextAction.Action = InputProfileAction.ActionValue.ExhaustOn) Or _
                               (Action.Action = InputProfileAction.ActionValue.ExhaustOn And NextAction.Action = InputProfileAction.ActionValue.BlowerOn) Then
                                myCurve = mPane.CurveList(ProfileTool.BlowerAndExhaustOn.ToString)
                                myCurve.AddPoint(Action._Step, CInt(StepTemperature(Action._Step).val_as(units.temperature.celsius)))
                                SplitBlockAction = True 'We'll skip the next event after adding the on curve so
                                'that the profile we are currently viewing won't incorrectly split the on action.
                            End If
                            If Not SplitBlockAction Then
                                myCurve = mPane.CurveList(Action.Action.ToString)
                                myCurve.AddPoint(Action._Step, CInt(StepTemperature(Action._Step).val_as(units.temperature.celsius)))
                            End If
                        Else
                            ' The curve is looked up by the action's enum name, so ActionValue
                            ' names must equal the curve labels.
                            myCurve = mPane.CurveList(Action.Action.ToString)
                            myCurve.AddPoint(Action._Step, CInt(StepTemperature(Action._Step).val_as(units.temperature.celsius)))
                            SplitBlockAction = False
                        End If
                    Else
                        myCurve = mPane.CurveList(Action.Action.ToString)
                        myCurve.AddPoint(Action._Step, CInt(StepTemperature(Action._Step).val_as(units.temperature.celsius)))
                        SplitBlockAction = False
                    End If
                End If
                ActionIndex = ActionIndex + 1

            Next

            ' Actions are enabled after loading, even when the file has none.
            grpActions.Enabled = True
            ' This also sets the segment and action limits that follow the loaded profile's end.
            AlignInstructions(False)
            'Set the scrollbar to reflect the integration or soak profile's working end.
            Dim pnt As Point = ProfileEndPoint()
            If pnt.X >= Me.ZedGraphControl1.ScrollMaxX And pnt.X > 600 Then
                Me.ZedGraphControl1.ScrollMaxX = CInt(pnt.X / 100 + 0.5) * 100  'This adjusts the scrollbar to the end of the segments.
            End If
            ZedGraphControl1.Refresh()

            'Make sure the New Profile dialog box agrees with what we have in the graph.
            Dim MaxStep As Integer = CInt(pnt.X / 100 + 0.5) * 100
            If MaxStep > 600 Then
                nudWorkspaceSize.Minimum = MaxStep
            Else
                nudWorkspaceSize.Minimum = 600
            End If

            ' A file joins the recent list only after it has loaded completely.
            myRecentFiles.AddMostRecent(Filename)

            Summary()
        End If
    End Sub
    Private Sub LaunchOpenFileDialog()
Restart:
        Dim myDlg As New OpenFileDialog

        myDlg.FileName = ""
        myDlg.Title = "Open Profile"
        myDlg.Multiselect = False
        myDlg.InitialDirectory = LastOpenPath
        myDlg.ShowReadOnly = False
        myDlg.ShowHelp = False
        myDlg.CheckFileExists = True
        myDlg.CheckPathExists = True
        myDlg.Filter = "Velmerel Thermal Profile Files (*.zenvetra_profile)|*.zenvetra_profile"
        Select Case myDlg.ShowDialog() 'Process returns which are the output profile files only.
            Case Windows.Forms.DialogResult.OK
                ' The filter alone does not stop a typed name with another extension. Retry opens
                ' a fresh dialog from Restart.
                If Not myDlg.FileName Like "*.zenvetra_profile" Then
                    Select Case MessageBox.Show("The file cannot be opened." & vbCr & "Invalid file format.", "Load Profile Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Retry
                            GoTo Restart
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select
                End If
                LoadProfile(myDlg.FileName)
                ' The folder is remembered only after LoadProfile succeeds.
                LastOpenPath = System.IO.Path.GetDirectoryName(myDlg.FileName)
        End Select
    End Sub

    Private Sub rbtAtStep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAtStep.CheckedChanged
        nudActionStep.Enabled = rbtAtStep.Checked
    End Sub
    Private Sub rbtAtTemperature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAtTemperature.CheckedChanged
        nudActionTemperature.Enabled = rbtAtTemperature.Checked
    End Sub
    Private Sub ManageUndoMenu()

        'First, dispose of any changes we didn't select:
        UndoToolStripMenuItem.DropDownItems.Clear()
        Dim ndx As Integer

        If myUndoStack.Count > 0 Then
            'Enable the edit/undo menu item

            UndoToolStripMenuItem.Enabled = True

        Else
            'Disable the undo menu item and make sure they see the message
            UndoToolStripMenuItem.Enabled = False

            'Remove the event handler from the undo menu items.
            'We are going to close the undo menu up for now.  In the refresh, we are going to create all new undo items.
            'The reason we remove the eventhandler as well as free up the menu items is that the code will cause an error
            'otherwise because the passed undomenuitems give a potentially extraneous result.
            'This is a side effect of the algorithm.
            For ndx = 0 To mnuUndoItem.Count - 1
                ' Handlers are detached before the list is cleared, so no old menu item still
                ' points at UndoMenuItemClicked.
                RemoveHandler mnuUndoItem.Item(ndx).Click, AddressOf Me.UndoMenuItemClicked
            Next

            'Now clear the collection
            mnuUndoItem.Clear()

            Exit Sub

        End If

        'We now fall through to the part where we rebuild the menu with items, lastly.

        mnuUndoItem.Clear()

        'Next we create a new set of menu items for the undo menu.

        Dim myArray() As Object = myUndoStack.ToArray()

        Dim Cntr As Integer
        For ndx = 0 To myUndoStack.Count - 1
            ' At most eight entries are listed, with accelerators &1 to &8. Older entries stay on
            ' the stack but cannot be reached from the menu.
            If Cntr <= 7 Then
                'We copy the item to the new undo ToolStripMenuItem.

                Cntr += 1
                Dim mUndoItem As UndoItem = CType(myArray(ndx), UndoItem)
                Dim strText As String = "&" & Cntr.ToString & " " & mUndoItem.Description
                mnuUndoItem.Add(CType(Me.UndoToolStripMenuItem.DropDownItems.Add(strText, Nothing, AddressOf UndoMenuItemClicked), ToolStripMenuItem))
                'Call the first item this programitem the child of Edit and the Top of the undo stack.
                If ndx = 0 Then
                    ' Only the newest entry gets Ctrl+Z. ShowShortcutKeys is off so the key works
                    ' without being printed beside each description.
                    mnuUndoItem.Item(ndx).ShortcutKeys = Keys.Control Or Keys.Z
                    mnuUndoItem.Item(ndx).ShowShortcutKeys = False
                End If
                'Add all the other items to it here, including the tag data for each item.
                mnuUndoItem.Item(ndx).Tag = ndx
            End If


        Next


    End Sub
    Private Sub UndoMenuItemClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        'What we do is pop from the undostack to the index into the sender.tag collection.  We close
        'the Undostack by clearing it.  Now we get to the next part where we build on all the data lost.
        Dim myMenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The Tag is the item's position in myUndoStack.ToArray(), where 0 is the most recent
        ' change. Clicking an item therefore undoes that change and every change made after it.
        Dim Index As Integer = sender.Tag
        Dim Cntr As Integer
        Dim myUndoItem As UndoItem
        For Cntr = 0 To Index
            ' Each pass pops one entry and writes its snapshot back over the curve it names, so
            ' the oldest entry popped is applied last. With Tag = 2, three entries are popped and
            ' the chart returns to the state before the third most recent change.
            myUndoItem = CType(myUndoStack.Pop, UndoItem)
            Dim curve As CurveItem = mPane.CurveList(myUndoItem.Snapshot.Label.Text)
            curve.Points = New PointPairList(myUndoItem.Snapshot.Points) 'We have to reconsruct this line graph.
            If Not myUndoItem.Snapshot2 Is Nothing Then
                curve = mPane.CurveList(myUndoItem.Snapshot2.Label.Text)
                curve.Points = New PointPairList(myUndoItem.Snapshot2.Points) 'We have to reconsruct this line graph.
                Try
                    ' The radio button is found by name as "rbt" plus the curve label. A missing
                    ' control is ignored, and the restore still stands.
                    Dim btn As RadioButton = CType(GetControlByName(panInstructions, "rbt" & myUndoItem.Snapshot.Label.Text), RadioButton)

                    btn.Checked = True

                Catch ex As Exception
                End Try
            End If
            AlignInstructions(False)
        Next

        'Now set the required properties for the next step in the process.
        ZedGraphControl1.Refresh()

        'The following code is put in for the edit point action since it is the only action 
        'that affects segment data.
        If myUndoItem.Snapshot.Label.Text = ProfileTool.Point.ToString Then
            Dim pntStep As Point = ProfileEndPoint()

            'We update the window management toolbar to display the last segment completed.
            AdjustScrollbarToShowWorkingEnd()

            'These values reflect the number of steps in a preincubation interval.
            rbtSoakAtTemperature.Text = "Soak at " & pntStep.Y.ToString("F0") & "°C"
            'Get our timings fixed to reflect the next segment profile values.
            nudNextSegmentEndStep.Minimum = pntStep.X + 1
            nudNextSegmentEndStep.Value = pntStep.X + 1 'This triggers a timing recalculation.

            'Reset the upper and minimum limit on the actions at low time step.
            'This will handle the case where a 1 step soak profile is selected in an edit
            'and undo just the 1 point in the profile, leaving an action behind.
            If nudActionStep.Value > pntStep.X Then
                nudActionStep.Value = pntStep.X
                nudActionStep.Maximum = pntStep.X
            End If

        End If

        ManageUndoMenu()
        Summary()
    End Sub
    Private Sub AdjustScrollbarToShowWorkingEnd()
        'Now, one problem is that we disable the nudStartTime control if we do not have an integration/soak
        'segment marked at the lower bound of the scrollbar.  Thus, this undo option is an exception.

        'To get this to work we will explore whether or not the bounds on the scrollbar will make it show correctly
        'the last segment with this undo.  If not, we will reset it.

        Dim pnt As Point = ProfileEndPoint()

        'We check to see if the last segment point is outside the current scrollbar
        'window. If so, we move the scrollbar to include it at the right bounds.
        'Change the grid to display the workspace.

        If pnt.X > mPane.XAxis.Scale.Max Or pnt.X < mPane.XAxis.Scale.Min Then
            'In doing all that we need to call the zedGraph to remap the plot image in view.
            'However, the values of the scrollbar do not take care of themselves.  This code will take care of
            'that fact.  First we reset the scrollbar to see the items we need to see.
            '20100610 It appears the problem is that we have a non-integar value for WorkspaceLimit and it is
            'coming down to this point as a bad Step value.  I don't see why we can't keep granularity to
            'one step.
            Dim NewMax As Integer = CInt(CInt(pnt.X / nudWorkspaceWindow.Value + 0.501) * nudWorkspaceWindow.Value)
            mPane.XAxis.Scale.Max = NewMax

            'Ditto with the scroll minimum.  No reason to reserve 30 s window width.
            Dim NewMin As Integer = CInt(mPane.XAxis.Scale.Max - nudWorkspaceWindow.Value)
            ' A negative minimum is not applied, so the view's left edge stays at or above step 0.
            If NewMin >= 0 Then mPane.XAxis.Scale.Min = NewMin
            ZedGraphControl1.Refresh()
        End If

    End Sub
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewProfile()
        ' The undo history is dropped because its snapshots would put the old profile's points
        ' into the new one.
        UndoToolStripMenuItem.Enabled = False
        UndoToolStripMenuItem.DropDownItems.Clear()
        myUndoStack.Clear()
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        LaunchOpenFileDialog()

    End Sub

End Class
