Imports System.IO
Imports Path = System.IO.Path
Imports Directory = System.IO.Directory
Imports System.Drawing.Drawing2D

Imports VelmeRel.Drivers.semi
Imports VelmeRel.Alignment
Imports VelmeRel.PartTracking
Imports VelmeRel.Timing
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Graphing
Imports ZedGraph
Imports VelmeRel.Utility
Imports VelmeRel.Utility.Filer
Imports VelmeRel.Engine
Imports Atalasoft.Annotate

Partial Public Class frmThermalProfiler
	Inherits System.Windows.Forms.Form

#Region " Methods "

	'''<summary>
	''' This method initializes the profile graph.
	'''</summary>
	Private Sub InitializeGraph()

		'show the point values when hovering over the graph
		ZedGraphControl1.IsShowPointValues = True

		' The pane is cached for LoadGraph and later updates. The highlight curve must be added
		' before any other curve.
		myPane = Me.ZedGraphControl1.GraphPane

		'configure the axes
		myPane.XAxis.MajorTic.IsOpposite = False
		myPane.XAxis.MinorTic.IsOpposite = False
		myPane.YAxis.MajorTic.IsOpposite = False
		myPane.YAxis.MinorTic.IsOpposite = False
		myPane.Border.IsVisible = False
		myPane.Chart.Border.IsVisible = False
		myPane.XAxis.Title.Text = "Time (s)"
		myPane.YAxis.Title.Text = "Temperature (°C)"

		'configure the legend
		myPane.Legend.Border.IsVisible = False
		myPane.Legend.Position = ZedGraph.LegendPos.BottomCenter

		'set the title font size so that it takes up less vertical space
		myPane.Title.FontSpec.Size = 12

		'There are three things going on here:
		'1) If we don't differentiate between "actions", then when "actions"
		'   curves overlap, it will be confusing to the user as to exactly
		'   when the actions occured, so we need them to have lines; however,
		'   we don't want them to draw over the profile curve; and
		'2) The Highlight curve draws behind the other lines.  As such it needs
		'   to be added first.
		'3) If there is not line for the curve, then there is a small
		'   problem with the legends.  When you click on an open area on
		'   the legend, then a line appears for the curve on the legend,
		'   but the graph does not update to match until another curve is
		'   clicked on or particular attributes of the graph are changed.

		'create a highlight curve
		Dim newCurve As LineItem = myPane.AddCurve("Highlight", New PointPairList, Color.Black, SymbolType.Square)

		'configure the highlight symbol
		newCurve.Line.IsVisible = False
		newCurve.Symbol.Size = 18
		newCurve.Symbol.Border.IsVisible = True

		'we do not want highlight to display in the legend
		newCurve.Label.IsVisible = False

		'This table holds the names of all the profile actions.
		myActionCurveNames = (New List(Of String)(InputProfileAction.ActionValue.GetNames(GetType(InputProfileAction.ActionValue))))

		'configure the action curves
		For i As Integer = 0 To myActionCurveNames.Count - 1
			'attempt to load a bitmap for this action
			Dim CurveImage As Bitmap
			Dim ActionIcon As Icon
			Try
				' An action with no matching icon resource gets no curve at all. LoadGraph looks
				' action curves up by the enum name, so every action that can appear in a profile
				' needs its icon.
				ActionIcon = New Icon(Me.GetType, myActionCurveNames(i) & ".ico")
				CurveImage = ActionIcon.ToBitmap
			Catch ex As Exception
				Continue For
			End Try

			'add the curve to the graph
			newCurve = myPane.AddCurve(myActionCurveNames(i), New PointPairList, Color.Black, SymbolType.None)

			'if there is a bitmap, set it to be drawn on the graph for the curve, else
			'the curve keeps no symbol.
			If Not CurveImage Is Nothing Then
				'configure the action symbols for the bitmap
				newCurve.Symbol.Type = SymbolType.Square
				' Clamp draws the bitmap once inside the symbol rather than tiling it.
				newCurve.Symbol.Fill = New Fill(CurveImage, WrapMode.Clamp)
				newCurve.Symbol.Size = 13
				newCurve.Symbol.Border.IsVisible = False
				newCurve.Symbol.IsVisible = True

				'we do not want the action to display on the graph
				newCurve.Line.IsVisible = False

				'we do not want action to display in the legend
				newCurve.Label.IsVisible = False
			End If
		Next

		'Create the blower and exhaust symbol for the oven action.
		'In this case, we're drawing a bitmap without an axis, so
		'any bitmap could be used as the symbol.  It's names this
		'way for simplicity, not to attempt to match an identical
		'bitmap to an action (the bitmap list is not directly 
		'associated).

		Dim BlowerAndExhaust As Bitmap
		Dim OvenIcon As Icon

		' Unlike the action icons, these two resources are loaded outside a Try, so a missing file
		' throws out of InitializeGraph.
		OvenIcon = New Icon(Me.GetType, "BlowerAndExhaustOn.ico")
		BlowerAndExhaust = OvenIcon.ToBitmap

		' This label must match the strings used for paired oven actions in
		' OutputProfileStepToListViewItem, LoadTable and LoadGraph. The curve is found by that
		' text.
		newCurve = myPane.AddCurve("BlowerAndExhaustOn", New PointPairList, Color.Black, SymbolType.None)

		If Not BlowerAndExhaust Is Nothing Then
			'configure the action symbols for the bitmap
			newCurve.Symbol.Type = SymbolType.Square
			newCurve.Symbol.Fill = New Fill(BlowerAndExhaust, WrapMode.Clamp)
			newCurve.Symbol.Size = 13
			newCurve.Symbol.Border.IsVisible = False
			newCurve.Symbol.IsVisible = True

			'we do not want the action to display on the graph
			newCurve.Line.IsVisible = False

			'we do not want action to display in the legend
			newCurve.Label.IsVisible = False
		End If

		OvenIcon = New Icon(Me.GetType, "BlowerAndExhaustOff.ico")
		BlowerAndExhaust = OvenIcon.ToBitmap

		newCurve = myPane.AddCurve("BlowerAndExhaustOff", New PointPairList, Color.Black, SymbolType.None)

		If Not BlowerAndExhaust Is Nothing Then
			'configure the action symbols for the bitmap
			newCurve.Symbol.Type = SymbolType.Square
			newCurve.Symbol.Fill = New Fill(BlowerAndExhaust, WrapMode.Clamp)
			newCurve.Symbol.Size = 13
			newCurve.Symbol.Border.IsVisible = False
			newCurve.Symbol.IsVisible = True

			'we do not want the action to display on the graph
			newCurve.Line.IsVisible = False

			'we do not want action to display in the legend
			newCurve.Label.IsVisible = False
		End If

		'Create a list of colors for the process curves
		mSeriesColor = New List(Of Color)
		' The loop below indexes this list by thermocouple number. tc_count must therefore not
		' exceed these eight colors, or mSeriesColor(i) throws.
		mSeriesColor.Add(Color.Red)
		mSeriesColor.Add(Color.Blue)
		mSeriesColor.Add(Color.Orange)
		mSeriesColor.Add(Color.Brown)
		mSeriesColor.Add(Color.Cyan)
		mSeriesColor.Add(Color.Green)
		mSeriesColor.Add(Color.Yellow)
		mSeriesColor.Add(Color.Purple)

		Dim ProcessCurveName As String
		For i As Integer = 0 To DriverMgr.singleton.drv_temperature_controller.tc_count - 1

			' & binds looser than +, so this evaluates as i + "1" and then concatenates. For i = 0
			' that gives "Process 1". LoadGraph rebuilds the same text to look the curve up by
			' label, so both expressions must stay identical.
			ProcessCurveName = "Process " & i + 1.ToString
			lstTable.Columns.Add(ProcessCurveName, 65, HorizontalAlignment.Center)

			'add a curve for the current process
			newCurve = myPane.AddCurve(ProcessCurveName, New PointPairList, mSeriesColor(i), SymbolType.None)

			'increase the thickness of the line
			newCurve.Line.Width = 2

			'set process visibility based on selected thermocouple
			If i > 0 And Not UserConfiguration.Singleton.ActiveThermocouple.Contains(i) Then
				newCurve.IsVisible = False
				newCurve.Label.IsVisible = False
			End If
		Next

		'add the desired profile line
		newCurve = myPane.AddCurve("Desired Profile", New PointPairList, Color.Gray, SymbolType.None)

		'increase the thickness of the line
		newCurve.Line.Width = 2
		' The desired profile is drawn but kept out of the legend.
		newCurve.Label.IsVisible = False

		'configure and scale the plot's appearance 
		myPane.XAxis.Scale.Min = 0
		' These fixed ranges apply only until a profile is loaded.
		myPane.XAxis.Scale.Max = 600
		myPane.YAxis.Scale.Min = 0
		myPane.YAxis.Scale.Max = 300

		'update display
		Me.ZedGraphControl1.AxisChange()
		Me.ZedGraphControl1.Invalidate()
		Me.ZedGraphControl1.Refresh()

	End Sub

	'''<summary>
	''' This method is called whenever the profiler has been stopped.
	'''</summary>
	'''
	Private Sub StopProfile()

		'Need to hide this before bug drops in ZedGraph', which will keep it acive, and will not allow
		' the MeasurementPointDialog to get focus.
		Me.ContextMenuStrip1.Hide()

		'launch before background save so that user is not confused (save background progress dialog will be top)
		'IMPORTANT: In order to ensure output profile is saved as expected, this method must 
		'be called before changing the default output path.
		Dim DefaultInputProfileOutputName As String = LaunchSaveOutputProfileDialog(UserConfiguration.Singleton.OutputPath)

		' An empty name means the output profile dialog was cancelled. The graph dialog then falls
		' back to the configured output path.
		If DefaultInputProfileOutputName <> String.Empty Then
			'launch save dialog by default after every run
			LaunchGraphSaveDialog(DefaultInputProfileOutputName)
		Else
			'If a user cancels the Save Output Profile Dialog, call the Graph Save dialog, using the UserConfiguration's output path.
			'Otherwise, the output path will be "none" and none of the measurement point files will pass through executing code, and
			'thus, be saved (the user will have no access to save them later)
			LaunchGraphSaveDialog(UserConfiguration.Singleton.OutputPath)
		End If

		' Lets pending paint and close messages run before the modal progress dialog opens on top.
		Application.DoEvents()

		'If there are items in the background queue, show the background progress dialog (IMPORTANT: this
		'must happen after ShowImageDisplay has completed or else the background save dialog may display
		'over the image display
		If BackgroundSaveQueue.Count > 0 Then

			'set the background save progress dialog to be topmost and show it
			myBackgroundSaveProgressDialog.TopMost = True
			' ShowDialog blocks until the background queue dialog closes. When reached through
			' Invoke, the profiler thread waits as well.
			myBackgroundSaveProgressDialog.ShowDialog()
		End If

		'enable the tab control
		TabControl1.Enabled = True

		'enable display image
		If AnalysisEngine.singleton.Equipment <> AnalysisEngine.Equipment_t.Thermotron Then
			'This is returned to visible because at the start of the run, it is hidden. It should not have been visible regardless.
			TabDisplaySaveImageToolStripMenuItem.Visible = True
		End If

	End Sub

	'''<summary>
	''' This method is a callback that handles the ThermalProfiler's profile complete event.
	'''</summary>
	'''<parm name="e">The ThermalProfiler's event data</parm>
	'''
	'''<remarks>
	''' This method is always called within the context of a thread other than the form's thread.
	''' When a context switch occurs, the method will fire on the main thread and available to update
	''' the GUI.  This is most often the case with the SemiF58 thread which is the reader thread, since
	''' any call to set a variable within the ThermalProfiler calls back here, switching us over to the
	''' GUI thread. But with the User thread that runs in the ThermalProfiler form, the event runs and
	''' "blocks" setting the variable until the ThermalProfiler callback has completed. 
	'''</remarks>
	'''
	Private Sub ThermalProfiler_COMPLETE(ByVal e As EventProfileComplete)

		'Call the method under the main form's context
		Dim myMethodArgs() As Object = {e}
		' Invoke is synchronous, so the profiler thread that raised this event waits until the
		' handler returns. That includes StopProfile and its modal save dialogs.
		Me.Invoke(New EventMgr.PROFILE_COMPLETE_delegate(AddressOf ThermalProfiler_COMPLETE_Handler), myMethodArgs)

	End Sub

	'''<summary>
	''' This method is a callback method that gets called when ThermalProfiler
	''' has completed a profile successfully and the event is called in the ThermalProfiler.
	'''</summary>
	'''<param name="e">The data from the profile complete event.</param>
	'''<remarks>This method should be called in the context of the main form, otherwise some calls will fail.</remarks>
	'''
	Private Sub ThermalProfiler_COMPLETE_Handler(ByVal e As EventProfileComplete)

		'save the output profile
		myOutputProfile = e.Result

		StopProfile()
	End Sub

	'''<summary>
	''' This method is a callback that handles the ThermalProfiler's profile error event.
	'''</summary>
	'''<parm name="e">The ThermalProfiler's event data</parm>
	'''
	'''<remarks>
	''' This method is always called within the context of a thread other than the form's thread.
	''' When a context switch occurs, the method will fire on the main thread and available to update
	''' the GUI.  This is most often the case with the SemiF58 thread which is the reader thread, since
	''' any call to set a variable within the ThermalProfiler calls back here, switching us over to the
	''' GUI thread. But with the User thread that runs in the ThermalProfiler form, the event runs and
	''' "blocks" setting the variable until the ThermalProfiler callback has completed. 
	'''</remarks>
	'''
	Private Sub ThermalProfiler_ERROR(ByVal e As EventProfileError)

		'Call the method under the main form's context
		Dim myMethodArgs() As Object = {e}
		Me.Invoke(New EventMgr.PROFILE_ERROR_delegate(AddressOf ThermalProfiler_ERROR_Handler), myMethodArgs)

	End Sub

	'''<summary>
	''' This method is a callback method that gets called when ThermalProfiler
	''' encounters an error profiling.
	'''</summary>
	'''<param name="e">The data from the profile error event.</param>
	'''<remarks>This method should be called in the context of the main form, otherwise some calls will fail.</remarks>
	'''
	Private Sub ThermalProfiler_ERROR_Handler(ByVal e As EventProfileError)

	End Sub

	'''<summary>
	''' This method is a callback that handles the ThermalProfiler's profile step event.
	'''</summary>
	'''<parm name="e">The ThermalProfiler's event data</parm>
	'''
	'''<remarks>
	''' This method is always called within the context of a thread other than the form's thread.
	''' When a context switch occurs, the method will fire on the main thread and available to update
	''' the GUI.  This is most often the case with the SemiF58 thread which is the reader thread, since
	''' any call to set a variable within the ThermalProfiler calls back here, switching us over to the
	''' GUI thread. But with the User thread that runs in the ThermalProfiler form, the event runs and
	''' "blocks" setting the variable until the ThermalProfiler callback has completed. 
	'''</remarks>
	'''
	Private Sub ThermalProfiler_STEP(ByVal e As EventProfileStep)

		'Call the method under the main form's context
		Dim myMethodArgs() As Object = {e}
		Me.Invoke(New EventMgr.PROFILE_STEP_delegate(AddressOf ThermalProfiler_STEP_Handler), myMethodArgs)

	End Sub

	'''<summary>
	''' This method is a callback method that gets called when ThermalProfiler
	''' has completed a profile step successfully and the event is called in the ThermalProfiler.
	'''</summary>
	'''<param name="e">The data from the profile step event.</param>
	'''<remarks>This method should be called in the context of the main form, otherwise some calls will fail.</remarks>
	'''
	Private Sub ThermalProfiler_STEP_Handler(ByVal e As EventProfileStep)

		Dim OutputProfileStepListViewItem As ListViewItem

		'Create a new tab page when the first measurement occurs
		If e.Result.Actions.Count > 0 AndAlso e.Result.Actions(0) = InputProfileAction.ActionValue.StartMeasurement Then

			'store the temperature measured with the mouse click
			MeasurementTemperature = New Single_w_temperature(e.Result.ProcessTemperature)

			'store the time of the point
			MeasurementTime = New Single_w_time(e.Result.ElapsedTime)

			'create and add a new tab
			Dim strFormatedMeasurementTime As String = MeasurementTime.val_as(units.time.second).ToString("F0")
			Dim strFormatedMeasurementTemperature As String = MeasurementTemperature.val_as(units.temperature.celsius).ToString("F0")
			Dim myNewTab As New TabPage(strFormatedMeasurementTime & " sec " & " (" & strFormatedMeasurementTemperature & " °C)")

			TabControl1.TabPages.Add(myNewTab)

			'create a label to put in the tab (it should be replaced once the measurement graph finishes updating)
			Dim NewLabel As New System.Windows.Forms.Label()
			NewLabel.Text = "Acquiring data..."
			NewLabel.Dock = DockStyle.Fill
			NewLabel.TextAlign = ContentAlignment.MiddleCenter

			'select the new tab
			myNewTab.Controls.Add(NewLabel)
			TabControl1.SelectedTab = myNewTab

			'This presumes that interface will be reset when paused, so if first real graph, then the TemperatureMeasurementGraph is empty.
			If TabControl1.TabCount = 1 Then

				'Call this method to load image data.						
				TabControl1_SelectedIndexChanged(Me, EventArgs.Empty)

			End If

			' The tabs stay disabled until StopProfile re-enables them.
			TabControl1.Enabled = False

			If PartTrackingAvailable Then
				If Globals.Singleton.PartTrackingForm.PartTrackingEnabled Then
					' ROI data is cleared only when part tracking is enabled. The viewer is
					' disabled in every case.
					Globals.Singleton.ROIViewer.ROIData = Nothing
				End If
			End If
			' Globals.Singleton.ROIViewer is used even when part tracking is unavailable.
			Globals.Singleton.ROIViewer.Enabled = False

			'highlight the measurement point on the graph			
			If TabControl1.TabPages.Count = 1 Then

				' Highlight the measurement point on the graph

				HighlightMeasurementPoint(0)

			End If

			' Under RampAndSoak the error band does not apply once measuring starts.
			If UserConfiguration.Singleton.ControlCriteria = ThermalProfiler.ControlCriteria_t.RampAndSoak Then
				tsslErrorBand.Enabled = False
			End If

			' Pause stays disabled after a measurement starts until the next running state change
			' re-enables it.
			PauseResumeToolStripMenuItem.Enabled = False

		End If

		OutputProfileStepListViewItem = OutputProfileStepToListViewItem(e.Result)

		If e.Result.Repeated Then
			UpdateTable(e.Result.StepIndex, OutputProfileStepListViewItem, True)
			UpdateGraph(e.Result.StepIndex, e.Result.ElapsedTime, e.Result.ProcessTemperatures, True)
		Else
			UpdateTable(e.Result.StepIndex, OutputProfileStepListViewItem, False)
			UpdateGraph(e.Result.StepIndex, e.Result.ElapsedTime, e.Result.ProcessTemperatures, False)
		End If

	End Sub

	'''<summary>
	''' This method is a callback that handles the ThermalProfiler's profile stop event.
	'''</summary>
	'''<parm name="e">The ThermalProfiler's event data</parm>
	'''
	'''<remarks>
	''' This method is always called within the context of a thread other than the form's thread.
	''' When a context switch occurs, the method will fire on the main thread and available to update
	''' the GUI.  This is most often the case with the SemiF58 thread which is the reader thread, since
	''' any call to set a variable within the ThermalProfiler calls back here, switching us over to the
	''' GUI thread. But with the User thread that runs in the ThermalProfiler form, the event runs and
	''' "blocks" setting the variable until the ThermalProfiler callback has completed. 
	'''</remarks>
	'''
	Private Sub ThermalProfiler_STOP(ByVal e As EventProfileStop)

		' While the form is hidden, stop events are dropped here. StopProfile and its save dialogs
		' then never run for that stop.
		If Not Visible Then Exit Sub

		'Call the method under the main form's context
		Dim myMethodArgs() As Object = {e}
		Me.Invoke(New EventMgr.PROFILE_STOP_delegate(AddressOf ThermalProfiler_STOP_Handler), myMethodArgs)

	End Sub

	'''<summary>
	''' This method is a callback method that gets called when ThermalProfiler
	''' has stopped a profiling successfully and the event is called in the ThermalProfiler.
	'''</summary>
	'''<param name="e">The data from the profile stop event.</param>
	'''<remarks>This method should be called in the context of the main form, otherwise some calls will fail.</remarks>
	'''
	Private Sub ThermalProfiler_STOP_Handler(ByVal e As EventProfileStop)

		myOutputProfile = e.Result
		' Only the stop path sets the camera frame rate. The complete path leaves it unchanged.
		DriverMgr.singleton.drv_camera.DesiredFrameRate = 10

		StopProfile()

	End Sub

	'''<summary>
	''' This method is a callback that handles the ThermalProfiler's profile state change event.
	'''</summary>
	'''<parm name="e">The ThermalProfiler's event data</parm>
	'''
	'''<remarks>
	''' This method is always called within the context of a thread other than the form's thread.
	''' When a context switch occurs, the method will fire on the main thread and available to update
	''' the GUI.  This is most often the case with the SemiF58 thread which is the reader thread, since
	''' any call to set a variable within the ThermalProfiler calls back here, switching us over to the
	''' GUI thread. But with the User thread that runs in the ThermalProfiler form, the event runs and
	''' "blocks" setting the variable until the ThermalProfiler callback has completed. 
	'''</remarks>
	'''
	Private Sub ThermalProfiler_STATE_CHANGED(ByVal e As EventProfilerStateChanged)

		If Not Visible Then Exit Sub

		'Call the method under the main form's context
		Dim myMethodArgs() As Object = {e}
		Me.Invoke(New EventMgr.PROFILER_STATE_CHANGED_delegate(AddressOf ThermalProfiler_STATE_CHANGED_Handler), myMethodArgs)

	End Sub

	'''<summary>
	''' This method is a callback method that gets called when ThermalProfiler
	''' encounters a change in state.
	'''</summary>
	'''<param name="e">The data from the profile state change event.</param>
	'''<remarks>This method should be called in the context of the main form, otherwise some calls will fail.</remarks>
	'''
	Private Sub ThermalProfiler_STATE_CHANGED_Handler(ByVal e As EventProfilerStateChanged)

		' Running versus idle is decided from the profiler's IsRunning, not from e.state. e.state
		' only selects the LEDs.
		If VelmeRel.Engine.ThermalProfiler.singleton.IsRunning Then
			Me.PauseResumeToolStripMenuItem.Enabled = True
			Me.SummaryToolStripMenuItem.Enabled = False
			Me.tsslTimePerStep.Enabled = False
			EnableDropDownItems(Me.FileToolStripMenuItem, False)
			EnableDropDownItems(Me.ToolsToolStripMenuItem, False)
			EnableDropDownItems(Me.HelpToolStripMenuItem, False)

			'display the correct LEDs and tooltips
			Select Case e.state
				Case ThermalProfiler.State_t.wait_at_step_auto
					Me.tsslGreenLED.Image = myFlashingGreenLED
					Me.tsslGreenLED.ToolTipText = "Profile Auto-Paused"
					Me.tsslYellowLED.Image = myYellowLEDOff

				Case ThermalProfiler.State_t.wait_at_step_manual
					Me.tsslGreenLED.Image = myGreenLEDOn
					Me.tsslGreenLED.ToolTipText = "Profile Manually Paused"
					Me.tsslYellowLED.Image = myFlashingYellowLED

				' Only this branch clears the yellow tooltip. The two pause states leave it as it
				' was.
				Case Else
					Me.tsslGreenLED.Image = myGreenLEDOn
					Me.tsslGreenLED.ToolTipText = "Profile Running"
					Me.tsslYellowLED.Image = myYellowLEDOff
					Me.tsslYellowLED.ToolTipText = String.Empty
			End Select

		Else
			Me.PauseResumeToolStripMenuItem.Enabled = False
			Me.tsslTimePerStep.Enabled = True
			' The error band stays disabled when idle, matching the RampAndSoak case in the step
			' handler.
			Me.tsslErrorBand.Enabled = False
			Me.SummaryToolStripMenuItem.Enabled = True
			EnableDropDownItems(Me.FileToolStripMenuItem, True)
			EnableDropDownItems(Me.ToolsToolStripMenuItem, True)
			EnableDropDownItems(Me.HelpToolStripMenuItem, True)
			Me.tsslGreenLED.Image = myGreenLEDOff
			Me.tsslGreenLED.ToolTipText = "Profile Idle"
			Me.tsslYellowLED.Image = myYellowLEDOff
			'Let part tracking know that the profile has stopped
			If PartTrackingAvailable Then
				Globals.Singleton.PartTrackingForm.FunctionalityEnabled = True
			End If

		End If

	End Sub

	Private Sub EnableDropDownItems(ByVal ToolStripMenuItem As ToolStripMenuItem, ByVal Enabled As Boolean)

		For i As Integer = 0 To ToolStripMenuItem.DropDownItems.Count - 1
			Try
				' The implicit cast throws for items that are not ToolStripMenuItem, such as
				' separators. Those items are skipped and keep their state.
				Dim TempCast As ToolStripMenuItem = ToolStripMenuItem.DropDownItems.Item(i)
				TempCast.Enabled = Enabled
			Catch ex As Exception
				'NOP - allow a loop to complete all possible items, despite a failure in one
			End Try
		Next

	End Sub

	'''<summary>
	''' This method translates an output profile step into a list view item.
	'''</summary>
	'''<param name="OutputProfileStep">The output profile step to be translated.</param>
	'''<returns>The translated list view item.</returns>
	Private Function OutputProfileStepToListViewItem(ByVal OutputProfileStep As OutputProfileStep) As ListViewItem

		' Column layout: blank item text, 1-based step number, elapsed seconds, action, first
		' setpoint, then one column per process temperature. StepIndex 0 shows as "1".
		Dim ListViewItem As New ListViewItem("")
		ListViewItem.SubItems.Add((OutputProfileStep.StepIndex + 1).ToString)
		ListViewItem.SubItems.Add(OutputProfileStep.ElapsedTime.val_as(units.time.second).ToString("F0"))

		'used to determine if there are two linked actions
		Dim ActionString As String
		Select Case OutputProfileStep.Actions.Count
			Case 0
				ActionString = "None"
			Case 1
				ActionString = OutputProfileStep.Actions(0).ToString
			Case 2
				'add the Oven actions as necessary, other combinations of actions should 
				'result in no multiple curves for action cells (it simply won't be a graphed).
				If (OutputProfileStep.Actions.Contains(InputProfileAction.ActionValue.BlowerOff) And OutputProfileStep.Actions.Contains(InputProfileAction.ActionValue.ExhaustOff)) Then
					ActionString = "BlowerAndExhaustOff"
				End If
				If (OutputProfileStep.Actions.Contains(InputProfileAction.ActionValue.BlowerOn) And OutputProfileStep.Actions.Contains(InputProfileAction.ActionValue.ExhaustOn)) Then
					ActionString = "BlowerAndExhaustOn"
				End If
		End Select

		ListViewItem.SubItems.Add(ActionString)

		' Only the first setpoint is shown, rounded by F0 to whole degrees.
		ListViewItem.SubItems.Add(OutputProfileStep.Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))

		For i As Integer = 0 To OutputProfileStep.ProcessTemperatures.Count - 1
			Dim TempString As String = String.Empty

			' A reading without a unit shows as "open". This check comes before the active test,
			' so an inactive open channel reads "open", not "off".
			If OutputProfileStep.ProcessTemperature(i).unit.is_none Then
				TempString = "open"
			ElseIf i > 0 And Not UserConfiguration.Singleton.ActiveThermocouple.Contains(i) Then
				TempString = "off"
			Else
				TempString = OutputProfileStep.ProcessTemperature(i).val_as(units.temperature.celsius).ToString("F0")
			End If

			ListViewItem.SubItems.Add(TempString)
		Next

		Return ListViewItem

	End Function

	'''<summary>
	''' This method applies the GUI defaults.
	'''</summary>
	Private Sub ApplyGUIdefaults()

		'load the recent profiles into the menu
		myRecentProfile.Import(UserConfiguration.Singleton.RecentProfile, False)

		'make sure default path exists - if not user default 
		If Not Directory.Exists(UserConfiguration.Singleton.OutputPath) Then

			Select Case AnalysisEngine.singleton.Equipment
				Case AnalysisEngine.Equipment_t.Thermotron
					' NOTE: Make sure this stays in line with the Default pathing found in CameraSetupFrame.btnDefaultBase_Click()
					UserConfiguration.Singleton.OutputPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velmerel\DIC Surface Measurement\Results"
				Case AnalysisEngine.Equipment_t.MPISA10
					UserConfiguration.Singleton.OutputPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velmerel\MP10 Surface Measurement\Results"
				Case Else
					UserConfiguration.Singleton.OutputPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velmerel\Surface Measurement\Results"
			End Select

		End If

		Me.tsslOutputPath.Text = UserConfiguration.Singleton.OutputPath

		Me.tsslTimePerStep.Text = "Time Per Step: " & UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second).ToString("F0") & " sec"
		' The error band value is shown as stored, without a unit conversion, unlike the step time
		' above.
		Me.tsslErrorBand.Text = "Error Band: " & UserConfiguration.Singleton.ErrorBand.val & " °C"

	End Sub

	'''<summary>
	''' This method launches the open profile dialog.
	'''</summary>
	Private Sub LaunchOpenProfileDialog()

		Dim myOpenFileDialog As New OpenFileDialog()
		myOpenFileDialog.Title = "Open Input Profile"
		myOpenFileDialog.Filter = "Input Profiles (*.zenvetra_profile)|*.zenvetra_profile"
		myOpenFileDialog.InitialDirectory = UserConfiguration.Singleton.OpenProfilePath

		'show the dialog
ShowOpenDialog:
		Dim myDialogResult As DialogResult = myOpenFileDialog.ShowDialog()
		If myDialogResult = Windows.Forms.DialogResult.OK Then
			' The filter does not stop a typed name, so the extension is checked again here,
			' ignoring case.
			If Path.GetExtension(myOpenFileDialog.FileName).ToLower() <> ".zenvetra_profile" Then

				'setup messagebox text
				myMessageBoxTitle = "Load Input Profile Error"
				myMessageBoxMessage = "The file cannot be opened." & ControlChars.Cr & "Invalid file format."
				myMessageBoxButtons = MessageBoxButtons.RetryCancel
				myMessageBoxIcon = MessageBoxIcon.Error

				'Show the messagebox
				Select Case MessageBox.Show(myMessageBoxMessage, myMessageBoxTitle, myMessageBoxButtons, myMessageBoxIcon)
					Case Windows.Forms.DialogResult.Retry
						'show the same dialog again
						GoTo ShowOpenDialog
					Case Windows.Forms.DialogResult.Cancel
						Return
				End Select

			Else
				'means that the profile chosen exists but is corrupt
				Try
					OpenProfile(myOpenFileDialog.FileName)
				Catch ex As Exception
					MessageBox.Show("The selected profile" + Chr(13) + Chr(13) + myOpenFileDialog.FileName + Chr(13) + Chr(13) + "is corrupt and cannot be opened.", "Thermal Profiler", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Exit Sub
				End Try
				' The folder is remembered only after a successful open.
				UserConfiguration.Singleton.OpenProfilePath = Path.GetDirectoryName(myOpenFileDialog.FileName)
			End If
		End If

	End Sub

	'''<summary>
	''' This method opens the a profile located at the given filename.
	'''</summary>
	'''<param name="Filename">The full filename and path to the profile to be open.</param>
	Private Sub OpenProfile(ByVal Filename As String)

		'unload the output profile
		myOutputProfile = Nothing

		'load the input profile
		myLoadedInputProfile = New InputProfile(Filename)

		'Update the loaded input profile in ThermalProfiler 
		myInputProfileSteps = ThermalProfiler.singleton.load_profile(myLoadedInputProfile)

		'load the table values
		LoadTable(myInputProfileSteps)

		'load the graph
		LoadGraph(myInputProfileSteps, IO.Path.GetFileNameWithoutExtension(myLoadedInputProfile.SourceFilename))

		'enable the start/stop and summary menu items
		StartStopToolStripMenuItem.Enabled = True
		SummaryToolStripMenuItem.Enabled = True

		'add the profile to the most recent list
		myRecentProfile.AddMostRecent(Filename)
		' Save persists the updated recent list immediately, so it survives a crash.
		UserConfiguration.Singleton.RecentProfile = myRecentProfile.Export()
		UserConfiguration.Singleton.Save()

	End Sub

	'''<summary>
	''' This method reloads the table.
	'''</summary>
	Private Sub LoadTable(ByVal InputProfileSteps As List(Of InputProfileStep))

		Dim iSelectedItemIndex As Integer = 1
		Dim stopwatch As New StopwatchTimer
		Dim Frequency As Integer = 100

		Frequency = (InputProfileSteps.Count / Frequency)

		'Clear the table's contents
		lstTable.Items.Clear()

		Dim ListViewItem As New ListViewItem()

		'update the GUI
		lstTable.SuspendLayout()
		'For each step in the input profile...
		For i As Integer = 0 To InputProfileSteps.Count - 1

			'fill in the table
			ListViewItem = New ListViewItem
			' The step and time columns stay blank for input steps.
			ListViewItem.SubItems.Add("")
			ListViewItem.SubItems.Add("")

			Select Case InputProfileSteps(i).Actions.Count
				Case 0
					ListViewItem.SubItems.Add("None")
				Case 1
					ListViewItem.SubItems.Add(InputProfileSteps(i).Actions.Item(0).ToString)
				Case 2
					'add the Oven actions as necessary, other combinations of actions should 
					'result in no multiple curves for action cells (it simply won't be a graphed).
					If (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.BlowerOff And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.ExhaustOff) _
						Or (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.ExhaustOff And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.BlowerOff) Then
						ListViewItem.SubItems.Add("BlowerAndExhaustOff")
					ElseIf (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.BlowerOn And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.ExhaustOn) _
						Or (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.ExhaustOn And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.BlowerOn) Then
						ListViewItem.SubItems.Add("BlowerAndExhaustOn")
					Else
						ListViewItem.SubItems.Add(String.Empty)
					End If
			End Select

			ListViewItem.SubItems.Add(InputProfileSteps(i).Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))

			' Pads the row so it has one subitem per column, including the Process columns added
			' in InitializeGraph. The loop ends only on equality, so a row must never start with
			' more subitems than there are columns.
			Do Until ListViewItem.SubItems.Count = lstTable.Columns.Count : ListViewItem.SubItems.Add("") : Loop

			lstTable.Items.Add(ListViewItem)

		Next
		lstTable.ResumeLayout()

	End Sub

	'''<summary>
	''' This method loads the graph.
	'''</summary>
	Private Sub LoadGraph(ByVal InputProfileSteps As List(Of InputProfileStep), ByVal Title As String)

		Dim thisCurve As LineItem
		Dim ProcessCurveName As String
		Dim iSelectedItemIndex As Integer = 1
		Dim stopwatch As New StopwatchTimer
		Dim ActionCurve As LineItem
		Dim Frequency As Integer = 100
		Dim END_TIME As Single

		Frequency = (InputProfileSteps.Count / Frequency)

		'Always set autoscale to true because if you force the x-axis to one setting 
		'the y axis will take very long to redraw if it automatically rescales.
		myPane.XAxis.Scale.MinAuto = True
		myPane.XAxis.Scale.MaxAuto = True
		myPane.YAxis.Scale.MinAuto = True
		myPane.YAxis.Scale.MaxAuto = True

		'Clear all ZedGraph curves and points for editing
		For i As Integer = 0 To myPane.CurveList.Count - 1
			myPane.CurveList(i).Clear()
		Next

		'Reset the visibility and label for the curves
		For i As Integer = 0 To DriverMgr.singleton.drv_temperature_controller.tc_count - 1
			' Must produce the same label as InitializeGraph, because CurveList.Item looks curves
			' up by label text.
			ProcessCurveName = "Process " & i + 1.ToString
			thisCurve = myPane.CurveList.Item(ProcessCurveName)
			' Same rule as InitializeGraph: index 0 keeps its visibility, and the others follow
			' ActiveThermocouple. The legend entry tracks the curve.
			If i > 0 Then
				thisCurve.IsVisible = UserConfiguration.Singleton.ActiveThermocouple.Contains(i)
				thisCurve.Label.IsVisible = thisCurve.IsVisible
			End If
		Next

		'get the desired profile curve (highlight and "average" curves are configured
		'in the initialize graph method)
		thisCurve = myPane.CurveList.Item("Desired Profile")

		'For each step in the input profile...
		For i As Integer = 0 To InputProfileSteps.Count - 1

			'add a point to the desired profile
			thisCurve.AddPoint(END_TIME, CInt(InputProfileSteps(i).Setpoints(0).val_as(units.temperature.celsius)))

			'add an action point for the step (if any)
			Select Case InputProfileSteps(i).Actions.Count
				Case 0
					'no action point for this step
				Case 1
					'get the curve for the action
					ActionCurve = ZedGraphControl1.GraphPane.CurveList.Item(InputProfileSteps(i).Actions(0).ToString)

					'add the point
					ActionCurve.AddPoint(END_TIME, CInt(InputProfileSteps(i).Setpoints(0).val_as(units.temperature.celsius)))
				Case 2
					'add the Oven actions as necessary, other combinations of actions should 
					'result in no multiple curves for action cells (it simply won't be a graphed).
					If (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.BlowerOff And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.ExhaustOff) _
						Or (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.ExhaustOff And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.BlowerOff) Then
						'get the curve for the action (manually specified, as the original curve
						'is a blending of both actions.
						ActionCurve = ZedGraphControl1.GraphPane.CurveList.Item("BlowerAndExhaustOff")

						'add the point
						ActionCurve.AddPoint(END_TIME, CInt(InputProfileSteps(i).Setpoints(0).val_as(units.temperature.celsius)))
					End If
					If (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.BlowerOn And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.ExhaustOn) _
						Or (InputProfileSteps(i).Actions(0) = InputProfileAction.ActionValue.ExhaustOn And InputProfileSteps(i).Actions(1) = InputProfileAction.ActionValue.BlowerOn) Then
						'get the curve for the action (manually specified, as the original curve
						'is a blending of both actions.
						ActionCurve = ZedGraphControl1.GraphPane.CurveList.Item("BlowerAndExhaustOn")

						'add the point
						ActionCurve.AddPoint(END_TIME, CInt(InputProfileSteps(i).Setpoints(0).val_as(units.temperature.celsius)))
					End If
			End Select

			' END_TIME is a running Single sum. Changing TimePerProfileStep therefore rescales the
			' whole curve on the next load.
			END_TIME += UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)

		Next

		'title the graph with the profile name
		myPane.Title.Text = Title

		'update the GUI
		Me.ZedGraphControl1.AxisChange()
		Me.ZedGraphControl1.Invalidate()
		Me.ZedGraphControl1.Refresh()

	End Sub

#End Region


End Class
