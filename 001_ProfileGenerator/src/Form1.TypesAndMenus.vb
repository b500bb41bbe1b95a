' Holds the main form's nested helper types and its menu, dialog and workspace handlers, all
' working on the ZedGraph pane mPane. The pane's curves are looked up by name: the profile curve
' is keyed by ProfileTool.Point's name, and each action marker curve by its action or tool name,
' so enum names must match curve labels. The profile-table dialog, the workspace boxes and the
' Summary grid all read or rebuild those curves. The workspace boxes keep a baseline value from
' Enter to Leave so they can highlight and then commit or revert an edit.
Imports VelmeRel.Utility
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Algorithms
Imports VelmeRel.Controls

Imports ZedGraph

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Nested Classes "

    ''' <summary>
    ''' An undo entry pairs a menu description with one curve snapshot, or with two when an action
    ''' changes two curves together.
    ''' </summary>
    Private Class UndoItem

        Private mDescription As String
        Private mSnapshot As LineItem
        ''' <summary>
        ''' Stays Nothing when the two-argument constructor is used.
        ''' </summary>
        Private mSnapshot2 As LineItem

        Public Sub New(ByVal Description As String, ByVal Curve As LineItem)

            mDescription = Description
            mSnapshot = Curve

        End Sub

        Public Sub New(ByVal Description As String, ByVal Curve As LineItem, ByVal Curve2 As LineItem)

            Me.New(Description, Curve)
            mSnapshot2 = Curve2

        End Sub

        Public ReadOnly Property Description() As String
            Get
                Return mDescription
            End Get
        End Property

        Public ReadOnly Property Snapshot() As LineItem
            Get
                Return mSnapshot
            End Get
        End Property

        Public ReadOnly Property Snapshot2() As LineItem
            Get
                Return mSnapshot2
            End Get
        End Property


    End Class
    ''' <summary>
    ''' Raised when a profile step already carries the given action; Message builds the user-facing
    ''' text and Details holds any extra text passed in.
    ''' </summary>
    Public Class ActionAlreadyAssignedToStepException
        Inherits Exception

        Private mProfileStep As Integer
        Private mAction As InputProfileAction.ActionValue
        Private mDetails As String

        Public ReadOnly Property ProfileStep() As Integer
            Get
                Return mProfileStep
            End Get
        End Property

        Public ReadOnly Property Action() As InputProfileAction.ActionValue
            Get
                Return mAction
            End Get
        End Property

        Public Overrides ReadOnly Property Message() As String
            Get

                Dim ActionTool As ProfileTool

                ' The article is "An" only for the three action names in the Select below, so that
                ' Step 3 with Acquisition reads "An '…' action has already been assigned to Step
                ' 3.".
                Dim pre As String = "A"
                Dim ActionText As String
                ' Values that ActionValue does not define, such as the combined blower-and-exhaust
                ' tools, are named through ProfileTool instead. This is why both enums must share
                ' their numbers.
                If [Enum].IsDefined(GetType(InputProfileAction.ActionValue), Me.mAction) Then
                    ActionText = _String.FromCamelCase(Me.mAction.ToString)
                    Select Case Me.mAction
                        Case InputProfileAction.ActionValue.Acquisition, _
                             InputProfileAction.ActionValue.ExhaustOn, _
                             InputProfileAction.ActionValue.ExhaustOff
                            pre = "An"
                    End Select
                Else
                    ActionTool = Me.mAction
                    ActionText = _String.FromCamelCase(ActionTool.ToString)
                End If

                Return pre & " '" & ActionText & "' action has already been assigned to Step " & ProfileStep & "."

            End Get
        End Property

        Public ReadOnly Property Details() As String
            Get

                Return Me.mDetails

            End Get
        End Property

        Public Sub New(ByVal ProfileStep As Integer, ByVal Action As InputProfileAction.ActionValue, Optional ByVal DetailedInformation As String = "")
            mProfileStep = ProfileStep
            mAction = Action
            mDetails = DetailedInformation
        End Sub

    End Class

    ''' <summary>
    ''' Raised for a step number the profile lacks; the message shows only the number, and Details
    ''' carries the caller's extra text.
    ''' </summary>
    Public Class InvalidProfileStepException
        Inherits Exception

        Private mProfileStep As Integer
        Private mDetails As String

        Public ReadOnly Property ProfileStep() As Integer
            Get
                Return mProfileStep
            End Get
        End Property

        Public Overrides ReadOnly Property Message() As String
            Get
                Return "The profile does not contain Step " & Me.mProfileStep.ToString() & "."
            End Get
        End Property

        Public ReadOnly Property Details() As String
            Get

                Return Me.mDetails

            End Get
        End Property

        Public Sub New(ByVal ProfileStep As Integer, Optional ByVal DetailedInformation As String = "")
            mProfileStep = ProfileStep
            mDetails = DetailedInformation
        End Sub

    End Class
#End Region

#Region " Enumerations "

    Private Enum ModeValue
        Segments
        Points
    End Enum

    ''' <summary>
    ''' Each name doubles as the key of a curve in mPane.CurveList. Numbers 2 and 3 are skipped, and
    ''' 4 to 9 are the values that Message maps back from an action number.
    ''' </summary>
    Public Enum ProfileTool
        None = -1
        Point
        Acquisition
        BlowerAndExhaustOn = 4
        BlowerAndExhaustOff = 5
        BlowerOn = 6
        BlowerOff = 7
        ExhaustOn = 8
        ExhaustOff = 9
    End Enum

#End Region

#Region " Member Variables "

#End Region

#Region " User Interface Events "

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        LaunchSaveAsDialog()
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        LaunchImportDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AlignToGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ui As UndoItem = CType(Me.myUndoStack.Peek, UndoItem)
        If Not ui.Description = "Align To Grid" Then
            Me.myUndoStack.Push(ui)
            ManageUndoMenu()
        End If

    End Sub

    Private Sub HotTrackingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotTrackingToolStripMenuItem.Click

        ' The checked state is flipped here by hand, then copied into mHotTracking so other code
        ' can read a plain field.
        If HotTrackingToolStripMenuItem.Checked Then
            HotTrackingToolStripMenuItem.Checked = False
        Else
            HotTrackingToolStripMenuItem.Checked = True
        End If

        mHotTracking = HotTrackingToolStripMenuItem.Checked

    End Sub

#End Region

#Region " Profile Table "

    Private Sub TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripMenuItem.Click

        ' Endpoint symbols are turned off before the table opens. The check below may turn them
        ' back on when only one point remains.
        If SegmentEndpointsToolStripMenuItem.Checked Then
            'hide endpoints.
            SegmentEndpointsToolStripMenuItem.PerformClick()
        End If

        ' show profile table
        myProfileTable = New frmTable(CreateProfile)
        ' The handler is attached only while the modal table is open, so ProfileChanged events
        ' rebuild the curves during editing and none reach this form after the dialog is disposed.
        AddHandler myProfileTable.ProfileChanged, AddressOf myProfileTable_ProfileChanged
        myProfileTable.ShowDialog()
        RemoveHandler myProfileTable.ProfileChanged, AddressOf myProfileTable_ProfileChanged
        myProfileTable.Dispose()

        ' The curve is read after the dialog closes, so its point count reflects any edits made in
        ' the table.
        Dim SegmentCurve As LineItem = CType(mPane.CurveList(ProfileTool.Point.ToString), LineItem)

        'If the data points are empty, restore the original profile points
        If (SegmentCurve.NPts = 0) Then

            NewProfile()

        End If

        'Only 1 point means the whole profile has been wiped out.
        'In this case, show the segment endpoints so the profile is more visible
        If (SegmentCurve.NPts = 1) AndAlso (SegmentEndpointsToolStripMenuItem.Checked = False) Then

            SegmentEndpointsToolStripMenuItem.PerformClick()

        End If

    End Sub

    Private Sub UserManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManualToolStripMenuItem.Click

        LaunchManual()

    End Sub

    Private Sub LaunchManual()

        ' The manual is expected at a fixed path under Program Files. A missing file gives an
        ' error box rather than an exception.
        Dim FilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Velmerel\User Manuals\Profile Generator User Manual.pdf"

        If System.IO.File.Exists(FilePath) Then
            ' Process.Start on a document path opens it with whatever program the shell has
            ' associated with PDF files.
            System.Diagnostics.Process.Start(FilePath)
        Else
            MessageBox.Show("User Manual PDF document not found.", "Help Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds every curve from the table's steps. Step t becomes X = t and its first setpoint in
    ''' Celsius becomes Y, so a three-step table yields points at X = 0, 1 and 2.
    ''' </summary>
    Private Sub myProfileTable_ProfileChanged(ByVal WorkingProfileSteps As List(Of InputProfileStep))

        NewProfile()

        'custom profile from table -- create points from WorkingProfileSteps
        Dim c As LineItem = CType(Me.mPane.CurveList(ProfileTool.Point.ToString), LineItem)
        ' NewProfile runs first to reset the pane, and the profile curve is then emptied so only
        ' the table's steps remain on it.
        c.Clear()

        Dim t As Integer
        For t = 0 To WorkingProfileSteps.Count - 1
            c = CType(Me.mPane.CurveList(ProfileTool.Point.ToString), LineItem)

            'restore points
            c.AddPoint(t, CDbl(WorkingProfileSteps(t).Setpoints(0).val_as(units.temperature.celsius()).ToString))
            'restore acquisition markers.
            c = Nothing
            ' A step with one action gets a marker on the curve of that name. A step with two
            ' actions gets one only for BlowerOn with ExhaustOn, or BlowerOff with ExhaustOff,
            ' which go to the combined curves. Any other pair, or three or more actions, leaves c
            ' Nothing and adds no marker.
            Select Case WorkingProfileSteps(t).Actions.Count

                Case 1
                    c = CType(Me.mPane.CurveList(WorkingProfileSteps(t).Actions.Item(0).ToString), LineItem)

                Case 2
                    If WorkingProfileSteps(t).Actions.Contains(InputProfileAction.ActionValue.BlowerOff) _
                        And WorkingProfileSteps(t).Actions.Contains(InputProfileAction.ActionValue.ExhaustOff) Then

                        c = CType(Me.mPane.CurveList(ProfileTool.BlowerAndExhaustOff.ToString), LineItem)

                    End If

                    If WorkingProfileSteps(t).Actions.Contains(InputProfileAction.ActionValue.BlowerOn) _
                        And WorkingProfileSteps(t).Actions.Contains(InputProfileAction.ActionValue.ExhaustOn) Then

                        c = CType(Me.mPane.CurveList(ProfileTool.BlowerAndExhaustOn.ToString), LineItem)

                    End If

            End Select

            If Not c Is Nothing Then
                'restore acquisition markers.
                c.AddPoint(t, CDbl(WorkingProfileSteps(t).Setpoints(0).val_as(units.temperature.celsius()).ToString))

            End If
        Next
        Me.ZedGraphControl1.Refresh()

        ' The last profile point sets the soak label and limits which step an action can target.
        ' The next segment must then end at least one step past it; for example, an end at step
        ' 240 makes 241 the minimum.
        Dim EndPoint As Point = Me.ProfileEndPoint
        Me.rbtSoakAtTemperature.Text = "Soak at " & EndPoint.Y & "°C"
        Me.nudActionStep.Maximum = EndPoint.X

        'Add a step to the minimum
        Me.nudNextSegmentEndStep.Minimum = Me.nudActionStep.Maximum + 1

        ManageActionControls()
        Summary() 'for the new profile

    End Sub

#End Region

#Region " Segment Step Definitions "

    ''' <summary>
    ''' The limit is refreshed each time the box gains focus, so it follows the current last point
    ''' of the profile curve even after edits made elsewhere.
    ''' </summary>
    Private Sub nudActionStep_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudActionStep.GotFocus

        Dim SegmentCurve As LineItem = CType(Me.mPane.CurveList(ProfileTool.Point.ToString), LineItem)
        Me.nudActionStep.Maximum = SegmentCurve.Points(SegmentCurve.NPts - 1).X

    End Sub

    Private Sub nudMaximumSteps_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'focus is in the control.

        Select Case e.KeyCode

            ' Enter scrolls the X axis to start at 200 and extends the scroll range to 200 beyond
            ' the current axis maximum.
            Case Keys.Enter
                Me.ZedGraphControl1.IsShowHScrollBar = True
                Me.mPane.XAxis.Scale.Min = 200
                Me.ZedGraphControl1.ScrollMaxX = Me.mPane.XAxis.Scale.Max + 200

        End Select

    End Sub

    ''' <summary>
    ''' Gives the last profile point with X and Y rounded to integers, or Point.Empty when the curve
    ''' has no points. Callers then see X = 0.
    ''' </summary>
    Private Function ProfileEndPoint() As Point

        Dim SegmentCurve As LineItem = CType(Me.mPane.CurveList(ProfileTool.Point.ToString), LineItem)

        If SegmentCurve.NPts < 1 Then Return Point.Empty
        Return New Point(CType(SegmentCurve.Points(SegmentCurve.NPts - 1).X, Integer), _
                                CType(SegmentCurve.Points(SegmentCurve.NPts - 1).Y, Integer))

    End Function

#End Region

#Region " About "

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        OpenAboutWindow()

    End Sub

    Private Sub OpenAboutWindow()

        Dim window As IfrmSplash = _
            New frmSplash(FormBorderStyle.FixedDialog, Me)

        Dim ver As System.Version = _
            System.Reflection.Assembly.GetExecutingAssembly.GetName().Version

        Dim AppName As String
        If My.Application.Info.Title <> "" Then
            AppName = My.Application.Info.Title
        Else
            AppName = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If


        window.Icon = Me.Icon
        window.Application = AppName
        window.Version = "Version " & ver.ToString.Replace(",", ".")
        window.Copyright = My.Application.Info.Copyright
        window.ShowDialog()

    End Sub

#End Region


#Region " Profile Properties "

    ''' <summary>
    ''' The value on entry is kept as the baseline for the highlight and for reverting. All text is
    ''' selected so typing replaces it.
    ''' </summary>
    Private Sub nudWorkspaceWindow_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceWindow.Enter

        WorkingWorkspaceWindow = CType(Me.nudWorkspaceWindow.Text, Integer)
        Me.nudWorkspaceWindow.Select(0, Me.nudWorkspaceWindow.Text.Length)

    End Sub

    Private Sub nudWorkspaceWindow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceWindow.TextChanged

        ' The box turns yellow only while focused and holding text that differs from the baseline.
        ' When focus leaves, or the text is set back to the baseline, it turns white.
        If Me.nudWorkspaceWindow.Focused And Not WorkingWorkspaceWindow.ToString = Me.nudWorkspaceWindow.Text Then
            Me.nudWorkspaceWindow.BackColor = Color.Yellow

        Else
            Me.nudWorkspaceWindow.BackColor = Color.White

        End If

    End Sub

    Private Sub nudWorkspaceWindow_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceWindow.Leave

        ' Non-numeric text reverts to the baseline, and an unchanged value does nothing. Only a
        ' real change rescales the axis.
        If IsNumeric(Me.nudWorkspaceWindow.Text) = False Then
            Me.nudWorkspaceWindow.Text = Me.WorkingWorkspaceWindow.ToString
            Me.nudWorkspaceWindow.Value = Me.WorkingWorkspaceWindow
            Me.nudWorkspaceWindow.Refresh()

        ElseIf Me.WorkingWorkspaceWindow = Me.nudWorkspaceWindow.Value Then
            'No change -- do nothing.

        Else 'an actual change in value -- update

            ' Non-multiples of 30 always round up, since the smallest remainder (1/30) plus 0.501
            ' exceeds one half. For example, 100 gives 3.333 + 0.501 = 3.834, which becomes 4 and
            ' then 120, while 90 is left alone.
            If CType(Me.nudWorkspaceWindow.Value, Long) \ 30 <> Me.nudWorkspaceWindow.Value / 30 Then
                Me.nudWorkspaceWindow.Value = CType(Me.nudWorkspaceWindow.Value / 30 + 0.501, Integer) * 30
            End If

            ' The view is reset to start at 0 with the new window width, and major ticks are
            ' placed at fifths of that width; a 120 window gets ticks every 24 steps.
            Me.mPane.XAxis.Scale.Min = 0
            Me.mPane.XAxis.Scale.Max = Me.nudWorkspaceWindow.Value
            Me.ZedGraphControl1.ScrollMaxX = Me.nudWorkspaceSize.Value
            Me.mPane.XAxis.Scale.MajorStep = Me.mPane.XAxis.Scale.Max / 5
            Me.ZedGraphControl1.Invalidate()
            Me.WorkingWorkspaceWindow = Me.nudWorkspaceWindow.Value

        End If

        Me.nudWorkspaceWindow.BackColor = Color.White

        Me.ZedGraphControl1.Refresh()

    End Sub

    Private Sub nudWorkspaceWindow_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudWorkspaceWindow.KeyDown
        ' Enter commits the edit immediately by running the same logic as leaving the box.
        If e.KeyCode = Keys.Enter Then Me.nudWorkspaceWindow_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' Stores the starting size as the baseline used by TextChanged and by Leave to detect or
    ''' revert an edit.
    ''' </summary>
    Private Sub nudWorkspaceSize_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceSize.Enter

        WorkingWorkspaceSize = CType(Me.nudWorkspaceSize.Text, Integer)
        Me.nudWorkspaceSize.Select(0, Me.nudWorkspaceSize.Text.Length)

    End Sub

    Private Sub nudWorkspaceSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceSize.TextChanged

        If Me.nudWorkspaceSize.Focused And Not WorkingWorkspaceSize.ToString = Me.nudWorkspaceSize.Text Then
            Me.nudWorkspaceSize.BackColor = Color.Yellow

        Else
            Me.nudWorkspaceSize.BackColor = Color.White

        End If

    End Sub

    ''' <summary>
    ''' Commits a new total workspace size. It is rounded up to a multiple of 30 and never allowed
    ''' below the profile's last step. For example, typing 500 with the profile ending at step 610
    ''' gives 510 first, then 630 from the end point.
    ''' </summary>
    Private Sub nudWorkspaceSize_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWorkspaceSize.Leave

        Dim NewSize As Integer
        Dim ROISize As String = Me.nudWorkspaceSize.Text
        Dim EndPoint As Point

        If Not IsNumeric(Me.nudWorkspaceSize.Text) Then
            Me.nudWorkspaceSize.Text = Me.WorkingWorkspaceSize.ToString
            Me.nudWorkspaceSize.Value = Me.WorkingWorkspaceSize
            Me.nudWorkspaceSize.Refresh()

        ElseIf Me.WorkingWorkspaceSize <> Me.nudWorkspaceSize.Value Then

            EndPoint = Me.ProfileEndPoint
            NewSize = CInt(ROISize)

            If CLng(ROISize) \ 30 <> CDbl(ROISize) / 30 Then NewSize = CType(CDbl(ROISize) / 30 + 0.501, Integer) * 30

            ' The profile's end point, also rounded up to a multiple of 30, sets the lowest size
            ' allowed, so existing points stay inside the scrollable range.
            If NewSize < EndPoint.X Then
                Dim x As Integer = EndPoint.X
                NewSize = x
                If x \ 30 <> x / 30 Then
                    NewSize = CType(x / 30 + 0.501, Integer) * 30

                End If
            End If

            ' A size past the box's maximum stays at the last multiple of 30 within it.
            If NewSize > Me.nudWorkspaceSize.Maximum Then NewSize = (CInt(Me.nudWorkspaceSize.Maximum) \ 30) * 30

            Me.ZedGraphControl1.ScrollMaxX = NewSize
            ' Setting the window box's Maximum below its current Value makes NumericUpDown lower
            ' the Value to match. The window can therefore never exceed the workspace.
            Me.nudWorkspaceWindow.Maximum = NewSize
            Me.nudWorkspaceSize.Value = NewSize

            ' When the workspace has shrunk, the view is moved back to start at 0, so it does not
            ' stay scrolled past the new limit.
            If Me.ZedGraphControl1.ScrollMaxX < Me.WorkingWorkspaceSize Then
                Me.mPane.XAxis.Scale.Min = 0
                Me.mPane.XAxis.Scale.Max = Me.nudWorkspaceWindow.Value
                Me.ZedGraphControl1.Invalidate()

            End If

            Me.mPane.XAxis.Scale.MajorStep = Me.mPane.XAxis.Scale.Max / 5
            Me.WorkingWorkspaceSize = NewSize
            Me.ZedGraphControl1.Refresh()

        End If

        Me.nudWorkspaceSize.BackColor = Color.White

    End Sub

    Private Sub nudWorkspaceSize_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudWorkspaceSize.KeyDown
        ' The box is refreshed before committing, so the Leave logic reads the typed text as its
        ' current value.
        If e.KeyCode = Keys.Enter Then
            Me.nudWorkspaceSize.Refresh()
            Me.nudWorkspaceSize_Leave(sender, e)

        End If
    End Sub

