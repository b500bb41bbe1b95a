' Connects the profile chart and its tool panel to user input. The radio buttons choose
' myCurrentTool, and the curve whose label equals that tool's name is the one the mouse handlers
' and point menu act on. A left press on a point of that curve fills the drag fields (isDragPoint,
' dragCurve, dragIndex, startPair, startPt, startX, startY); mouse moves slide the point by the
' mouse's offset, and release snaps it, pushes an undo snapshot and realigns actions. The point
' menu's Tag carries the pressed point's index to the delete and edit handlers. CreateProfile
' turns every chart curve into an InputProfile, and SegmentsToPolynomial gives the edit-action
' dialog one line per profile segment. The remaining handlers enable the segment, ramp and soak
' inputs and keep the ramp rate's sign in step with the ramp direction.
#Region "Imports"
Imports ZedGraph
Imports System.IO
Imports System.Reflection
Imports VelmeRel.Utility
Imports VelmeRel.Algorithms
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Timing
Imports VelmeRel.Controls.VB.ScrollingEx

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Member Variables"

#End Region

#Region "Zedgraph drag/draw variables"

#End Region

#Region "Controls"

#End Region

#Region "Instruction Toolbox Events"

    ''' <summary>
    ''' The six action-tool handlers share one pattern. CheckedChanged fires both for the button
    ''' gaining the check and for the one losing it, so the Else branch removes the highlight from
    ''' the button that was unchecked. rbtPoint is cleared explicitly, so choosing an action tool
    ''' always deselects the point tool.
    ''' </summary>
    Private Sub rbtBlowerOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtBlowerOn.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            ' Later handlers look up mPane.CurveList(myCurrentTool.ToString), so after this line
            ' they edit the BlowerOn curve.
            myCurrentTool = ProfileTool.BlowerOn
            ' The cursor comes from an embedded resource of this assembly. Its name is the project
            ' namespace prefix followed by the .cur file name.
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithBlowerOn.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as rbtBlowerOn_CheckedChanged, for the BlowerOff curve and its cursor.
    ''' </summary>
    Private Sub rbtBlowerOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtBlowerOff.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            myCurrentTool = ProfileTool.BlowerOff
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithBlowerOff.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as rbtBlowerOn_CheckedChanged, for the ExhaustOn curve and its cursor.
    ''' </summary>
    Private Sub rbtExhaustOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtExhaustOn.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            myCurrentTool = ProfileTool.ExhaustOn
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithExhaustOn.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as rbtBlowerOn_CheckedChanged, for the ExhaustOff curve and its cursor.
    ''' </summary>
    Private Sub rbtExhaustOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtExhaustOff.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            myCurrentTool = ProfileTool.ExhaustOff
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithExhaustOff.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as rbtBlowerOn_CheckedChanged, for the combined BlowerAndExhaustOn curve.
    ''' CreateProfile later expands each of its points into two actions.
    ''' </summary>
    Private Sub rbtBlowerAndExhaustOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtBlowerAndExhaustOn.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            myCurrentTool = ProfileTool.BlowerAndExhaustOn
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithBlowerAndExhaustOn.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as rbtBlowerOn_CheckedChanged, for the combined BlowerAndExhaustOff curve.
    ''' </summary>
    Private Sub rbtBlowerAndExhaustOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtBlowerAndExhaustOff.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            myCurrentTool = ProfileTool.BlowerAndExhaustOff
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(Assembly.GetExecutingAssembly, "ProfileGenerator.ArrowWithBlowerAndExhaustOff.cur")
            rbt.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            rbt.BackColor = Color.Transparent
        End If
    End Sub

#End Region

