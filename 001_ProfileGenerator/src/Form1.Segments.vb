' Builds a temperature profile on a ZedGraph chart. The curve labelled with ProfileTool.Point's
' name holds the segment endpoints, with the step on X and °C on Y. Every other ProfileTool name
' gets its own curve of action markers. The constructor fixes the temperature limits, axes,
' background boxes and tool curves, and seeds step 0 at the initial temperature.
' btnAddSegment_Click computes a new endpoint from the selected mode, pushes an undo item and
' appends the point. StepTemperature interpolates along the Point curve for
' MonotonicallyIncreasing, AlignInstructions and AddActionsAtTemperature. Curves are looked up by
' label, so each label must stay an exact ProfileTool name.
Imports System.Drawing.Drawing2D

Imports ZedGraph
Imports VelmeRel.Controls.VB.Forms
Imports VelmeRel.ThermalProfile
Imports VelmeRel.ThermalProfile.InputProfileAction
Imports VelmeRel.Algorithms
Imports VelmeRel.Timing.Time
Imports VelmeRel.Utility._String
Imports VelmeRel.Utility
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HotColor is the top colour of the gradient in the upper background box, and ColdColor is the
    ''' bottom colour of the lower box.
    ''' </summary>
    Private HotColor As Color = Color.FromArgb(255, 70, 60)
    Private ColdColor As Color = Color.FromArgb(90, 120, 255)
    Private isDragPoint As Boolean = False

    '----------------------------------------------------------------------------------------------
    Public Sub New()

        InitializeComponent()
        ' The tool radio-button handlers paint the checked button with this colour and reset
        ' unchecked ones to Transparent.
        ToolSelectColor = Color.LightSkyBlue

        ' Configure the Recent files list
        myRecentFiles = New RecentFiles(FileToolStripMenuItem, ExitToolStripMenuItem, False)

        mnuUndoItem = New List(Of ToolStripMenuItem)


        ' Specify the number of digits for the time and point label.
        XDecimalPlaces = 0
        ' Zero decimal places give the formats "F0", so segment endpoints are added to the curve
        ' as whole steps and whole degrees.
        YDecimalPlaces = 0

        xFormat = "F" & XDecimalPlaces.ToString
        yFormat = "F" & YDecimalPlaces.ToString

        myToolTip = New ToolTip

        ' Each folder level is checked and created in turn, giving MyDocuments\Velmerel\Profiles.
        Dim ProfileDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velmerel"
        If Not IO.Directory.Exists(ProfileDirectory) Then IO.Directory.CreateDirectory(ProfileDirectory)
        ProfileDirectory = ProfileDirectory & "\Profiles"
        If Not IO.Directory.Exists(ProfileDirectory) Then IO.Directory.CreateDirectory(ProfileDirectory)

        ' btnAddSegment_Click pushes an UndoItem onto this stack before each new endpoint is
        ' appended.
        myUndoStack = New Stack


        ' These two limits set the ranges of the temperature inputs, the fixed Y-axis scale and
        ' the range check on new segment endpoints.
        MinimumTemperature = -75
        MaximumTemperature = 325

        nudInitialTemperature.Minimum = MinimumTemperature
        nudInitialTemperature.Maximum = MaximumTemperature
        ' A minimum of 1 means a "ramp for N steps" segment always advances at least one step.
        nudRampForNSteps.Minimum = 1

        nudRampToTemperatureWithRate.Minimum = MinimumTemperature
        nudRampToTemperatureWithRate.Maximum = MaximumTemperature
        nudRampToTemperatureWithSteps.Minimum = MinimumTemperature
        nudRampToTemperatureWithSteps.Maximum = MaximumTemperature
        nudNextSegmentEndTemperature.Minimum = MinimumTemperature
        nudNextSegmentEndTemperature.Maximum = MaximumTemperature

        '-----BEGIN Set parameters of the ZedGraphControl---
        'Get a reference to the GraphPane instance in the ZedGraphControl
        mPane = ZedGraphControl1.GraphPane

        ' Set the title and axis labels
        mpane.Border.IsVisible = False

        mpane.Legend.IsVisible = False
        mpane.Title.IsVisible = False

        ' The Y scale stays pinned to the allowed temperature range, while the X axis opens on
        ' steps 0–600 with a major step of 600/5 = 120.
        mpane.YAxis.Scale.Min = MinimumTemperature
        mpane.YAxis.Scale.Max = MaximumTemperature
        mpane.XAxis.Title.Text = "Steps"
        mpane.XAxis.Scale.Min = 0
        mpane.XAxis.Scale.Max = 600
        mpane.XAxis.Scale.MajorStep = mpane.XAxis.Scale.Max / 5

        mpane.XAxis.MajorGrid.IsVisible = True
        mpane.XAxis.MinorGrid.IsVisible = True
        mpane.YAxis.MajorGrid.IsVisible = True
        mpane.YAxis.MinorGrid.IsVisible = True
        mpane.YAxis.Title.Text = "Temperature (°C)"
        ' AxisChange recomputes the pane layout after the manual scale and title settings.
        mpane.AxisChange()

        ' Zoom and pan are off, so the visible step range changes only through the scrollbar and
        ' the Scale.Max/Min adjustments in btnAddSegment_Click.
        ZedGraphControl1.IsShowHScrollBar = True
        ZedGraphControl1.IsEnableZoom = False
        ZedGraphControl1.IsEnableVZoom = False
        ZedGraphControl1.IsEnableHPan = False
        ZedGraphControl1.IsEnableVPan = False


        '===============================================================================================
        Dim ProfileBox As ZedGraph.BoxObj
        'Create a box for the profile curve
        ProfileBox = New ZedGraph.BoxObj(0, 325, 5000, 300, Color.Empty, Color.FromArgb(75, Color.LightGreen))
        ' This Fill replaces the LightGreen fill passed to the constructor with a vertical
        ' gradient from HotColor to white.
        ProfileBox.Fill = New ZedGraph.Fill(HotColor, Color.White, 90)
        ' F_BehindGrid draws the box under the grid lines and curves, so it only tints the
        ' background.
        ProfileBox.ZOrder = ZedGraph.ZOrder.F_BehindGrid
        ProfileBox.IsClippedToChartRect = True

        ProfileBox.Location.CoordinateFrame = ZedGraph.CoordType.XChartFractionYScale
        mPane.GraphObjList.Add(ProfileBox)


        Dim NonProfileBox As ZedGraph.BoxObj
        'Create a box for the region below the profile
        NonProfileBox = New ZedGraph.BoxObj(0, 0, 5000, 100, Color.Empty, Color.FromArgb(75, Color.LightGreen))
        ' The lower box has its top edge at 0°C and a height of 100, with a gradient from white
        ' down to ColdColor.
        NonProfileBox.Fill = New ZedGraph.Fill(Color.White, ColdColor, 90)
        NonProfileBox.ZOrder = ZedGraph.ZOrder.F_BehindGrid
        NonProfileBox.IsClippedToChartRect = True

        NonProfileBox.Location.CoordinateFrame = ZedGraph.CoordType.XChartFractionYScale
        mPane.GraphObjList.Add(NonProfileBox)
        '===============================================================================================


        'Create an array of the clickable tools (actions)
        Dim ProfileTools As String() = [Enum].GetNames(GetType(ProfileTool))

        For Index As Integer = 0 To ProfileTools.Length - 1
            Dim ToolCurve As LineItem
            Dim ToolImage As Image = Nothing

            ' Create and add a color line to the pane 
            Try
                ' The icon comes from an embedded resource named after the tool, resolved relative
                ' to the form's type. If loading fails, the exception is swallowed and the curve
                ' keeps a plain black line with no symbol.
                Dim ToolIcon As New System.Drawing.Icon(Me.GetType(), ProfileTools(Index) & ".ico")
                ToolImage = ToolIcon.ToBitmap
            Catch ex As Exception

            End Try

            ' Each curve starts empty; action markers are added to it later by step.
            ToolCurve = mpane.AddCurve(ProfileTools(Index), New ZedGraph.PointPairList, Color.Black, SymbolType.None)

            'Set the image into the color line symbol
            If Not ToolImage Is Nothing Then
                ToolCurve.Symbol.Type = SymbolType.Square
                ' Tiled, because a clamped image fill is drawn on the first symbol of the curve only under Mono.
                ToolCurve.Symbol.Fill = New Fill(ToolImage, System.Drawing.Drawing2D.WrapMode.Tile)
                ' Action markers show as 16-pixel icons with no border and no connecting line, so
                ' each point stands alone on the chart.
                ToolCurve.Symbol.Size = 16
                ToolCurve.Symbol.Border.IsVisible = False
                ToolCurve.Symbol.IsVisible = True
                ToolCurve.Line.IsVisible = False
            End If


            ' The Point curve is the only curve seeded with data: step 0 at the initial
            ' temperature. Its circle symbols and 2-pixel line override the icon settings above,
            ' so endpoints show as circles joined by segments.
            If ProfileTools(Index) = ProfileTool.Point.ToString Then
                ToolCurve.AddPoint(0, nudInitialTemperature.Value)

                ToolCurve.Symbol.Type = ZedGraph.SymbolType.Circle
                ToolCurve.Symbol.Size = 11
                ToolCurve.Line.Width = 2
            End If
        Next

        tsslXYposition.Text = String.Empty

        ' The soak option's label always names the temperature the profile currently ends at.
        rbtSoakAtTemperature.Text = "Soak at " & nudInitialTemperature.Value.ToString & "°C"
        nudInitialTemperature.Enabled = True
        rbtSoakAtTemperature.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        ImportToolStripMenuItem.Enabled = True


        ' Checking rbtPoint runs rbtPoint_CheckedChanged, which selects the Point tool and its
        ' cursor at start-up.
        rbtPoint.Checked = True


        'Handle the Tool Button Mouse Hover
        AddHandler rbtAcquisition.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerAndExhaustOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerAndExhaustOff.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtBlowerOff.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtExhaustOn.MouseHover, AddressOf ToolButton_MouseHover
        AddHandler rbtExhaustOff.MouseHover, AddressOf ToolButton_MouseHover

        ' The visible window can never be set wider than the workspace.
        nudWorkspaceWindow.Maximum = nudWorkspaceSize.Value

    End Sub

    '------------------------------------------------------------------------------------------------

    Private Sub btnAddSegment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSegment.Click
        Dim mCurve As ZedGraph.LineItem
        Dim mTemperatureProfileMapping As String
        Dim NewSegmentEndPoint As Point
        Dim PreviousEndpoint As Point
        Dim PointMagnitude As Integer

        ' The undo item's description starts as "Add Segment" and gets the chosen mode's details
        ' appended.
        mTemperatureProfileMapping = "Add Segment"
        mCurve = CType(mpane.CurveList(ProfileTool.Point.ToString), ZedGraph.LineItem)

        ' Every mode except "End Next Segment" is measured from the profile's current last point.
        PreviousEndpoint = ProfileEndPoint

        ' A zero rate would add a flat ramp-for-N segment, or divide by zero when computing the
        ' step count for ramp-to-with-rate.
        If (rbtRampForNSteps.Checked Or rbtRampToTemperatureWithRate.Checked) AndAlso nudRampRate.Value = 0 Then
            MessageBox.Show("Supply a non-zero ramp rate.", "Add Segment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            nudRampRate.Focus()
            Exit Sub
        ElseIf rbtRampToTemperatureWithRate.Checked And nudRampToTemperatureWithRate.Value = PreviousEndpoint.Y Then
            MessageBox.Show("The 'Ramp To' temperature is the same as the current endpoint temperature." _
                            & Chr(13) & "Select a different temperature or use the Soak option to maintain the current temperature.", _
                            "Add Segment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            nudRampToTemperatureWithRate.Focus()
            Exit Sub
        ElseIf rbtRampToTemperatureWithSteps.Checked And nudRampToTemperatureWithSteps.Value = PreviousEndpoint.Y Then
            MessageBox.Show("The 'Ramp To' temperature is the same as the current endpoint temperature." _
                            & Chr(13) & "Select a different temperature or use the Soak option to maintain the current temperature.", _
                            "Add Segment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            nudRampToTemperatureWithSteps.Focus()
            Exit Sub
        End If

        With PreviousEndpoint
            ' For example, with an end at (100, 25°C), N = 10 and a rate of 2, the new end is
            ' (110, 45°C). The rate's sign sets whether the ramp heats or cools.
            If rbtRampForNSteps.Checked Then
                NewSegmentEndPoint = New Point(.X + nudRampForNSteps.Value, .Y + (nudRampRate.Value * nudRampForNSteps.Value))
                mTemperatureProfileMapping = mTemperatureProfileMapping & " (Ramp for " & nudRampForNSteps.Value & " steps at " & nudRampRate.Value & "°C/sec)"
            ElseIf rbtRampToTemperatureWithRate.Checked Then
                ' The step count is the size of the temperature change divided by the size of the rate, rounded to a whole
                ' step when stored in Point. For example, 25°C to 85°C at a rate of 7 is 8.57,
                ' stored as 9 steps. The end temperature stays exact, and the effective rate
                ' becomes 60/9.
                NewSegmentEndPoint = New Point(.X + Math.Abs((nudRampToTemperatureWithRate.Value - .Y) / nudRampRate.Value), nudRampToTemperatureWithRate.Value)
                mTemperatureProfileMapping = mTemperatureProfileMapping & " (Ramp to " & nudRampToTemperatureWithRate.Value & "°C at " & nudRampRate.Value & "°C/sec)"
            ElseIf rbtRampToTemperatureWithSteps.Checked Then
                ' Ramp-to-with-steps moves the temperature to the target over nudStepDuration
                ' steps, so the rate follows from the two values.
                NewSegmentEndPoint = New Point(.X + nudStepDuration.Value, nudRampToTemperatureWithSteps.Value)
                mTemperatureProfileMapping = mTemperatureProfileMapping & " (Ramp to " & nudRampToTemperatureWithSteps.Value & "°C in " & nudStepDuration.Value & " steps)"
            ElseIf rbtSoakAtTemperature.Checked Then
                ' Soak keeps the end temperature and only advances the step.
                NewSegmentEndPoint = New Point(.X + nudStepDuration.Value, .Y)
                mTemperatureProfileMapping = mTemperatureProfileMapping & " (Soak at " & .Y & "°C for " & nudStepDuration.Value & " steps)"
            ElseIf rbtEndNextSegment.Checked Then
                ' This mode takes an absolute step, not an offset. Its minimum is kept at one past
                ' the profile end, so the new point lies after the last one.
                NewSegmentEndPoint = New Point(nudNextSegmentEndStep.Value, nudNextSegmentEndTemperature.Value)
                mTemperatureProfileMapping = mTemperatureProfileMapping & " (End Next Segment at Step " & nudNextSegmentEndStep.Value & ", " & nudNextSegmentEndTemperature.Value & "°C)"
            End If
        End With

        ' Only the temperature is range-checked; on failure nothing has been changed yet, so the
        ' profile and undo stack stay as they were.
        If NewSegmentEndPoint.Y > MaximumTemperature Or NewSegmentEndPoint.Y < MinimumTemperature Then
            MessageBox.Show("The desired segment ending temperature (" & NewSegmentEndPoint.Y.ToString & _
                            "°C) is outside the allowable temperature range of " & MinimumTemperature & "°C to " & _
                            MaximumTemperature & "°C.", "Add Segment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' The end step is rounded up to a multiple of 30 with padding. For X = 130, 4.33 +
            ' 0.501 gives 5, so 150. For X = 120, 4 + 0.501 also gives 5, so 150. For X = 105, 3.5
            ' + 0.501 gives 4, so 120.
            PointMagnitude = CInt(NewSegmentEndPoint.X / 30 + 0.501) * 30

            ' When the segment reaches past the workspace, the workspace grows to the rounded
            ' size. The Leave handler is called directly to apply the new size without a focus
            ' change.
            If PointMagnitude > nudWorkspaceSize.Value Then
                nudWorkspaceSize.Value = CInt(NewSegmentEndPoint.X / 30 + 0.501) * 30
                nudWorkspaceSize_Leave(New Object, New EventArgs)
            End If

            ' The axis scrolls so the new end is in view, showing a window of nudWorkspaceWindow
            ' steps that ends at the rounded step.
            If NewSegmentEndPoint.X >= mpane.XAxis.Scale.Max Then
                mpane.XAxis.Scale.Max = CInt(NewSegmentEndPoint.X / 30 + 0.501) * 30
                mpane.XAxis.Scale.Min = mpane.XAxis.Scale.Max - nudWorkspaceWindow.Value
            End If

            ' The undo item is built from the curve before the new point is appended, so it
            ' describes the profile as it was before this segment.
            Dim myUndoItem As New UndoItem(mTemperatureProfileMapping, New ZedGraph.LineItem(mCurve))
            myUndoStack.Push(myUndoItem)
            ManageUndoMenu()
            mCurve.AddPoint(NewSegmentEndPoint.X.ToString(xFormat), NewSegmentEndPoint.Y.ToString(yFormat))
            ZedGraphControl1.Refresh()

            rbtPoint.Checked = True

            ' After the append, actions may be placed up to the new end step, and the next
            ' absolute segment end must lie at least one step beyond it.
            With ProfileEndPoint()
                rbtSoakAtTemperature.Text = "Soak at " & .Y & "°C"
                nudActionStep.Maximum = .X
                nudNextSegmentEndStep.Minimum = nudActionStep.Maximum + 1
            End With

            rbtPoint.Checked = True
            ManageActionControls()

            Summary()
        End If

    End Sub

    '
    '------------------------------------------------------------------------------------------------
    Private Sub nudInitialTemperature_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialTemperature.Enter

        'Cache the existing temperature
        WorkingInitialTemperature = CInt(nudInitialTemperature.Text)

        'Select all of the text in the nud control so the user
        ' can key in the new temperature 
        nudInitialTemperature.Select(0, nudInitialTemperature.Text.Length)
    End Sub

    '------------------------------------------------------------------------------------------------
    Private Sub nudInitialTemperature_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialTemperature.TextChanged

        'If the control has focus and the text has been changed, set the nudInitialTemperature control to yellow
        If nudInitialTemperature.Focused And Not WorkingInitialTemperature.ToString = nudInitialTemperature.Text Then
            ' Yellow marks an uncommitted change while the control has focus; matching text or
            ' lost focus shows white.
            nudInitialTemperature.BackColor = Color.Yellow
        Else
            nudInitialTemperature.BackColor = Color.White
        End If

    End Sub

    '------------------------------------------------------------------------------------------------
    Private Sub nudInitialTemperature_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInitialTemperature.Leave

        Dim mCurve As ZedGraph.LineItem
        Dim mPointList As PointPairList

        ' Non-numeric text is discarded and the control is put back to the temperature cached on
        ' Enter.
        If Not IsNumeric(nudInitialTemperature.Text) Then
            nudInitialTemperature.Text = WorkingInitialTemperature.ToString
            nudInitialTemperature.Value = WorkingInitialTemperature
            nudInitialTemperature.Refresh()
        ElseIf Not WorkingInitialTemperature = nudInitialTemperature.Value Then
            mCurve = CType(mpane.CurveList(ProfileTool.Point.ToString), ZedGraph.LineItem)
            mPointList = CType(mCurve.Points, PointPairList)
            ' Only the first profile point (step 0) is moved. Later points and action markers keep
            ' their positions until AlignInstructions runs, which happens on the Enter-key path
            ' but not in this handler.
            mPointList(0).Y = nudInitialTemperature.Value

            Me.ZedGraphControl1.Refresh()
        End If

        nudInitialTemperature.BackColor = Color.White
        ' The soak label follows the initial temperature only while step 0 is the whole profile;
        ' otherwise the profile's end temperature comes from its last segment.
        If mpane.CurveList(ProfileTool.Point.ToString).Points.Count = 1 Then
            rbtSoakAtTemperature.Text = "Soak at " & CInt(nudInitialTemperature.Value).ToString & "°C"
        End If
    End Sub

    Private Sub nudInitialTemperature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudInitialTemperature.KeyDown
        ' Enter commits the value as a focus loss would, then re-fits action markers to the
        ' changed profile temperatures.
        If e.KeyCode = Keys.Enter Then
            nudInitialTemperature_Leave(sender, e)
            AlignInstructions()


        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    Private Sub MonotonicallyIncreasing()
        'This routine is used to avoid time reversals, i.e. ensures that each
        ' time step is monotonically increasing

        Dim mPointList As PointPairList
        Dim mCurve As ZedGraph.LineItem
        Dim index As Integer

        mCurve = CType(mpane.CurveList(ProfileTool.Point.ToString), ZedGraph.LineItem)
        mPointList = CType(mCurve.Points, PointPairList)

        ' With fewer than two points there is no order to enforce.
        If mPointList.Count < 2 Then Exit Sub
        ' The first point is pinned to step 0, and the initial-temperature control is resynced
        ' from it through StepTemperature(0).
        mPointList(0).X = 0

        nudInitialTemperature.Value = CInt(StepTemperature(0).val_as(VelmeRel.Utility.units.temperature.celsius))

        ' A single forward pass pushes any point that falls before its predecessor to one step
        ' after it. For X values 0, 50, 40, 45, the 40 becomes 51, then 45 becomes 52. Equal steps
        ' are left equal.
        For index = 1 To mPointList.Count - 2
            If mPointList(index).X > mPointList(index + 1).X Then
                mPointList(index + 1).X = mPointList(index).X + 1
            End If
        Next
        Me.ZedGraphControl1.Refresh()

        Summary()

    End Sub

    ''' <summary>
    ''' Snaps each coordinate to the nearest multiple of the grid's matching component. Math.Round
    ''' rounds midpoints to even: (37, 12) on a (10, 5) grid gives (40, 10), and X = 25 on a 10 grid
    ''' gives 20.
    ''' </summary>
    Private Function MovePoint(ByVal Point As PointF, ByVal NearestPoint As PointF) As PointF
        Return New PointF(NearestPoint.X * Math.Round(Point.X / NearestPoint.X), NearestPoint.Y * Math.Round(Point.Y / NearestPoint.Y))
    End Function
    ''' <summary>
    ''' Integer variant: the division produces a Double, so the same nearest-multiple rounding
    ''' applies before converting back to Integer.
    ''' </summary>
    Private Function MovePoint(ByVal Point As Point, ByVal NearestPoint As Point) As Point
        Return New Point _
                (NearestPoint.X * Math.Round(Point.X / NearestPoint.X), NearestPoint.Y * Math.Round(Point.Y / NearestPoint.Y))
    End Function
    ''' <summary>
    ''' Returns normally when no action curve has a marker at ProfileStep. Otherwise it throws for
    ''' the first marker found, which callers catch to report the conflict.
    ''' </summary>
    Private Sub CheckForAction(ByVal ProfileStep As Integer)

        Dim mCurve As ZedGraph.CurveItem
        Dim mPointList As PointPairList
        Dim mToolType As String
        For TypeIndex As Integer = 0 To mpane.CurveList.Count - 1

            mToolType = mpane.CurveList(TypeIndex).Label.Text
            Select Case mpane.CurveList(TypeIndex).Label.Text

                Case ProfileTool.Point.ToString
                    Continue For
                Case Else
                    mCurve = mpane.CurveList(mToolType)
                    mPointList = CType(mCurve.Points, PointPairList)

                    ' Marker steps are rounded with CInt before comparing, so a marker at 104.4
                    ' occupies step 104.
                    For PointIndex As Integer = 0 To mPointList.Count - 1
                        If CInt(mPointList(PointIndex).X) = ProfileStep Then
                            ' Only one action of any kind may sit on a step, and steps are
                            ' compared after rounding X to an integer. The tool is named by the
                            ' curve's label.
                            Throw New ActionAlreadyAssignedToStepException(ProfileStep, [Enum].Parse(GetType(ProfileTool), mToolType), "")
                        End If
                    Next
            End Select

        Next


    End Sub

    ''' <summary>
    ''' The profile temperature at a step, on the straight segment of the Point curve that holds it. A step outside the
    ''' profile throws InvalidProfileStepException.
    ''' </summary>
    Private Function StepTemperature(ByVal stepInt As Integer) As Single_w_temperature
        Dim Segments As CurveItem = mPane.CurveList(ProfileTool.Point.ToString)
        For Index As Integer = 0 To Segments.NPts - 1
            Dim StartPoint As PointPair = Segments.Points(Index)
            ' The index is clamped so the last point pairs with itself; the final step therefore
            ' matches only through the equality test.
            Dim EndPoint As PointPair = Segments.Points(Math.Min(Index + 1, Segments.NPts - 1))
            ' An exact endpoint step returns that point's temperature; with duplicate steps, the
            ' first such point wins.
            If stepInt = StartPoint.X Then
                Return New Single_w_temperature(CSng(StartPoint.Y), units.temperature.celsius)
            ElseIf stepInt > StartPoint.X And stepInt < EndPoint.X Then
                ' Linear interpolation: for a segment from (100, 25) to (110, 45), step 104 gives
                ' 25 + 20 × 4 / 10 = 33°C. Steps before the first point or after the last fall
                ' through to the exception.
                Return New Single_w_temperature(CSng(StartPoint.Y + (EndPoint.Y - StartPoint.Y) * (stepInt - StartPoint.X) / (EndPoint.X - StartPoint.X)), units.temperature.celsius)
            End If
        Next
        Throw New InvalidProfileStepException(stepInt)
    End Function

    ''' <summary>
    ''' Moves every action marker onto the profile line at its step and deletes markers whose step
    ''' is no longer on the profile, such as after the profile was shortened.
    ''' </summary>
    Private Sub AlignInstructions(Optional ByVal AlignStepToGrid As Boolean = False)
        Dim mCurve As ZedGraph.CurveItem
        Dim mPointList As PointPairList
        Dim mToolType As String
        Dim PointsToRemove As New List(Of Integer)
        For TypeIndex As Integer = 0 To mpane.CurveList.Count - 1
            PointsToRemove.Clear()
            mToolType = mpane.CurveList(TypeIndex).Label.Text
            ' Enum.Parse throws for any curve label that is not a ProfileTool name. Tools with
            ' value 0 are skipped, and only values of 1 or more are treated as action curves.
            Select Case CType([Enum].Parse(GetType(ProfileTool), mToolType), ProfileTool)
                Case Is >= 1
                    mCurve = mpane.CurveList(mToolType)
                    mPointList = CType(mCurve.Points, PointPairList)

                    For PointIndex As Integer = 0 To mPointList.Count - 1
                        Dim Step_ As Integer = CInt(mPointList(PointIndex).X)
                        Try
                            ' Marker temperatures are rounded to whole degrees. Any exception from
                            ' StepTemperature marks the marker for removal.
                            mPointList(PointIndex).Y = CInt(StepTemperature(Step_).val_as(VelmeRel.Utility.units.temperature.celsius))
                        Catch ex As Exception
                            PointsToRemove.Add(PointIndex)
                        End Try
                    Next
            End Select

            If PointsToRemove.Count > 0 Then
                ' Indices are removed from highest to lowest, so each removal leaves the remaining
                ' lower indices valid.
                PointsToRemove.Reverse()
                For Index As Integer = 0 To PointsToRemove.Count - 1
                    mCurve.RemovePoint(PointsToRemove(Index))
                Next
            End If
        Next
        ' The segment and action limits follow the profile's end, which a moved, edited or deleted point changes.
        With ProfileEndPoint()
            rbtSoakAtTemperature.Text = "Soak at " & .Y & "°C"
            nudActionStep.Maximum = .X
            nudNextSegmentEndStep.Minimum = nudActionStep.Maximum + 1
        End With
        ZedGraphControl1.Refresh()
        Summary()
    End Sub

    ''' <summary>
    ''' Scans every profile segment for the first step whose interpolated temperature exactly equals
    ''' the target and places one action there, so each segment gets at most one. It throws a
    ''' summary exception if any match was refused or nothing matched.
    ''' </summary>
    Private Sub AddActionsAtTemperature(ByVal TargetTemperature As Single, ByVal Action As InputProfileAction.ActionValue)
        Dim CannotAddActionAtStep As New List(Of String)
        Dim mString As String
        Dim Success As Boolean
        Dim MinimumStep As Integer

        Dim MaximumStep As Integer
        Dim PolynomialSegments As List(Of polynomial) = SegmentsToPolynomial()
        Dim SegmentSample As Integer
        Dim TemperatureMatchCount As Integer

        For SegmentIndex As Integer = 0 To PolynomialSegments.Count - 1
            MinimumStep = CInt(PolynomialSegments(SegmentIndex).domainMin)
            ' Each segment's final step is excluded, since it is the next segment's first step and
            ' would otherwise be matched twice.
            MaximumStep = CInt(PolynomialSegments(SegmentIndex).domainMax) - 1

            For StepIndex As Integer = MinimumStep To MaximumStep
                ' The comparison is exact, so ramps match only where interpolation lands on the
                ' target. On a segment from 25°C to 45°C over steps 100–110, 33°C matches step
                ' 104, but 34°C never matches because only odd temperatures occur.
                If TargetTemperature = StepTemperature(StepIndex).val_as(VelmeRel.Utility.units.temperature.celsius) Then
                    TemperatureMatchCount = TemperatureMatchCount + 1
                    Try
                        CheckForAction(StepIndex)
                    Catch ex As ActionAlreadyAssignedToStepException
                        CannotAddActionAtStep.Add(ex.Action.ToString & " @ Step " & ex.ProfileStep)
                        ' An occupied step abandons the whole segment; later matching steps in it
                        ' are not tried.
                        Exit For
                    End Try

                    AddAction(StepIndex, Action, False)
                    Success = True
                    Exit For
                End If
            Next
        Next

        'End of profile
        MinimumStep = CInt(PolynomialSegments(PolynomialSegments.Count - 1).domainMin)
        MaximumStep = CInt(PolynomialSegments(PolynomialSegments.Count - 1).domainMax)

        ' The profile's very last step is considered only when the last segment is flat, such as a
        ' closing soak, since the loop above never reaches it.
        If PolynomialSegments(PolynomialSegments.Count - 1).eval(MinimumStep) = PolynomialSegments(PolynomialSegments.Count - 1).eval(MaximumStep) Then
            If TargetTemperature = StepTemperature(MaximumStep).val_as(VelmeRel.Utility.units.temperature.celsius) Then
                TemperatureMatchCount = TemperatureMatchCount + 1
                Try
                    CheckForAction(MaximumStep)
                    AddAction(MaximumStep, Action, False)
                    Success = True
                Catch ex As ActionAlreadyAssignedToStepException
                    CannotAddActionAtStep.Add(ex.Action.ToString & " @ Step " & ex.ProfileStep)
                End Try
            End If
        End If


        ' The message uses the action's ActionValue name when defined; otherwise the value is read
        ' as a ProfileTool.
        If [Enum].IsDefined(GetType(InputProfileAction.ActionValue), Action) Then
            mString = FromCamelCase(Action.ToString)

        Else

            mString = FromCamelCase(CType(Action, ProfileTool).ToString)
        End If


        ' Refusals are reported even when other matches succeeded, so callers get an exception
        ' after some actions may already have been added.
        If CannotAddActionAtStep.Count > 0 Then
            ' If every match was refused, the message says none were added; otherwise it gives a
            ' count such as "2 of 3".
            If CannotAddActionAtStep.Count = TemperatureMatchCount Then
                mString = "No '" & mString & "' actions were added at " & TargetTemperature.ToString & "°C due to existing action assignments:" & Chr(13)
            Else
                mString = CannotAddActionAtStep.Count & " of " & TemperatureMatchCount & " '" & mString & "' actions were not added" & _
                            " at " & TargetTemperature.ToString & "°C due to existing action assignments:" & Chr(13)
            End If

            For Index As Integer = 0 To CannotAddActionAtStep.Count - 1
                mString = mString & Chr(13) & CannotAddActionAtStep(Index)
            Next
            Throw New Exception(mString)
        ElseIf Not Success Then
            ' This case means the target temperature was never hit exactly on any segment.
            Throw New Exception("No '" & mString & "' actions were added because the target temperature (" & TargetTemperature.ToString & ") was not found.")
        End If

    End Sub

    Private Sub rbtPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtPoint.CheckedChanged
        Dim RadioButton As RadioButton = CType(sender, RadioButton)
        If RadioButton.Checked Then
            ' Selecting the Point tool clears every action button, disables Add Action and loads
            ' the segment cursor from an embedded resource.
            myCurrentTool = ProfileTool.Point

            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(System.Reflection.Assembly.GetExecutingAssembly(), "ProfileGenerator.ArrowWithSegment.cur")
            rbtAcquisition.Checked = False
            rbtBlowerOn.Checked = False
            rbtBlowerOff.Checked = False
            rbtExhaustOn.Checked = False
            rbtExhaustOff.Checked = False
            rbtBlowerAndExhaustOn.Checked = False
            rbtBlowerAndExhaustOff.Checked = False
            btnAddAction.Enabled = False
            RadioButton.BackColor = ToolSelectColor
        Else
            ' Unchecking, including when rbtAcquisition clears it, only removes the highlight.
            RadioButton.BackColor = Color.Transparent
        End If

    End Sub

    Private Sub rbtAcquisition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtAcquisition.CheckedChanged
        Dim RadioButton As RadioButton = CType(sender, RadioButton)
        If RadioButton.Checked Then
            ' Selecting Acquisition switches to the measurement cursor, unchecks rbtPoint and
            ' enables Add Action. Other action buttons are not cleared here.
            myCurrentTool = ProfileTool.Acquisition
            myAnnotateViewerCursor = VelmeRel.Utility.Cursor.CreateFromResource(System.Reflection.Assembly.GetExecutingAssembly(), "ProfileGenerator.ArrowWithMeasurement.cur")
            RadioButton.BackColor = ToolSelectColor
            rbtPoint.Checked = False
            btnAddAction.Enabled = True
        Else
            RadioButton.BackColor = Color.Transparent
        End If

    End Sub

End Class