#End Region

    ''' <summary>
    ''' A recent-file entry whose file has vanished is removed from the list by its index after a
    ''' warning. Otherwise the profile is loaded.
    ''' </summary>
    Private Sub myRecentFiles_FileSelected(ByVal Filename As String, ByVal FileItemIndex As Integer) Handles myRecentFiles.FileSelected

        If Not System.IO.File.Exists(Filename) Then
            MessageBox.Show("The profile filename or path is not valid.", _
                            "Profile Maker - " & System.IO.Path.GetFileName(Filename), _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            myRecentFiles.Remove(FileItemIndex)
        Else
            LoadProfile(Filename)
        End If

    End Sub

    ''' <summary>
    ''' Builds one point for every integer X from the start to the end of a segment, inclusive, with
    ''' Y taken from the polynomial evaluator built on the two endpoints and converted by CInt. A
    ''' segment from X = 0 to X = 4 gives five points.
    ''' </summary>
    Private Function SegmentToPoints(ByVal StartingPoint As Point, ByVal EndingPoint As Point) As List(Of Point)


        Dim ps As New List(Of PointF)
        ps.Add(StartingPoint)
        ps.Add(EndingPoint)

        Dim alg As New VelmeRel.Algorithms.polynomial(ps, 1)
        With alg
            .domainMin = ps(0).X
            .domainMax = ps(1).X

        End With

        SegmentToPoints = New List(Of Point)
        Dim i As Integer
        For i = CInt(ps(0).X) To CInt(ps(1).X)
            SegmentToPoints.Add(New Point(i, CInt(alg.eval(i))))

        Next i

    End Function

    ''' <summary>
    ''' Shows the profile in the Summary grid: its extrema, and each action's steps, one category per action.
    ''' </summary>
    Private Sub Summary()
        ' A fresh property set is built on every call, so the grid never keeps rows from an
        ' earlier profile.
        mPropertySet = New property_set
        Dim Segments As CurveItem = mPane.CurveList(ProfileTool.Point.ToString)
        Dim Minimum As Integer = 0
        Dim Maximum As Integer = 0
        ' Both indexes start at the first point, and the strict comparisons keep the earliest of
        ' equal values. For Y values 20, 150, 150 and 25 the maximum is index 1 and the minimum is
        ' index 0.
        For Index As Integer = 1 To Segments.NPts - 1
            If Segments.Points(Index).Y < Segments.Points(Minimum).Y Then Minimum = Index
            If Segments.Points(Index).Y > Segments.Points(Maximum).Y Then Maximum = Index
        Next
        If Segments.NPts > 0 Then
            AddSummaryItem("Extrema", "Minimum", Segments.Points(Minimum))
            AddSummaryItem("Extrema", "Maximum", Segments.Points(Maximum))
        End If
        ' Every other curve is listed as a category named with its label and point count. Its
        ' points are numbered from 1 in three digits, so an Acquisition curve with two points
        ' gives "Acquisition 001" and "Acquisition 002".
        For Each Curve As CurveItem In mPane.CurveList
            If Curve IsNot Segments Then
                For Index As Integer = 0 To Curve.NPts - 1
                    AddSummaryItem(_String.FromCamelCase(Curve.Label.Text) & " (" & Curve.NPts & ")", Curve.Label.Text & " " & (Index + 1).ToString("D3"), Curve.Points(Index))
                Next
            End If
        Next
        PropertyGrid1.SelectedObject = mPropertySet
    End Sub

    Private Sub AddSummaryItem(ByVal Category As String, ByVal Name As String, ByVal Point As PointPair)
        ' Step and temperature are formatted with no decimals, so the shown values are rounded.
        ' The row is read-only, which lets the grid display it without edits.
        mProperty = New property_item(Name, "Step " & Point.X.ToString("F0") & ", " & Point.Y.ToString("F0") & "°C")
        mProperty.gui_category = Category
        mProperty.gui_readonly = True
        mPropertySet.add(mProperty)
    End Sub

    Private Sub SegmentEndpointsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SegmentEndpointsToolStripMenuItem.Click

        ' The first curve in the list is treated as the profile curve. Its point symbols are shown
        ' when the menu item is checked and hidden otherwise.
        Dim SegmentCurve As LineItem = CType(Me.mPane.CurveList(0), LineItem)
        SegmentCurve.Symbol.IsVisible = Me.SegmentEndpointsToolStripMenuItem.Checked
        Me.ZedGraphControl1.Refresh()

    End Sub

End Class