#Region "Zed Graph Stuff"

    '********************************************************************************************************************
    'This Sub is the method that is called every time a mouse move event occurs.  It displays the current graph coordinates
    'in the status bar in the lower left corner.  Returning true tells ZedGraph that the event has been consumed and that
    'the graph should not attempt any zoom transformations as a result of the event.
    '********************************************************************************************************************
    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles ZedGraphControl1.MouseMoveEvent

        Dim mousePt As New PointF(e.X, e.Y)
        ' FindChartRect returns Nothing when the mouse is outside every pane's plotting area. That
        ' case goes to the Else branch, which hides the tooltip and blanks the position text.
        Dim pane As GraphPane = zgControl.MasterPane.FindChartRect(mousePt)
        If pane IsNot Nothing Then
            'This code will find the real coordinates of the mouse location
            Dim x, y As Double
            ' Converts pixel coordinates to data units: x in steps and y in °C. Format "F0" rounds
            ' them for display, so x = 12.6 shows as "13".
            pane.ReverseTransform(mousePt, x, y)

            tsslXYposition.Text = "Step " & x.ToString("F0") & ",  " & y.ToString("F0") & " °C"
            ' Forces the status strip to repaint now, so the label keeps up during continuous
            ' mouse movement.
            StatusStrip1.Refresh()
            If mHotTracking = True Then
                myToolTip.Active = True
                myToolTip.SetToolTip(Me.ZedGraphControl1, Me.tsslXYposition.Text)
            End If

            'Make cursor turn into a hand
            Me.ZedGraphControl1.Cursor = Cursors.Hand

            'Whenever in drag mode; reinforcing startx and starty after moving
            If isDragPoint = True Then
                ' The point follows the mouse's offset from the press, not the mouse itself, so a
                ' press slightly beside the point does not make it jump. For example, a point at
                ' (100, 150) pressed at data (102, 148) with the mouse now at (110, 160) is drawn
                ' at (108, 162). Rounding waits until mouse up.
                Dim pointPair As New PointPair(startPair.X + x - startX, startPair.Y + y - startY)
                Dim points As PointPairList = dragCurve.Points
                ' Replaces the list entry with a new PointPair and leaves the object held in
                ' startPair untouched. MouseUp relies on this when it puts startPair back at
                ' dragIndex.
                points(dragIndex) = pointPair
                'Force redraw immediately
                zgControl.Refresh()
                ' Returning True while dragging stops ZedGraph from panning or zooming on the same
                ' movement.
                Return True
            End If
        Else
            myToolTip.Active = False
            tsslXYposition.Text = String.Empty
        End If

        Return False

    End Function

    '********************************************************************************************************************
    'A press on a point of the current tool's curve: the right button opens the point menu for it, the left button
    'starts dragging it.
    '********************************************************************************************************************
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles ZedGraphControl1.MouseDownEvent

        ' The click that closed the point menu does nothing more.
        If UserClickedOffContextMenu Then
            UserClickedOffContextMenu = False
            Return True
        End If

        Dim mousePt As New PointF(e.X, e.Y)
        ' Curves are found by label, so the current tool's name must match a curve label. If that
        ' curve is missing, or no point of it lies near the press, the handler returns False and
        ' ZedGraph handles the click as usual.
        Dim curve As CurveItem = mPane.CurveList(myCurrentTool.ToString)
        Dim nearestCurve As CurveItem = Nothing
        Dim index As Integer
        If curve Is Nothing OrElse Not mPane.FindNearestPoint(mousePt, curve, nearestCurve, index) Then Return False

        If e.Button = MouseButtons.Right Then
            ' The chart's own menu stays away while the point menu is open.
            zgControl.IsShowContextMenu = False
            ' The index travels in the menu's Tag. tsmiPointDelete_Click and tsmiPointEdit_Click
            ' read it back through the menu item's Owner.
            ctxmnuPoint.Tag = index
            ctxmnuPoint.Show(zgControl, e.Location)
            Return True
        ElseIf e.Button = MouseButtons.Left Then
            ' These fields belong to the drag that MouseMove continues and MouseUp finishes.
            ' startX and startY hold the press position in data units, so later positions can be
            ' measured as offsets from it.
            dragCurve = curve
            dragIndex = index
            startPair = curve.Points(index)
            ' startPt is a single-precision copy of the original position. MouseUp compares
            ' against it to decide whether anything moved.
            startPt = New PointF(CSng(startPair.X), CSng(startPair.Y))
            mPane.ReverseTransform(mousePt, startX, startY)
            isDragPoint = True
            Return True
        End If
        Return False

    End Function

    Private Sub ctxmnuPoint_ClosedChartMenu(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ctxmnuPoint.Closed
        ' Undoes the IsShowContextMenu = False set in MouseDown, so right clicks away from a point
        ' get the chart's own menu again.
        ZedGraphControl1.IsShowContextMenu = True
    End Sub

    '********************************************************************************************************************
    'The end of a drag: the point lands on whole steps and degrees. A segment point keeps the steps increasing; an
    'action moves to a free step of the profile and onto the profile line. Each move can be undone.
    '********************************************************************************************************************
    Private Function ZedGraphControl1_MouseUpEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles ZedGraphControl1.MouseUpEvent

        If Not isDragPoint Then Return False
        ' The flag is cleared first, so any further MouseMove events stop moving the point.
        isDragPoint = False

        Dim x, y As Double
        mPane.ReverseTransform(New PointF(e.X, e.Y), x, y)
        ' The drop position comes from the same offset rule as MouseMove, now measured at the
        ' release point, and is passed to MovePoint together with (1, 1).
        Dim NewPosition As PointF = MovePoint(New PointF(CSng(startPair.X + x - startX), CSng(startPair.Y + y - startY)), New PointF(1, 1))

        ' The dragged point goes back to where it started, so the snapshot holds the curve before the move.
        Dim points As PointPairList = dragCurve.Points
        points(dragIndex) = startPair
        Dim Snapshot As New LineItem(CType(dragCurve, LineItem))

        ' A profile point counts as moved only if its snapped position differs from startPt. A
        ' drop at the same place pushes no undo item.
        If myCurrentTool = ProfileTool.Point Then
            If NewPosition <> startPt Then
                myUndoStack.Push(New UndoItem("Move Point " & dragIndex & " to Step " & NewPosition.X & ", " & NewPosition.Y & "°C", Snapshot))
                ManageUndoMenu()
                ' startPair was put back into the list above, so setting its X and Y moves the
                ' curve's point in place. MonotonicallyIncreasing and AlignInstructions run
                ' afterwards and therefore see the new position.
                startPair.X = NewPosition.X
                startPair.Y = NewPosition.Y
                MonotonicallyIncreasing()
                AlignInstructions(False)
            End If
        ElseIf CInt(NewPosition.X) <> CInt(startPt.X) Then
            Try
                ' CheckForAction reports a step that already holds an action by throwing
                ' ActionAlreadyAssignedToStepException. The point has already been restored and no
                ' undo item pushed, so the message is the only effect.
                CheckForAction(CInt(NewPosition.X))
            Catch ex As ActionAlreadyAssignedToStepException
                MessageBox.Show(ex.Message & vbCr & "Select a different step.", "Move Action Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                zgControl.Refresh()
                Return True
            End Try
            startPair.X = NewPosition.X
            ' If the new step cannot be resolved, ActionMoved puts startPair back at startPt. The
            ' check on the next line then sees no change and pushes no undo item.
            ActionMoved(startPair, startPt, NewPosition)
            If startPair.X <> startPt.X Then
                myUndoStack.Push(New UndoItem("Move " & myCurrentTool.ToString & " Action " & dragIndex & " from " & startPt.X & " to " & NewPosition.X, Snapshot))
                ManageUndoMenu()
                AlignInstructions(False)
            End If
        End If
        zgControl.Refresh()
        Return True

    End Function

    '********************************************************************************************************************
    'This Sub is used to emulate the mouse liftoff event on the graph control.
    '********************************************************************************************************************
    Private Sub ActionMoved(ByRef aPointPair As PointPair, ByVal PreviousPosition As PointF, ByVal CurrentPosition As PointF)

        ' Works only through its failure path. When StepTemperature or the unit conversion throws
        ' for CurrentPosition's step, aPointPair is reset to PreviousPosition and the chart
        ' repaints. Because PointPair is a class, the caller's curve point changes too.
        Dim CorrectedPosition As PointF = CurrentPosition

        Try
            CorrectedPosition = New PointF(CorrectedPosition.X, CInt(StepTemperature(CInt(CurrentPosition.X)).val_as(units.temperature.celsius)))
        Catch ex As Exception
            aPointPair.X = PreviousPosition.X
            aPointPair.Y = PreviousPosition.Y
            Me.ZedGraphControl1.Refresh()
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Create Profile"

    '********************************************************************************************************************
    'This Function returns an Input Profile that will be used to run the oven.
    '********************************************************************************************************************
    Private Function CreateProfile() As InputProfile
        ' Builds one zone and fills it from every curve on the pane, in curve order and then point
        ' order. Actions are not sorted by step. Each curve must be a LineItem, or the CType
        ' throws.
        Dim profile As New InputProfile
        Dim curve As LineItem
        Dim point As PointPair
        Dim i As Integer
        Dim j As Integer

        profile.InputZoneProfiles.Add(New InputZoneProfile())
        For i = 0 To mPane.CurveList.Count - 1
            curve = CType(mPane.CurveList(i), LineItem)
            For j = 0 To curve.Points.Count - 1
                point = curve.Points(j)
                Select Case curve.Label.Text
                    Case ProfileTool.Point.ToString()
                        ' CInt rounds half to even, so a point at step 12.5 is written as step 12,
                        ' and one at 13.5 as step 14.
                        profile.InputZoneProfiles(0).Points.Add(New InputProfilePoint(CInt(point.X), New Single_w_temperature(CSng(point.Y), units.temperature.celsius())))
                    Case ProfileTool.BlowerAndExhaustOn.ToString()
                        ' A combined tool writes two actions at the same step: the blower's and
                        ' the exhaust's.
                        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(CInt(point.X), InputProfileAction.ActionValue.BlowerOn))
                        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(CInt(point.X), InputProfileAction.ActionValue.ExhaustOn))
                    Case ProfileTool.BlowerAndExhaustOff.ToString()
                        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(CInt(point.X), InputProfileAction.ActionValue.BlowerOff))
                        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(CInt(point.X), InputProfileAction.ActionValue.ExhaustOff))
                    Case Else
                        ' A single action is found by parsing the curve label as a ProfileTool and
                        ' converting it by its integer value to ActionValue. The two enums must
                        ' therefore share numbers for these tools. A label that is not a
                        ' ProfileTool name makes Enum.Parse throw.
                        profile.InputZoneProfiles(0).Actions.Add(New InputProfileAction(CInt(point.X), CType([Enum].Parse(GetType(ProfileTool), curve.Label.Text), InputProfileAction.ActionValue)))
                End Select
            Next
        Next
        Return profile
    End Function

    '********************************************************************************************************************
    'This Function returns information that will be used by the EditActionDlg to determine if an action overlaps segements.
    '********************************************************************************************************************
    Private Function SegmentsToPolynomial() As List(Of polynomial)
        ' Returns one line for each pair of neighbouring profile points. For points (0, 25), (100,
        ' 150) and (200, 150) it gives two segments, with domains 0–100 and 100–200. With fewer
        ' than two points the list is empty.
        Dim j As Integer
        Dim Segments As New List(Of polynomial)
        Dim currentPolynomial As polynomial
        Dim curve As LineItem
        Dim linedata As New List(Of System.Drawing.PointF)

        curve = mPane.CurveList(ProfileTool.Point.ToString())
        If curve.Points.Count < 2 Then
            Return Segments
        End If

        For j = 0 To curve.Points.Count - 2 Step 1
            linedata.Clear()
            linedata.Add(New Drawing.PointF(CType(curve.Points(j).X, Single), CType(curve.Points(j).Y, Single)))
            linedata.Add(New Drawing.PointF(CType(curve.Points(j + 1).X, Single), CType(curve.Points(j + 1).Y, Single)))
            currentPolynomial = New polynomial(linedata, 1)
            ' The domain bounds mark which steps each segment covers, so a step can be matched to
            ' the segment above it.
            currentPolynomial.domainMin = linedata(0).X
            currentPolynomial.domainMax = linedata(1).X
            Segments.Add(currentPolynomial)
        Next
        Return Segments
    End Function

