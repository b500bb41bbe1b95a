Imports System.ComponentModel

Imports ZedGraph
Imports ProfileGenerator
Imports VelmeRel.Controls
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Utility

''' <summary>
''' The editor's jobs, each run through Form1's and frmTable's own handlers, then the rules they rest on.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Every test begins here: the form is built inside Watched, then shown, and its pending
    ''' messages are processed so the chart and controls are set up before any handler is driven.
    ''' Each test disposes the form through Using.
    ''' </summary>
    Private Shared Function Open() As Form1
        Dim form As Form1 = Watched(Function() New Form1)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Chart(ByVal form As Form1) As ZedGraphControl
        ' The chart is reached through the form's ZedGraphControl1 member, and every curve and
        ' scale check goes through its GraphPane.
        Return Member(Of ZedGraphControl)(form, "ZedGraphControl1")
    End Function

    Private Shared Function Curve(ByVal form As Form1, ByVal tool As Form1.ProfileTool) As LineItem
        ' Each tool has its own curve, looked up by a label equal to the enum member's name. Point
        ' holds the profile itself, and each action kind holds its markers.
        Return CType(Chart(form).GraphPane.CurveList(tool.ToString()), LineItem)
    End Function

    Private Shared Function Points(ByVal c As CurveItem) As List(Of String)
        ' Turns a curve into "step,temperature" strings such as "50,125", so a whole curve can be
        ' compared as a list in one assertion.
        Return Enumerable.Range(0, c.NPts).Select(Function(i) c.Points(i).X & "," & c.Points(i).Y).ToList()
    End Function

    Private Shared Function Nud(ByVal form As Form, ByVal name As String) As NumericUpDown
        Return Member(Of NumericUpDown)(form, name)
    End Function

    Private Shared Sub Check(ByVal form As Form, ByVal name As String)
        Member(Of RadioButton)(form, name).Checked = True
    End Sub

    ''' <summary>Adds a segment of one of the five kinds through Add Segment; returns the caption of a refusal, if any.</summary>
    Private Shared Function AddSegment(ByVal form As Form1, ByVal kind As String, ByVal a As Decimal, ByVal b As Decimal)
        ' The two numbers go to different boxes by kind. RampFor takes step count and rate,
        ' RampToWithRate takes end temperature and rate, and RampToWithSteps takes end temperature
        ' and step count. Soak takes only its step count and leaves b unused, and EndNext takes
        ' end step and end temperature. An unknown kind sets nothing but still presses Add
        ' Segment.
        Select Case kind
            Case "RampFor"
                Check(form, "rbtRampForNSteps") : Nud(form, "nudRampForNSteps").Value = a : Nud(form, "nudRampRate").Value = b
            Case "RampToWithRate"
                Check(form, "rbtRampToTemperatureWithRate") : Nud(form, "nudRampToTemperatureWithRate").Value = a : Nud(form, "nudRampRate").Value = b
            Case "RampToWithSteps"
                Check(form, "rbtRampToTemperatureWithSteps") : Nud(form, "nudRampToTemperatureWithSteps").Value = a : Nud(form, "nudStepDuration").Value = b
            Case "Soak"
                Check(form, "rbtSoakAtTemperature") : Nud(form, "nudStepDuration").Value = a
            Case "EndNext"
                Check(form, "rbtEndNextSegment") : Nud(form, "nudNextSegmentEndStep").Value = a : Nud(form, "nudNextSegmentEndTemperature").Value = b
        End Select
        Return WithDialog(Sub() Click(form, "btnAddSegment_Click"))
    End Function

    ''' <summary>Places the tool's action at a step through Add Action; returns the caption of a refusal, if any.</summary>
    Private Shared Function AddActionAtStep(ByVal form As Form1, ByVal tool As Form1.ProfileTool, ByVal stepIndex As Integer) As String
        ' The tool's radio button is found by the name "rbt" plus the enum member's name, for
        ' example rbtAcquisition. Checking rbtAtStep makes nudActionStep the place of the action.
        Check(form, "rbt" & tool.ToString())
        Check(form, "rbtAtStep")
        Nud(form, "nudActionStep").Value = stepIndex
        Return WithDialog(Sub() Click(form, "btnAddAction_Click"))
    End Function

    ''' <summary>Presses a mouse button on the chart at a step and temperature.</summary>
    Private Shared Function MouseAt(ByVal form As Form1, ByVal button As MouseButtons, ByVal x As Double, ByVal y As Double) As MouseEventArgs
        ' GeneralTransform maps a step and temperature on the axis scales to pixels. CInt then
        ' rounds them, so the press lands within a pixel of the value asked for.
        Dim pixel As PointF = Chart(form).GraphPane.GeneralTransform(x, y, CoordType.AxisXYScale)
        Return New MouseEventArgs(button, 1, CInt(pixel.X), CInt(pixel.Y), 0)
    End Function

    ''' <summary>Drags with the left button from one chart position to another, as the mouse would; returns the caption of a refusal, if any.</summary>
    Private Shared Function Drag(ByVal form As Form1, ByVal fromX As Double, ByVal fromY As Double, ByVal toX As Double, ByVal toY As Double)
        Dim down As MouseEventArgs = MouseAt(form, MouseButtons.Left, fromX, fromY)
        ' Transforming the difference and subtracting the transform of the origin gives the pixel
        ' offset of the move, including the screen's flipped y direction. This works because both
        ' axes are linear.
        Dim offset As PointF = Chart(form).GraphPane.GeneralTransform(toX - fromX, toY - fromY, CoordType.AxisXYScale) - New SizeF(Chart(form).GraphPane.GeneralTransform(0, 0, CoordType.AxisXYScale))
        ' Only a button-down and a button-up are raised, with no move events between them, so the
        ' form's handlers must act on the release position alone.
        Run(form, "ZedGraphControl1_MouseDownEvent", Chart(form), down)
        Return WithDialog(Sub() Run(form, "ZedGraphControl1_MouseUpEvent", Chart(form), New MouseEventArgs(MouseButtons.Left, 1, down.X + CInt(offset.X), down.Y + CInt(offset.Y), 0)))
    End Function

    ' ---- jobs ----

    <Fact>
    Public Sub NewProfileClearsChartAndUndo()
        Using form As Form1 = Open()
            ' A segment and an action marker exist beforehand, so the test shows that New clears
            ' both of them.
            AddSegment(form, "RampFor", 50, 2)
            AddActionAtStep(form, Form1.ProfileTool.Acquisition, 10)
            Click(form, "NewToolStripMenuItem_Click")
            ' After New only the start point remains, step 0 at 25 °C; every profile built in
            ' these tests starts from it.
            Assert.Equal({"0,25"}, Points(Curve(form, Form1.ProfileTool.Point)))
            Assert.Equal(0, Curve(form, Form1.ProfileTool.Acquisition).NPts)
            Assert.False(Member(Of ToolStripMenuItem)(form, "UndoToolStripMenuItem").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SaveThenOpenRestoresProfileAndActions()
        Dim file As String = IO.Path.Combine(TempFolder, "pg_roundtrip.zenvetra_profile")
        Dim expected As New List(Of List(Of String))
        Using form As Form1 = Open()
            ' The profile is a ramp from 0,25 to 50,125 followed by a soak to step 80. The actions
            ' fall at step 10 (45 °C) and at steps 60 and 70 (both 125 °C).
            AddSegment(form, "RampFor", 50, 2)
            AddSegment(form, "Soak", 30, 0)
            AddActionAtStep(form, Form1.ProfileTool.Acquisition, 10)
            AddActionAtStep(form, Form1.ProfileTool.BlowerAndExhaustOn, 60)
            AddActionAtStep(form, Form1.ProfileTool.ExhaustOff, 70)
            Run(form, "SaveProfile", file)
            ' Every curve, the profile and each action kind alike, is recorded in order so the
            ' reloaded chart can be compared curve by curve.
            For Each c As CurveItem In Chart(form).GraphPane.CurveList
                expected.Add(Points(c))
            Next
        End Using
        Using form As Form1 = Open()
            ' Next Segment is chosen before loading. Its end step must then lie past the loaded
            ' profile's end, step 80 (50 ramp plus 30 soak), which gives the minimum of 81.
            Check(form, "rbtEndNextSegment")
            Run(form, "LoadProfile", file)
            Assert.Equal(expected, Chart(form).GraphPane.CurveList.Select(Function(c) Points(c)).ToList())
            ' The next segment still has to end past the loaded profile.
            Assert.Equal(81D, Nud(form, "nudNextSegmentEndStep").Minimum)
        End Using
    End Sub

    <Fact>
    Public Sub OpenKeepsTwoActionsOfOneStepThatAreNoPair()
        Dim text As String = IO.Path.Combine(TempFolder, "pg_samestep.txt")
        Dim file As String = IO.Path.Combine(TempFolder, "pg_samestep.zenvetra_profile")
        ' Step 1 carries two action columns, Acquisition and BlowerOn. Both must survive the
        ' import, a save and a reload as markers at 1,30.
        IO.File.WriteAllLines(text, {"0" & vbTab & "25", "1" & vbTab & "30" & vbTab & "Acquisition" & vbTab & "BlowerOn", "2" & vbTab & "35"})
        Using form As Form1 = Open()
            Run(form, "ImportProfile", text)
            Run(form, "SaveProfile", file)
            Run(form, "LoadProfile", file)
            Assert.Equal({"1,30"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
            Assert.Equal({"1,30"}, Points(Curve(form, Form1.ProfileTool.BlowerOn)))
        End Using
    End Sub

    <Fact>
    Public Sub ImportReadsInputTextProfile()
        Dim file As String = IO.Path.Combine(TempFolder, "pg_import_in.txt")
        ' Each line holds a step, a temperature and an optional action name, separated by tabs.
        IO.File.WriteAllLines(file, {"0" & vbTab & "25", "1" & vbTab & "30" & vbTab & "Acquisition", "2" & vbTab & "35"})
        Using form As Form1 = Open()
            Run(form, "ImportProfile", file)
            Assert.Equal({"0,25", "1,30", "2,35"}, Points(Curve(form, Form1.ProfileTool.Point)))
            Assert.Equal({"1,30"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
            ' An imported profile has one point per step, and its point symbols are hidden.
            Assert.False(Curve(form, Form1.ProfileTool.Point).Symbol.IsVisible)
        End Using
    End Sub

    <Fact>
    Public Sub RecentFileReopensAndDropsMissingOne()
        Dim file As String = IO.Path.Combine(TempFolder, "pg_recent.zenvetra_profile")
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            Run(form, "SaveProfile", file)
            Click(form, "NewToolStripMenuItem_Click")
            Dim fileMenu As ToolStripMenuItem = Member(Of ToolStripMenuItem)(form, "FileToolStripMenuItem")
            ' The entry is looked up afresh on each call by its text ending in the file path, so
            ' later checks see the menu as it stands after each click.
            Dim recent As Func(Of ToolStripItem) = Function() fileMenu.DropDownItems.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text.EndsWith(file))
            recent().PerformClick()
            ' Reopening from the recent list brings back the saved profile: the start point and
            ' 50,125.
            Assert.Equal(2, Curve(form, Form1.ProfileTool.Point).NPts)
            IO.File.Delete(file)
            ' With the file deleted, clicking the entry shows a message captioned with the program
            ' and file name. The entry is then gone from the menu.
            Assert.Equal("Profile Maker - pg_recent.zenvetra_profile", WithDialog(Sub() recent().PerformClick()))
            Assert.Null(recent())
        End Using
    End Sub

    <Fact>
    Public Sub UndoHistoryRestoresEarlierProfile()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            AddSegment(form, "Soak", 30, 0)
            AddSegment(form, "RampToWithSteps", 25, 10)
            Dim undo As ToolStripMenuItem = Member(Of ToolStripMenuItem)(form, "UndoToolStripMenuItem")
            ' The history holds one entry per segment added.
            Assert.Equal(3, undo.DropDownItems.Count)
            ' Choosing the second entry brings back the profile as it stood after the first
            ' segment only, 0,25 to 50,125, and leaves a single entry.
            undo.DropDownItems(1).PerformClick()
            Assert.Equal({"0,25", "50,125"}, Points(Curve(form, Form1.ProfileTool.Point)))
            Assert.Equal(1, undo.DropDownItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub HotTrackingShowsPositionTooltip()
        Using form As Form1 = Open()
            Click(form, "HotTrackingToolStripMenuItem_Click")
            ' The mouse rests over step 120 at 100 °C.
            Run(form, "ZedGraphControl1_MouseMoveEvent", Chart(form), MouseAt(form, MouseButtons.None, 120, 100))
            ' Pixel rounding lets the step read anywhere from 110 to 129. The text has two spaces
            ' after the comma.
            Assert.Matches("^Step 1[12]\d,  \d+ °C$", Member(Of ToolTip)(form, "myToolTip").GetToolTip(Chart(form)))
        End Using
    End Sub

    <Fact>
    Public Sub TableEditsRebuildTheChart()
        Using form As Form1 = Open()
            ' Ten steps at 2 °C per step give rows for steps 0 to 10, with step 5 at 35 °C and
            ' step 7 at 39 °C.
            AddSegment(form, "RampFor", 10, 2)
            AddActionAtStep(form, Form1.ProfileTool.Acquisition, 5)
            Dim rows As Integer
            WithDialog(Sub() Click(form, "TableToolStripMenuItem_Click"),
                       Sub(dialog)
                           Dim table As AdvancedListView = Member(Of AdvancedListView)(dialog, "lstvwProfile")
                           ' Row 5 carries the Acquisition action, shown with image 1.
                           Assert.Equal(1, table.Items(5).ImageIndex)
                           ' Temperature of step 3, then the action of step 7, edited in place.
                           Run(dialog, "lstvwProfile_SubItemClicked", table, New AdvancedListView.SubItemEventArgs(table.Items(3), 1))
                           ' Clicking sub-item 1, the temperature, opens a NumericUpDown in the
                           ' cell; EndEditing(True) commits its value.
                           CType(table.EditingControl, NumericUpDown).Value = 100
                           table.EndEditing(True)
                           Run(dialog, "lstvwProfile_SubItemClicked", table, New AdvancedListView.SubItemEventArgs(table.Items(7), 2))
                           Dim combo As ComboBox = CType(table.EditingControl, ComboBox)
                           ' The action column edits through a combo box of action names. Choosing
                           ' one updates both the cell text and the row's image, here 4.
                           combo.SelectedIndex = combo.FindStringExact("Blower And Exhaust On")
                           Assert.Equal("Blower And Exhaust On", table.Items(7).SubItems(2).Text)
                           Assert.Equal(4, table.Items(7).ImageIndex)
                           ' Add, insert, copy and paste, cut, delete.
                           Click(dialog, "AddStepToolStripMenuItem_Click")
                           table.Items(0).Selected = True
                           Click(dialog, "InsertStepToolStripMenuItem_Click")
                           Click(dialog, "CopyToolStripMenuItem_Click")
                           table.SelectedItems.Clear()
                           Click(dialog, "PasteToolStripMenuItem_Click")
                           table.SelectedItems.Clear()
                           table.Items(1).Selected = True
                           Click(dialog, "CutToolStripMenuItem_Click")
                           table.SelectedItems.Clear()
                           table.Items(table.Items.Count - 1).Selected = True
                           Click(dialog, "DeleteStepToolStripMenuItem_Click")
                           rows = table.Items.Count
                       End Sub)
            ' 11 steps, +1 added, +1 inserted, +1 pasted, -1 cut, -1 deleted; the inserted row shifts the others by one.
            Assert.Equal(12, rows)
            ' The point curve holds one point per table row, so the dialog's edits reach the
            ' chart.
            Assert.Equal(rows, Curve(form, Form1.ProfileTool.Point).NPts)
            Assert.Equal({"3,100"}, Points(Curve(form, Form1.ProfileTool.Point)).Where(Function(p) p.StartsWith("3,")))
            ' Action markers keep their steps and take the profile's temperature there: step 5 at
            ' 35 °C and step 7 at 39 °C.
            Assert.Equal({"5,35"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
            Assert.Equal({"7,39"}, Points(Curve(form, Form1.ProfileTool.BlowerAndExhaustOn)))
        End Using
    End Sub

    <Fact>
    Public Sub SegmentEndpointsToggleHidesPointSymbols()
        Using form As Form1 = Open()
            Member(Of ToolStripMenuItem)(form, "SegmentEndpointsToolStripMenuItem").PerformClick()
            ' One click turns the point symbols from shown to hidden.
            Assert.False(Curve(form, Form1.ProfileTool.Point).Symbol.IsVisible)
        End Using
    End Sub

    <Fact>
    Public Sub UserManualMissingShowsMessage()
        Using form As Form1 = Open()
            ' No manual PDF is found beside the tests, so the handler reports it in a message
            ' captioned Help Error.
            Assert.Equal("Help Error", WithDialog(Sub() Click(form, "UserManualToolStripMenuItem_Click")))
            Assert.Equal("User Manual PDF document not found.", LastMessage)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTitleVersionAndCopyright()
        Using form As Form1 = Open()
            Dim splash As IfrmSplash = Nothing
            ' The second lambda receives the open dialog, and the about box is read through
            ' IfrmSplash.
            WithDialog(Sub() Click(form, "AboutToolStripMenuItem_Click"), Sub(dialog) splash = CType(dialog, IfrmSplash))
            Assert.Equal("Profile Generator", splash.Application)
            Assert.StartsWith("Version ", splash.Version)
            Assert.Equal("Copyright © VelmeRel", splash.Copyright)
        End Using
    End Sub

    ''' <summary>
    ''' Expected ends work out as follows. RampFor runs 50 steps × 2 to reach 125. RampToWithRate
    ''' needs 60 / 7 = 8.57 steps, rounded up to 9, ending at 85. Ramping down to 5 at rate 5 takes
    ''' (25 − 5) / 5 = 4 steps, so the rate acts as a magnitude. RampToWithSteps and EndNext end
    ''' where given, and Soak stays at 25.
    ''' </summary>
    <Theory>
    <InlineData("RampFor", 50, 2, "50,125")>
    <InlineData("RampToWithRate", 85, 7, "9,85")>
    <InlineData("RampToWithRate", 5, 5, "4,5")>
    <InlineData("RampToWithSteps", 100, 60, "60,100")>
    <InlineData("Soak", 60, 0, "60,25")>
    <InlineData("EndNext", 40, 50, "40,50")>
    Public Sub AddSegmentOfEachKind(ByVal kind As String, ByVal a As Decimal, ByVal b As Decimal, ByVal endPoint As String)
        Using form As Form1 = Open()
            AddSegment(form, kind, a, b)
            Assert.Equal({"0,25", endPoint}, Points(Curve(form, Form1.ProfileTool.Point)))
            ' Each accepted segment adds exactly one undo entry.
            Assert.Equal(1, Member(Of ToolStripMenuItem)(form, "UndoToolStripMenuItem").DropDownItems.Count)
        End Using
    End Sub

    ''' <summary>
    ''' A zero rate and an end temperature equal to the start's 25 °C are refused. RampFor 50 at 10
    ''' would end at 25 + 50 × 10 = 525 °C, outside the allowed range.
    ''' </summary>
    <Theory>
    <InlineData("RampFor", 50, 0, "Supply a non-zero ramp rate.")>
    <InlineData("RampToWithRate", 25, 1, "The 'Ramp To' temperature is the same")>
    <InlineData("RampToWithSteps", 25, 10, "The 'Ramp To' temperature is the same")>
    <InlineData("RampFor", 50, 10, "The desired segment ending temperature (525°C) is outside")>
    Public Sub AddSegmentRefusals(ByVal kind As String, ByVal a As Decimal, ByVal b As Decimal, ByVal message As String)
        Using form As Form1 = Open()
            Assert.Equal("Add Segment Error", AddSegment(form, kind, a, b))
            Assert.StartsWith(message, LastMessage)
            ' A refused segment leaves only the start point.
            Assert.Equal(1, Curve(form, Form1.ProfileTool.Point).NPts)
        End Using
    End Sub

    <Fact>
    Public Sub WorkspaceWindowAndSizeRoundUpToThirty()
        Using form As Form1 = Open()
            ' EndNext at step 250 makes the profile 250 steps long.
            AddSegment(form, "EndNext", 250, 50)
            Nud(form, "nudWorkspaceWindow").Value = 100
            Click(form, "nudWorkspaceWindow_Leave")
            ' 100 becomes 120, the next multiple of 30 (4 × 30), and the chart's x range follows
            ' it.
            Assert.Equal(120D, Nud(form, "nudWorkspaceWindow").Value)
            Assert.Equal(120, Chart(form).GraphPane.XAxis.Scale.Max)
            ' Enter is raised before the value is typed, as focusing the box would do.
            Click(form, "nudWorkspaceSize_Enter")
            Nud(form, "nudWorkspaceSize").Value = 200
            Click(form, "nudWorkspaceSize_Leave")
            ' 200 is below the profile's end at step 250; the expected 270 is 250 rounded up to a
            ' multiple of 30 (9 × 30).
            Assert.Equal(270D, Nud(form, "nudWorkspaceSize").Value)
            Assert.Equal(270, Chart(form).ScrollMaxX)
        End Using
    End Sub

    <Fact>
    Public Sub WorkspaceSizePastMaximumStaysWithinIt()
        Using form As Form1 = Open()
            Click(form, "nudWorkspaceSize_Enter")
            Nud(form, "nudWorkspaceSize").Value = 99999
            Click(form, "nudWorkspaceSize_Leave")
            ' 99999 rounded up to thirty would be 100020. The expected 99990 = 3333 × 30 is the
            ' largest multiple of thirty not above 99999.
            Assert.Equal(99990D, Nud(form, "nudWorkspaceSize").Value)
        End Using
    End Sub

    <Fact>
    Public Sub AddActionAtStepRefusesOccupiedStep()
        Using form As Form1 = Open()
            ' With only the start point on the chart, an action at step 0 is refused.
            Assert.Equal("Add Action Error", AddActionAtStep(form, Form1.ProfileTool.Acquisition, 0))
            AddSegment(form, "RampFor", 50, 2)
            ' Nothing means no refusal was shown; step 10 of the ramp is at 25 + 10 × 2 = 45 °C.
            Assert.Null(AddActionAtStep(form, Form1.ProfileTool.BlowerOn, 10))
            Assert.Equal({"10,45"}, Points(Curve(form, Form1.ProfileTool.BlowerOn)))
            ' A step holds one action, so a second kind at step 10 is refused and no marker is
            ' added.
            Assert.Equal("Add Action Error", AddActionAtStep(form, Form1.ProfileTool.Acquisition, 10))
            Assert.StartsWith("A 'Blower On' action has already been assigned to Step 10.", LastMessage)
            Assert.Equal(0, Curve(form, Form1.ProfileTool.Acquisition).NPts)
        End Using
    End Sub

    <Fact>
    Public Sub AddActionAtTemperaturePlacesOnePerSegment()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            ' The profile rises 50 steps to 125 °C, then falls 50 steps back to 25 °C at step 100.
            AddSegment(form, "RampFor", 50, -2)
            Check(form, "rbtExhaustOn")
            Check(form, "rbtAtTemperature")
            Nud(form, "nudActionTemperature").Value = 75
            Assert.Null(WithDialog(Sub() Click(form, "btnAddAction_Click")))
            ' 75 °C is crossed once in each segment: at step 25 (25 + 25 × 2) and at step 75 (125
            ' − 25 × 2).
            Assert.Equal({"25,75", "75,75"}, Points(Curve(form, Form1.ProfileTool.ExhaustOn)))
            Nud(form, "nudActionTemperature").Value = 300
            ' 300 °C is never reached on the profile, so the action is refused.
            Assert.Equal("Add Action Error", WithDialog(Sub() Click(form, "btnAddAction_Click")))
            Assert.Contains("target temperature (300) was not found", LastMessage)
        End Using
    End Sub

    <Fact>
    Public Sub ActionFilterHidesMarkersAndTools()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            ' Unchecking the exhaust filter both hides the ExhaustOn markers and disables the
            ' ExhaustOff tool.
            Member(Of CheckBox)(form, "chkViewExhaustActions").Checked = False
            Assert.False(Curve(form, Form1.ProfileTool.ExhaustOn).Symbol.IsVisible)
            Assert.False(Member(Of RadioButton)(form, "rbtExhaustOff").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SummaryListsExtremaAndActions()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            AddActionAtStep(form, Form1.ProfileTool.Acquisition, 10)
            Dim shown As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Member(Of PropertyGrid)(form, "PropertyGrid1").SelectedObject)
            ' Each shown property becomes "category/name=value", so the summary's contents can be
            ' matched as strings.
            Dim entries = shown.Cast(Of PropertyDescriptor)().Select(Function(p) p.Category & "/" & p.DisplayName & "=" & CStr(p.GetValue(Nothing))).ToList()
            Assert.Contains("Extrema/Minimum=Step 0, 25°C", entries)
            Assert.Contains("Extrema/Maximum=Step 50, 125°C", entries)
            ' Actions are grouped under a category with their count, and each entry is numbered
            ' with three digits.
            Assert.Contains("Acquisition (1)/Acquisition 001=Step 10, 45°C", entries)
        End Using
    End Sub

    <Fact>
    Public Sub PointMenuEditsAndDeletesPoint()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            ' A right-click on the end point 50,125 records its index, 1, in the point menu's Tag.
            Run(form, "ZedGraphControl1_MouseDownEvent", Chart(form), MouseAt(form, MouseButtons.Right, 50, 125))
            Dim menu As ContextMenuStrip = Member(Of ContextMenuStrip)(form, "ctxmnuPoint")
            Assert.Equal(1, menu.Tag)
            ' The edit and delete handlers are run directly, so the menu is closed first.
            menu.Close()
            Assert.Equal("Edit Point 1", WithDialog(Sub() Run(form, "tsmiPointEdit_Click", Member(Of ToolStripMenuItem)(form, "tsmiPointEdit"), EventArgs.Empty),
                                            Sub(dialog)
                                                Nud(dialog, "nudPointStep").Value = 40
                                                Nud(dialog, "nudPointTemperature").Value = 100
                                                Member(Of Button)(dialog, "OK_Button").PerformClick()
                                            End Sub))
            Assert.Equal({"0,25", "40,100"}, Points(Curve(form, Form1.ProfileTool.Point)))
            ' The soak option's label follows the last point's temperature.
            Assert.Equal("Soak at 100°C", Member(Of RadioButton)(form, "rbtSoakAtTemperature").Text)
            Run(form, "tsmiPointDelete_Click", Member(Of ToolStripMenuItem)(form, "tsmiPointDelete"), EventArgs.Empty)
            ' Deleting point 1 leaves only the start point.
            Assert.Equal({"0,25"}, Points(Curve(form, Form1.ProfileTool.Point)))
        End Using
    End Sub

    <Fact>
    Public Sub PointMenuChangesAnAction()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            AddActionAtStep(form, Form1.ProfileTool.BlowerOn, 10)
            ' The right-click lands on the BlowerOn marker at 10,45.
            Run(form, "ZedGraphControl1_MouseDownEvent", Chart(form), MouseAt(form, MouseButtons.Right, 10, 45))
            Member(Of ContextMenuStrip)(form, "ctxmnuPoint").Close()
            WithDialog(Sub() Run(form, "tsmiPointEdit_Click", Member(Of ToolStripMenuItem)(form, "tsmiPointEdit"), EventArgs.Empty),
                       Sub(dialog)
                           ' Choosing the action moves the focus out of the step box, which enables OK again.
                           dialog.ActiveControl = Member(Of RadioButton)(dialog, "rbtMeasurement")
                           Check(dialog, "rbtMeasurement")
                           Member(Of Button)(dialog, "OK_Button").PerformClick()
                       End Sub)
            ' Measurement puts the marker on the Acquisition curve, so it moves there at the same
            ' step and temperature.
            Assert.Equal(0, Curve(form, Form1.ProfileTool.BlowerOn).NPts)
            Assert.Equal({"10,45"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
        End Using
    End Sub

    <Fact>
    Public Sub EditingAnActionOnASoakKeepsItsStep()
        Using form As Form1 = Open()
            ' A 30-step soak stays at 25 °C, so the step-10 marker sits at 10,25.
            AddSegment(form, "Soak", 30, 0)
            AddActionAtStep(form, Form1.ProfileTool.BlowerOn, 10)
            Run(form, "ZedGraphControl1_MouseDownEvent", Chart(form), MouseAt(form, MouseButtons.Right, 10, 25))
            Member(Of ContextMenuStrip)(form, "ctxmnuPoint").Close()
            WithDialog(Sub() Run(form, "tsmiPointEdit_Click", Member(Of ToolStripMenuItem)(form, "tsmiPointEdit"), EventArgs.Empty),
                       Sub(dialog)
                           ' Leaving the temperature box, as tabbing through it does.
                           Run(dialog, "nudStepTemperature_Leave", Nud(dialog, "nudStepTemperature"), EventArgs.Empty)
                           Member(Of Button)(dialog, "OK_Button").PerformClick()
                       End Sub)
            ' After leaving the temperature box and pressing OK, the marker is still at step 10.
            Assert.Equal({"10,25"}, Points(Curve(form, Form1.ProfileTool.BlowerOn)))
        End Using
    End Sub

    <Fact>
    Public Sub DraggingMovesPointsAndKeepsActionsOnTheProfile()
        Using form As Form1 = Open()
            AddSegment(form, "RampFor", 50, 2)
            ' The ramp's end point 50,125 is dragged to 60,100.
            Drag(form, 50, 125, 60, 100)
            Assert.Equal(60, Curve(form, Form1.ProfileTool.Point).Points(1).X)
            ' The step lands exactly on 60, while the temperature may differ by a degree through
            ' pixel rounding.
            Assert.InRange(Curve(form, Form1.ProfileTool.Point).Points(1).Y, 99, 101)
            ' The ramp from 0,25 to 60,100 now rises 75 / 60 = 1.25 °C per step, so step 12 is at
            ' 40 °C.
            AddActionAtStep(form, Form1.ProfileTool.Acquisition, 12)
            ' Past the profile's end the action goes back; inside it, it lands on the profile line.
            Drag(form, 12, 40, 80, 40)
            Assert.Equal({"12,40"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
            Drag(form, 12, 40, 24, 0)
            ' The release height is ignored: at step 24 the marker sits on the line at 25 + 24 ×
            ' 1.25 = 55 °C.
            Assert.Equal({"24,55"}, Points(Curve(form, Form1.ProfileTool.Acquisition)))
        End Using
    End Sub

    ' ---- rules ----

    <Fact>
    Public Sub ProfileFileRoundTripAndDiscretize()
        Dim file As String = IO.Path.Combine(TempFolder, "pg_rule.zenvetra_profile")
        ' One zone with points at step 0 (20.5 °C) and step 4 (30.5 °C), and two actions both on
        ' step 2.
        Dim profile As New InputProfile
        profile.InputZoneProfiles.Add(New InputZoneProfile)
        With profile.InputZoneProfiles(0)
            .Points.Add(New InputProfilePoint(0, New Single_w_temperature(20.5F, units.temperature.celsius)))
            .Points.Add(New InputProfilePoint(4, New Single_w_temperature(30.5F, units.temperature.celsius)))
            .Actions.Add(New InputProfileAction(2, InputProfileAction.ActionValue.BlowerOn))
            .Actions.Add(New InputProfileAction(2, InputProfileAction.ActionValue.ExhaustOn))
        End With
        profile.Save(file)
        Dim zone As InputZoneProfile = New InputProfile(file).InputZoneProfiles(0)
        ' The invariant culture keeps the decimal point a "." whatever the machine's culture.
        Assert.Equal({"0:20.5", "4:30.5"}, zone.Points.Select(Function(p) p._Step & ":" & p.Temperature.val_as(units.temperature.celsius).ToString(Globalization.CultureInfo.InvariantCulture)))
        Dim steps As List(Of InputProfileStep) = zone.Discretize()
        ' Discretize gives one setpoint per step, interpolated linearly at (30.5 − 20.5) / 4 = 2.5
        ' °C per step.
        Assert.Equal({20.5F, 23.0F, 25.5F, 28.0F, 30.5F}, steps.Select(Function(s) s.Setpoints(0).val_as(units.temperature.celsius)))
        ' Both actions stay on step 2, in the order they were added.
        Assert.Equal({InputProfileAction.ActionValue.BlowerOn, InputProfileAction.ActionValue.ExhaustOn}, steps(2).Actions.ToArray())
        ' The lowest setpoint is at index 0 and the highest at index 4.
        Assert.Equal(New Point(0, 4), InputProfile.ExtremaIndices(steps))
        ' ActionIndices maps each action to the steps that carry it.
        Assert.Equal({2}, InputProfile.ActionIndices(steps)(InputProfileAction.ActionValue.ExhaustOn))
    End Sub

End Class