#End Region

#Region "ContextMenu Events"

    Private Sub tsmiPointDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPointDelete.Click


        ' Works on the current tool's curve, using the index that MouseDown stored in the point
        ' menu's Tag. The undo snapshot is taken before RemovePoint, so undo restores the deleted
        ' point.
        Dim curve As LineItem = mPane.CurveList(myCurrentTool.ToString)
        Dim xIndex As Integer
        Dim myMenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        xIndex = CInt(myMenuItem.Owner.Tag)
        Dim DeletedPoint As PointPair = curve.Points(xIndex)
        Dim undoPoint As UndoItem
        undoPoint = New UndoItem("Delete " & myCurrentTool.ToString & " at Step " & DeletedPoint.X & ", " & DeletedPoint.Y & "°C", New LineItem(curve))
        myUndoStack.Push(undoPoint)
        ManageUndoMenu()
        curve.RemovePoint(xIndex)

        If myCurrentTool = ProfileTool.Point Then
            ' When the first profile point is deleted, the next point is moved to step 0, so the
            ' profile still starts at step 0. Its temperature becomes the initial-temperature
            ' input.
            If xIndex = 0 Then
                curve.Points(0).X = 0.0
                Me.nudInitialTemperature.Value = CDec(curve.Points(0).Y)
            End If
            AlignInstructions(False)
        End If


        Me.ZedGraphControl1.Refresh()
        ' Summary and the scroll adjustment run after deleting from any curve, not only the
        ' profile curve.
        Summary()
        AdjustScrollbarToShowWorkingEnd()

    End Sub

    Private Sub tsmiPointEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPointEdit.Click

        ' Edits the point under the menu's stored index. Profile points use the point dialog, and
        ' actions use the action dialog.
        Dim curve As LineItem = mPane.CurveList(myCurrentTool.ToString)
        Dim xIndex As Integer    'data point location in (timing/temperature) list
        Dim myMenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        xIndex = CInt(myMenuItem.Owner.Tag)
        Dim EditedPoint As PointPair = curve.Points(xIndex)
        Dim PreviousPoint As Point
        Dim NextPoint As Point

        Dim isPoint As Boolean
        If myCurrentTool = ProfileTool.Point Then
            isPoint = True

            ' Default Point values stand for a missing neighbour, which the IsEmpty checks below
            ' treat as no bound.
            If xIndex - 1 >= 0 Then
                PreviousPoint = New Point(CInt(curve.Points(xIndex - 1).X), CInt(curve.Points(xIndex - 1).Y))

            End If

            If xIndex + 1 < curve.NPts Then
                NextPoint = New Point(CInt(curve.Points(xIndex + 1).X), CInt(curve.Points(xIndex + 1).Y))

            End If
        Else
            isPoint = False
        End If


        If isPoint Then
            Dim editpointDialog As IEditPointDialog
            editpointDialog = New frmEditPointDialog(xIndex, PreviousPoint, NextPoint)
            editpointDialog.Point = New Point(CInt(EditedPoint.X), CInt(EditedPoint.Y))
            editpointDialog.MinimumStartStep = 0
            editpointDialog.MaximumEndStep = 99999999  '8 digit max

            ' The point at step 0 is pinned there. Any other point must stay strictly between its
            ' neighbours' steps: with neighbours at steps 100 and 200, the dialog allows 101 to
            ' 199.
            If EditedPoint.X = 0 Then
                editpointDialog.MinimumStartStep = 0
                editpointDialog.MaximumEndStep = 0
            Else
                If Not PreviousPoint.IsEmpty Then editpointDialog.MinimumStartStep = PreviousPoint.X + 1
                If Not NextPoint.IsEmpty Then editpointDialog.MaximumEndStep = NextPoint.X - 1
            End If

            Dim res As DialogResult = editpointDialog.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ' The undo snapshot is taken only after OK and before the point changes, so a
                ' cancelled dialog leaves the undo stack alone.
                Dim undoPoint As UndoItem = New UndoItem("Edit Point " & xIndex.ToString, New LineItem(curve))
                myUndoStack.Push(undoPoint)
                ManageUndoMenu()
                ' EditedPoint is the PointPair held in the curve, so setting X and Y edits the
                ' curve in place.
                EditedPoint.X = editpointDialog.Point.X
                EditedPoint.Y = editpointDialog.Point.Y
                ' Only AlignInstructions and the redraw follow a point edit. Summary is not called
                ' on this path.
                AlignInstructions(False)
                Me.ZedGraphControl1.Refresh()

            End If


        Else
            Dim editActionDialog As IEditActionDialog
            ' The dialog gets the profile's line segments, so it can relate the chosen step to the
            ' profile.
            editActionDialog = New frmEditActionDialog(SegmentsToPolynomial)
            editActionDialog.OwnerForm = Me
            ' Converts the tool to the dialog's ActionValue by its integer value, like
            ' CreateProfile, so the numbering of the two enums has to match.
            editActionDialog.Action = CType(CInt(myCurrentTool), frmEditActionDialog.ActionValue)
            ' Limits the action to steps no later than the profile's last point.
            editActionDialog.MaximumAllowableStep = ProfileEndPoint().X
            editActionDialog.ActionStep = CInt(EditedPoint.X)
            editActionDialog.ActionCountIndex = xIndex

            Dim res As DialogResult = editActionDialog.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ' Three cases are handled: only the action changed, only the step changed, or both
                ' changed. If neither changed, the code just runs Summary and redraws.
                If (CInt(editActionDialog.Action()) <> CInt(myCurrentTool)) And editActionDialog.ActionStep = EditedPoint.X Then
                    'the action has changed but not the step.
                    'remove the current action and replace it with the existing action
                    Dim newcurve As LineItem
                    ' The target curve is looked up by the new action's name. The undo item holds
                    ' copies of both curves, because the action leaves one curve and joins
                    ' another.
                    newcurve = CType(mPane.CurveList.Item(CType(editActionDialog.Action(), ProfileTool).ToString()), LineItem)

                    Dim undo As New UndoItem("Change Action at Step " & CStr(editActionDialog.ActionStep) & " from " & myCurrentTool.ToString & " to " & editActionDialog.Action().ToString, New LineItem(curve), New LineItem(newcurve))
                    myUndoStack.Push(undo)
                    ManageUndoMenu()
                    curve.RemovePoint(xIndex)
                    AddAction(editActionDialog.ActionStep, CType(editActionDialog.Action(), ProfileTool), True)

                ElseIf (CInt(editActionDialog.Action()) = CInt(myCurrentTool)) And (editActionDialog.ActionStep <> EditedPoint.X) Then
                    ' The step is checked before any undo item is pushed, so a rejected step
                    ' leaves both the curve and the undo stack unchanged.
                    Try
                        CheckForAction(editActionDialog.ActionStep)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & vbCr & "Select a different step.", "Edit Action Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                    'the step of the action has changed but not the action itself.
                    'just change the step attribute of the action.
                    'push undoitem
                    Dim undo As New UndoItem("Move " & myCurrentTool.ToString & " Action " & xIndex.ToString & " from " & EditedPoint.X & " to " & editActionDialog.ActionStep.ToString, New LineItem(curve))
                    myUndoStack.Push(undo)
                    ManageUndoMenu()

                    'implement change to action
                    EditedPoint.X = editActionDialog.ActionStep()
                    ' The action's height is recomputed from the profile temperature at its new
                    ' step and rounded to whole degrees, keeping the marker on the profile line.
                    EditedPoint.Y = CInt(StepTemperature(editActionDialog.ActionStep).val_as(units.temperature.celsius))


                ElseIf (CInt(editActionDialog.Action()) <> CInt(myCurrentTool)) And (editActionDialog.ActionStep <> EditedPoint.X) Then
                    'both the action and its step have changed
                    'remove the current action and add the new action
                    Try
                        ' Here a rejected step is reported and exits, also before any undo item
                        ' is pushed.
                        CheckForAction(editActionDialog.ActionStep)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & vbCr & "Select a different step.", "Edit Action Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                    Dim newcurve As LineItem
                    newcurve = CType(mPane.CurveList.Item(CType(editActionDialog.Action(), ProfileTool).ToString), LineItem)

                    Dim undo As New UndoItem("Change " & myCurrentTool.ToString & " Action at Step " & xIndex.ToString & " to " & editActionDialog.Action().ToString & " Action at Step " & CStr(editActionDialog.ActionStep), New LineItem(curve), New LineItem(newcurve))
                    myUndoStack.Push(undo)
                    ManageUndoMenu()


                    ' The old action is removed only after CheckForAction has accepted the new
                    ' step and the undo item holds both curves.
                    curve.RemovePoint(xIndex)
                    AddAction(editActionDialog.ActionStep, CType(editActionDialog.Action(), ProfileTool), True)
                End If
                ' Summary and the redraw run after any OK from the action dialog, including when
                ' nothing changed.
                Summary()
                Me.ZedGraphControl1.Refresh()
            End If

        End If

    End Sub

#End Region

#Region "Set Actions Pane Events"

    Private Sub ToolButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        ' sender is declared as Object, so Name is resolved at run time. The prefix test ignores
        ' case, and the first three characters are then dropped, so "rbtExhaustOn" becomes
        ' "ExhaustOn" before FromCamelCase.
        If sender.Name.ToString.ToLower.StartsWith("rbt") Then
            Dim toolText As String = _String.FromCamelCase(sender.Name.ToString.Remove(0, 3))
            ' Any tool whose text starts with "Blower" shows its blower part as "Blower /
            ' CoolBoost". Replace changes every occurrence of "Blower".
            If toolText.StartsWith("Blower") Then
                toolText = toolText.Replace("Blower", "Blower / CoolBoost")
            End If
            Me.ToolTip1.SetToolTip(sender, toolText)
        End If
    End Sub

    Private Sub rbtEndNextSegment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtEndNextSegment.CheckedChanged
        If Me.rbtEndNextSegment.Checked Then
            Dim curve As LineItem = mPane.CurveList(ProfileTool.Point.ToString())
            ' The next segment must end after the last profile point: with the last point at step
            ' 240, the smallest allowed end step is 241.
            Dim MinimumStep As Integer = CInt(curve.Points(curve.NPts - 1).X)
            Me.nudNextSegmentEndStep.Minimum = MinimumStep + 1
        End If
        ' Runs on both check and uncheck, so the end-step and end-temperature inputs are enabled
        ' only while this option is selected.
        Me.nudNextSegmentEndStep.Enabled = Me.rbtEndNextSegment.Checked
        Me.nudNextSegmentEndTemperature.Enabled = Me.rbtEndNextSegment.Checked
    End Sub

    Private Sub LaunchSaveAsDialog()

        Dim TheDialog As SaveFileDialog = New SaveFileDialog()
        TheDialog.ShowHelp = False
        TheDialog.Title = "Save Profile"
        TheDialog.InitialDirectory = LastSavePath
        TheDialog.OverwritePrompt = True
        TheDialog.FileName = ""
        TheDialog.Filter = "Velmerel Thermal Profile Files (*.zenvetra_profile)|*.zenvetra_profile"

        Dim retval As DialogResult = TheDialog.ShowDialog()
        If retval = Windows.Forms.DialogResult.OK Then
            Dim filename As String = TheDialog.FileName
            ' The extension check is case-sensitive, so a name ending in ".ZENVETRA_PROFILE" is
            ' rejected. Retry opens the dialog again, and Cancel leaves without saving.
            If filename.EndsWith(".zenvetra_profile") = False Then    'bad filename, punt
                Select Case MessageBox.Show("The file cannot be saved." & vbCr & _
                                "Invalid filename specified.", _
                                "Save Profile Error", _
                                MessageBoxButtons.RetryCancel, _
                                MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Retry
                        ' Retry opens a new dialog recursively. Exit Sub keeps this call from
                        ' going on to save the rejected name.
                        LaunchSaveAsDialog()
                        Exit Sub
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                End Select
                MessageBox.Show("The file cannot be saved." & vbCr & _
                                "Invalid filename specified.", _
                                "Save Profile", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
            ' Saves first and remembers the folder afterwards. GetDirectoryName drops the file
            ' name and keeps only the folder path.
            SaveProfile(filename)
            LastSavePath = System.IO.Path.GetDirectoryName(filename)
        End If
    End Sub

    Private Sub rbtRampToTemperatureWithRate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtRampToTemperatureWithRate.CheckedChanged
        Dim curve As LineItem = mPane.CurveList(ProfileTool.Point.ToString())
        ' The last profile point's temperature, rounded to a whole degree, decides the ramp
        ' direction.
        Dim LastPoint As Integer = CInt(curve.Points(curve.NPts - 1).Y)
        ' The rate's sign follows the direction from that temperature to the target. With the last
        ' point at 150 °C, a target of 100 and a rate of 2, the rate becomes -2; with a target of
        ' 200, a negative rate is made positive. An equal target leaves the rate unchanged. This
        ' runs on both check and uncheck.
        If (Me.nudRampToTemperatureWithRate.Value) > LastPoint Then  'increasing, make ramp rate positive
            Me.nudRampRate.Value = Math.Abs(Me.nudRampRate.Value)
        ElseIf (Me.nudRampToTemperatureWithRate.Value) < LastPoint Then 'decreasing, make ramp rate negative
            If (Me.nudRampRate.Value > 0) Then
                Me.nudRampRate.Value = -(Me.nudRampRate.Value)
            End If
        End If
        Me.nudRampToTemperatureWithRate.Enabled = Me.rbtRampToTemperatureWithRate.Checked
        Me.nudRampRate.Enabled = Me.rbtRampToTemperatureWithRate.Checked
    End Sub

    Private Sub rbtRampForNSteps_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtRampForNSteps.CheckedChanged
        ' nudRampRate is also enabled and disabled by rbtRampToTemperatureWithRate_CheckedChanged,
        ' so its final state depends on which handler runs last.
        If Me.rbtRampForNSteps.Checked Then
            Me.nudRampForNSteps.Enabled = True
            Me.nudRampRate.Enabled = True
        Else
            Me.nudRampForNSteps.Enabled = False
            Me.nudRampRate.Enabled = False
        End If
    End Sub

    Private Sub rbtRampToTemperatureWithSteps_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtRampToTemperatureWithSteps.CheckedChanged
        If Me.rbtRampToTemperatureWithSteps.Checked Then
            ' The label is shared with the soak option: "in" here, "for" when soaking.
            ' nudStepDuration is shared too, so both handlers set its Enabled state.
            Me.lblInOrFor.Text = "in"
        End If
        Me.nudRampToTemperatureWithSteps.Enabled = Me.rbtRampToTemperatureWithSteps.Checked
        Me.nudStepDuration.Enabled = Me.rbtRampToTemperatureWithSteps.Checked
    End Sub

    Private Sub rbtSoakAtTemperature_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtSoakAtTemperature.CheckedChanged
        If Me.rbtSoakAtTemperature.Checked Then
            Me.lblInOrFor.Text = "for"
        End If
        Me.nudStepDuration.Enabled = Me.rbtSoakAtTemperature.Checked
    End Sub

    Private Sub nudRampToTemperatureWithRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRampToTemperatureWithRate.Leave
        ' Uses the same sign rule as rbtRampToTemperatureWithRate_CheckedChanged, but takes the
        ' end temperature from ProfileEndPoint. It runs whenever the target input loses focus,
        ' whichever option is selected. Assigning to Integer rounds the temperature.
        Dim LastPoint As Integer = ProfileEndPoint().Y

        If (Me.nudRampToTemperatureWithRate.Value) > LastPoint Then  'increasing, make ramp rate positive
            Me.nudRampRate.Value = Math.Abs(Me.nudRampRate.Value)
        ElseIf (Me.nudRampToTemperatureWithRate.Value) < LastPoint Then 'decreasing, make ramp rate negative
            If (Me.nudRampRate.Value > 0) Then
                Me.nudRampRate.Value = -(Me.nudRampRate.Value)
            End If
        ElseIf (Me.nudRampToTemperatureWithRate.Value) = LastPoint Then
        End If

    End Sub

    Private Sub nudRampRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRampRate.Leave
        Dim LastPoint As Integer = ProfileEndPoint().Y

        ' Applies only while the rate-based ramp is selected. A target above the end temperature
        ' forces a positive rate; otherwise, including an equal target, a positive rate is
        ' negated. With the end at 150 °C, a target of 150 and a rate of 3, the rate becomes -3.
        If Me.rbtRampToTemperatureWithRate.Checked Then
            If (LastPoint) < (Me.nudRampToTemperatureWithRate.Value) Then  'increasing, make ramp rate positive
                Me.nudRampRate.Value = Math.Abs(Me.nudRampRate.Value)
            ElseIf (Me.nudRampRate.Value > 0) Then 'otherwise make ramp rate negative
                Me.nudRampRate.Value = -(Me.nudRampRate.Value)
            End If
        End If

    End Sub

#End Region


End Class
