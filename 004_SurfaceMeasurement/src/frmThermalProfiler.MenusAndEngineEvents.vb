' Handles the thermal profiler form's menu and status-bar actions, its profile summary dialog, a
' thermal-source switch and the engine's event callbacks. Summary turns the loaded input steps
' (myInputProfileSteps) and any output profile (myOutputProfile) into read-only property sets for
' a modal viewer. The time-per-step and error-band dialogs write to UserConfiguration, save it,
' and push the value to ThermalProfiler.singleton; a time-per-step change also reloads
' myLoadedInputProfile and redraws the graph and table. Engine callbacks are dropped while the
' form is hidden; otherwise Me.Invoke marshals them onto the form's UI thread, where the handlers
' enable or disable menu items.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Threading
Imports VelmeRel.Engine
Imports VelmeRel.Utility
Imports ZedGraph
Imports VelmeRel.Controls
Imports VelmeRel.ThermalProfile

Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

#Region " Menus "
#Region " File "

    ''' <summary>
    ''' Builds the input property set and, when myOutputProfile exists, the output property set,
    ''' then shows both in one modal frmProfileSummary. Each value string is "time, temperature", in
    ''' whole seconds and whole degrees Celsius ("F0"). Input times are derived as step index ×
    ''' TimePerProfileStep, and only the first setpoint of a step is shown. Output times come
    ''' straight from each OutputProfilePoint.
    ''' </summary>
    Private Sub Summary()

        ' i walks the action curve names; j is reused both as a row counter for the combined
        ' categories and as the position within each action's list.
        Dim i, j As Integer

        ' Maps each action to the input step indices where it occurs; it is filled from
        ' InputProfile.ActionIndices further down.
        Dim myDictionary As Dictionary(Of InputProfileAction.ActionValue, List(Of Integer))

        Dim myInputProps As New VelmeRel.Utility.property_set

        'Summary ... extrema
        Dim myMinimumMaximumIndices As Point

        ' X is used as the index of the minimum step and Y as the index of the maximum step.
        myMinimumMaximumIndices = InputProfile.ExtremaIndices(myInputProfileSteps)

        Dim myInputProfileStep As InputProfileStep

        Dim myProperty As property_item

        ' Worked example: X = 12 and TimePerProfileStep = 5 s, with Setpoints(0) at 150 °C, gives
        ' the value "60, 150".
        myProperty = New property_item("Minimum", _
                                       (myMinimumMaximumIndices.X * _
                                               UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)).ToString("F0") & _
                                               ", " & _
                                               myInputProfileSteps(myMinimumMaximumIndices.X).Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))

        ' gui_category groups rows under a heading in the property grid, and gui_readonly stops
        ' the user from editing the shown value.
        myProperty.gui_category = "Extrema"
        myProperty.gui_readonly = True

        myInputProps.add(myProperty)

        myProperty = New property_item("Maximum", _
                                       (myMinimumMaximumIndices.Y * UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)).ToString("F0") & _
                                               ", " & _
                                               myInputProfileSteps(myMinimumMaximumIndices.Y).Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))

        myProperty.gui_category = "Extrema"
        myProperty.gui_readonly = True

        myInputProps.add(myProperty)

        'Summary ... blower

        myDictionary = InputProfile.ActionIndices(myInputProfileSteps)

        ' Collects the step indices that carry both Blower_On and Exhaust_On, so those steps get a
        ' combined category and are left out of the single-action lists below. Indexing the
        ' dictionary assumes ActionIndices returns an entry for each of these four actions; a
        ' missing key would throw.
        Dim myBlowerAndExhaustOnIndices As New List(Of Integer)

        ' If either list is empty, the intersection stays empty and no combined category is
        ' created.
        If myDictionary(InputProfileAction.ActionValue.Blower_On).Count > 0 And _
            myDictionary(InputProfileAction.ActionValue.Exhaust_On).Count > 0 Then
            For Each myIndex As Integer In myDictionary(InputProfileAction.ActionValue.Blower_On)
                If myDictionary(InputProfileAction.ActionValue.Exhaust_On).Contains(myIndex) Then
                    myBlowerAndExhaustOnIndices.Add(myIndex)
                End If
            Next
        End If

        ' The three-digit counter keeps the property names unique and in order
        ' ("BlowerAndExhaustOn 000", "001", …). The category heading carries the total, for
        ' example "BlowerAndExhaustOn (2)".
        If myBlowerAndExhaustOnIndices.Count > 0 Then
            j = 0
            For Each myIndex As Integer In myBlowerAndExhaustOnIndices
                myInputProfileStep = myInputProfileSteps(myIndex)
                myProperty = New property_item("BlowerAndExhaustOn " & j.ToString("D3"), _
                                               (myIndex * UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)).ToString("F0") & _
                                               ", " & _
                                               myInputProfileStep.Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))
                myProperty.gui_category = "BlowerAndExhaustOn (" & myBlowerAndExhaustOnIndices.Count.ToString & ")"
                myProperty.gui_readonly = True
                myInputProps.add(myProperty)
                j += 1
            Next
        End If

        ' Same intersection as above, this time for steps that carry both Blower_Off and
        ' Exhaust_Off.
        Dim myBlowerAndExhaustOffIndices As New List(Of Integer)

        If myDictionary(InputProfileAction.ActionValue.Blower_Off).Count > 0 And _
            myDictionary(InputProfileAction.ActionValue.Exhaust_Off).Count > 0 Then
            For Each myIndex As Integer In myDictionary(InputProfileAction.ActionValue.Blower_Off)
                If myDictionary(InputProfileAction.ActionValue.Exhaust_Off).Contains(myIndex) Then
                    myBlowerAndExhaustOffIndices.Add(myIndex)
                End If
            Next
        End If

        If myBlowerAndExhaustOffIndices.Count > 0 Then
            j = 0
            For Each myIndex As Integer In myBlowerAndExhaustOffIndices
                myInputProfileStep = myInputProfileSteps(myIndex)
                myProperty = New property_item("BlowerAndExhaustOff " & j.ToString("D3"), _
                                               (myIndex * UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)).ToString("F0") & _
                                               ", " & _
                                               myInputProfileStep.Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))
                myProperty.gui_category = "BlowerAndExhaustOff (" & myBlowerAndExhaustOffIndices.Count.ToString & ")"
                myProperty.gui_readonly = True
                myInputProps.add(myProperty)
                j += 1
            Next
        End If

        'Summary ... Action Counts

        Dim myAction As VelmeRel.ThermalProfile.InputProfileAction.ActionValue

        ' Each curve name must match an ActionValue member name exactly, or Enum.Parse throws an
        ' ArgumentException.
        For i = 0 To myActionCurveNames.Count - 1
            myAction = [Enum].Parse(GetType(VelmeRel.ThermalProfile.InputProfileAction.ActionValue), myActionCurveNames(i))
            If myDictionary(myAction).Count > 0 Then

                ' Subtracted from the action's count in the category heading, so the heading
                ' counts only the rows actually listed under this action. It stays 0 for actions
                ' other than blower and exhaust.
                Dim myBlowerIndexCount As Integer = 0

                For j = 0 To myDictionary(myAction).Count - 1
                    Dim myStepIndex As Integer = myDictionary(myAction)(j)
                    ' Steps already shown in a combined category are skipped. Example: Blower_On
                    ' at steps {10, 15, 20} and Exhaust_On at {10, 20} gives combined {10, 20}.
                    ' Blower_On then lists only step 15, as "Blower_On 001" (j is its position in
                    ' the full list) under "Blower_On (1)". Exhaust_On gets no rows at all.
                    Select Case myAction
                        Case InputProfileAction.ActionValue.Blower_On, InputProfileAction.ActionValue.Exhaust_On
                            'it is possible that BlowerAndExhaustOff is not included in the topmost ActionCounts property_item"
                            myBlowerIndexCount = myBlowerAndExhaustOnIndices.Count
                            If myBlowerAndExhaustOnIndices.Contains(myStepIndex) Then
                                Continue For
                            End If

                        Case InputProfileAction.ActionValue.Blower_Off, InputProfileAction.ActionValue.Exhaust_Off
                            'it is possible that BlowerAndExhaustOff is not included in the topmost ActionCounts property_item"
                            myBlowerIndexCount = myBlowerAndExhaustOffIndices.Count
                            If myBlowerAndExhaustOffIndices.Contains(myStepIndex) Then
                                Continue For
                            End If

                    End Select

                    ' The step index doubles as the time base: the time is the index ×
                    ' TimePerProfileStep seconds.
                    myInputProfileStep = myInputProfileSteps(myStepIndex)
                    myProperty = New property_item(myAction.ToString & " " & j.ToString("D3"), _
                                                   (myStepIndex * UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)).ToString("F0") & _
                                                   ", " & _
                                                   myInputProfileStep.Setpoints(0).val_as(units.temperature.celsius).ToString("F0"))
                    ' With 3 Blower_On steps and 2 of them combined, the heading reads "Blower_On
                    ' (1)".
                    myProperty.gui_category = myAction.ToString & " (" & (myDictionary(myAction).Count - myBlowerIndexCount).ToString & ")"
                    myProperty.gui_readonly = True
                    myInputProps.add(myProperty)
                Next
            End If
        Next i

        ' The input grid is always filled. The output grid is filled only when an output profile
        ' exists and is otherwise left at its default.
        Dim myViewer As New frmProfileSummary
        myViewer.pgridInput.SelectedObject = myInputProps

        'output profile prochn summary
        If Not myOutputProfile Is Nothing Then

            ' Mirrors the input summary, but reads times and temperatures from OutputProfilePoint
            ' values instead of deriving them from step indices. The extrema use only setpoint
            ' channel 0.
            Dim myOutputProps As New VelmeRel.Utility.property_set

            'Summary ... extrema
            myProperty = New property_item("Minimum", _
                                           myOutputProfile.MinimumSetpointTemperature(0).Time.val_as(units.time.second).ToString("F0") & _
                                                   ", " & _
                                                   myOutputProfile.MinimumSetpointTemperature(0).Temperature.val_as(units.temperature.celsius).ToString("F0"))

            myProperty.gui_category = "Setpoint"
            myProperty.gui_readonly = True

            myOutputProps.add(myProperty)

            myProperty = New property_item("Maximum", _
                                           myOutputProfile.MaximumSetpointTemperature(0).Time.val_as(units.time.second).ToString("F0") & _
                                                   ", " & _
                                                   myOutputProfile.MaximumSetpointTemperature(0).Temperature.val_as(units.temperature.celsius).ToString("F0"))

            myProperty.gui_category = "Setpoint"
            myProperty.gui_readonly = True

            myOutputProps.add(myProperty)

            'Summary ... blower

            Dim myOutputDictionary As Dictionary(Of InputProfileAction.ActionValue, List(Of OutputProfilePoint))

            ' Maps each action to the output points where it occurred.
            myOutputDictionary = myOutputProfile.Actions

            ' Contains uses OutputProfilePoint's equality, so a point counts as shared only if it
            ' compares equal in both the Blower_On and the Exhaust_On lists.
            Dim myOutputBlowerAndExhaustOnIndices As New List(Of OutputProfilePoint)

            If myOutputDictionary(InputProfileAction.ActionValue.Blower_On).Count > 0 And _
                myOutputDictionary(InputProfileAction.ActionValue.Exhaust_On).Count > 0 Then
                For Each myPoint As OutputProfilePoint In myOutputDictionary(InputProfileAction.ActionValue.Blower_On)
                    If myOutputDictionary(InputProfileAction.ActionValue.Exhaust_On).Contains(myPoint) Then
                        myOutputBlowerAndExhaustOnIndices.Add(myPoint)
                    End If
                Next
            End If

            ' Same numbering and heading scheme as the input's combined-on category.
            If myOutputBlowerAndExhaustOnIndices.Count > 0 Then
                j = 0
                For Each myPoint As OutputProfilePoint In myOutputBlowerAndExhaustOnIndices
                    myProperty = New property_item("BlowerAndExhaustOn " & j.ToString("D3"), _
                                                   myPoint.Time.val_as(units.time.second).ToString("F0") & _
                                                       ", " & _
                                                       myPoint.Temperature.val_as(units.temperature.celsius).ToString("F0"))
                    myProperty.gui_category = "BlowerAndExhaustOn (" & myOutputBlowerAndExhaustOnIndices.Count.ToString & ")"
                    myProperty.gui_readonly = True
                    myOutputProps.add(myProperty)
                    j += 1
                Next
            End If

            ' Intersection of the Blower_Off and Exhaust_Off output points.
            Dim myOutputBlowerAndExhaustOffIndices As New List(Of OutputProfilePoint)

            If myOutputDictionary(InputProfileAction.ActionValue.Blower_Off).Count > 0 And _
                myOutputDictionary(InputProfileAction.ActionValue.Exhaust_Off).Count > 0 Then
                For Each myPoint As OutputProfilePoint In myOutputDictionary(InputProfileAction.ActionValue.Blower_Off)
                    If myOutputDictionary(InputProfileAction.ActionValue.Exhaust_Off).Contains(myPoint) Then
                        myOutputBlowerAndExhaustOffIndices.Add(myPoint)
                    End If
                Next
            End If

            ' Same numbering and heading scheme as the input's combined-off category.
            If myOutputBlowerAndExhaustOffIndices.Count > 0 Then
                j = 0
                For Each myPoint As OutputProfilePoint In myOutputBlowerAndExhaustOffIndices
                    myProperty = New property_item("BlowerAndExhaustOff " & j.ToString("D3"), _
                                                   myPoint.Time.val_as(units.time.second).ToString("F0") & _
                                                       ", " & _
                                                       myPoint.Temperature.val_as(units.temperature.celsius).ToString("F0"))
                    myProperty.gui_category = "BlowerAndExhaustOff (" & myOutputBlowerAndExhaustOffIndices.Count.ToString & ")"
                    myProperty.gui_readonly = True
                    myOutputProps.add(myProperty)
                    j += 1
                Next
            End If

            'Summary ... Action Counts

            For i = 0 To myActionCurveNames.Count - 1
                ' Same name-to-enum parse as in the input section, with the same need for exact
                ' member names.
                myAction = [Enum].Parse(GetType(VelmeRel.ThermalProfile.InputProfileAction.ActionValue), myActionCurveNames(i))
                If myOutputDictionary(myAction).Count > 0 Then

                    Dim myBlowerIndexCount As Integer = 0

                    ' Same skip rule as the input section: points already listed in a combined
                    ' category are left out, and the heading count is reduced by the size of that
                    ' combined set.
                    For j = 0 To myOutputDictionary(myAction).Count - 1
                        Dim myOutputProfilePoint As OutputProfilePoint = myOutputDictionary(myAction)(j)
                        Select Case myAction
                            Case InputProfileAction.ActionValue.Blower_On, InputProfileAction.ActionValue.Exhaust_On
                                'it is possible that BlowerAndExhaustOff is not included in the topmost ActionCounts property_item"
                                myBlowerIndexCount = myOutputBlowerAndExhaustOnIndices.Count
                                If myOutputBlowerAndExhaustOnIndices.Contains(myOutputProfilePoint) Then
                                    Continue For
                                End If

                            Case InputProfileAction.ActionValue.Blower_Off, InputProfileAction.ActionValue.Exhaust_Off
                                'it is possible that BlowerAndExhaustOff is not included in the topmost ActionCounts property_item"
                                myBlowerIndexCount = myOutputBlowerAndExhaustOffIndices.Count
                                If myOutputBlowerAndExhaustOffIndices.Contains(myOutputProfilePoint) Then
                                    Continue For
                                End If

                        End Select

                        myProperty = New property_item(myAction.ToString & " " & j.ToString("D3"), _
                                                       myOutputProfilePoint.Time.val_as(units.time.second).ToString("F0") & _
                                                           ", " & _
                                                           myOutputProfilePoint.Temperature.val_as(units.temperature.celsius).ToString("F0"))
                        myProperty.gui_category = myAction.ToString & " (" & (myOutputDictionary(myAction).Count - myBlowerIndexCount).ToString & ")"
                        myProperty.gui_readonly = True
                        myOutputProps.add(myProperty)
                    Next
                End If
            Next i

            'Summary ... Process Temperatures
            For i = 0 To myOutputProfile.Steps(0).ProcessTemperatures.Count - 1
                ' Process channel 0 is always listed; any other channel is listed only if
                ' ActiveThermocouple contains its index. The channel count comes from Steps(0), so
                ' the output profile must have at least one step. Example: with 4 channels and
                ' ActiveThermocouple = {2}, the grid shows "Process 1" and "Process 3".
                If i = 0 Or UserConfiguration.Singleton.ActiveThermocouple.Contains(i) Then
                    ' The channel suffix keeps property names unique across channels, while
                    ' gui_displayname shows the plain "Minimum" in each category.
                    myProperty = New property_item("Minimum" & i.ToString, _
                                                   myOutputProfile.MinimumProcessTemperature(i).Time.val_as(units.time.second).ToString("F0") & _
                                                           ", " & _
                                                           myOutputProfile.MinimumProcessTemperature(i).Temperature.val_as(units.temperature.celsius).ToString("F0"))
                    ' Categories are numbered from 1, while the channel index i starts at 0.
                    myProperty.gui_category = "Process " & (i + 1).ToString
                    myProperty.gui_displayname = "Minimum"
                    myProperty.gui_readonly = True
                    myOutputProps.add(myProperty)

                    myProperty = New property_item("Maximum" & i.ToString, _
                                                   myOutputProfile.MaximumProcessTemperature(i).Time.val_as(units.time.second).ToString("F0") & _
                                                           ", " & _
                                                           myOutputProfile.MaximumProcessTemperature(i).Temperature.val_as(units.temperature.celsius).ToString("F0"))
                    myProperty.gui_category = "Process " & (i + 1).ToString
                    myProperty.gui_displayname = "Maximum"
                    myProperty.gui_readonly = True
                    myOutputProps.add(myProperty)
                End If
            Next

            myViewer.pgridOutput.SelectedObject = myOutputProps
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        myViewer.ShowDialog()
        myViewer.Dispose()

    End Sub

    Private Sub SummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryToolStripMenuItem.Click
        Summary()
    End Sub

#End Region

#Region "Setup"

    ''' <summary>
    ''' Opens the same time-per-step dialog that the status-bar label opens.
    ''' </summary>
    Private Sub TimePerStepToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimePerStepToolStripMenuItem.Click
        LaunchTimePerStepDialog()
    End Sub

#End Region
#End Region

#Region " Graphing "

    ''' <summary>
    ''' Opens the same error-band dialog that the status-bar label opens.
    ''' </summary>
    Private Sub ErrorBandToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorBandToolStripMenuItem.Click
        LaunchErrorBandDialog()
    End Sub

    ''' <summary>
    ''' Supplies the tooltip text for a hovered graph point, but only for curves whose label is one
    ''' of the action curve names. iPt is the point's position within its curve. Example: curve
    ''' "Blower_On", iPt 4, Y 150 gives "Blower_On 4 @ T=150°C". For other curves the function ends
    ''' without a Return and so yields Nothing.
    ''' </summary>
    Private Function ZedGraphControl1_PointValueEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal pane As ZedGraph.GraphPane, ByVal curve As ZedGraph.CurveItem, ByVal iPt As Integer) As String Handles ZedGraphControl1.PointValueEvent
        Dim myPoint As PointPair = curve(iPt)
        If myActionCurveNames.Contains(curve.Label.Text) Then
            Return curve.Label.Text & " " & iPt.ToString & " @ T=" & myPoint.Y & "°C"
        End If
    End Function

    Private Sub ShowLegendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLegendToolStripMenuItem.Click
        ' Follows the menu item's checked state; Invalidate forces the graph to repaint so the
        ' change shows at once.
        myPane.Legend.IsVisible = ShowLegendToolStripMenuItem.Checked
        Me.ZedGraphControl1.Invalidate()
    End Sub

    Private Sub AutoScrollToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoScrollToolStripMenuItem.Click
        ' The setting is saved immediately, so it persists without any further save.
        UserConfiguration.Singleton.ProfileTableAutoScroll = AutoScrollToolStripMenuItem.Checked
        UserConfiguration.Singleton.Save()
    End Sub

#End Region

#Region " Data Entry "

    Private Sub tsslTimePerStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsslTimePerStep.Click
        ' Ignored while the profiler is running.
        If ThermalProfiler.singleton.IsRunning Then Exit Sub
        LaunchTimePerStepDialog()
    End Sub

    ''' <summary>
    ''' Accepts whole seconds from 1 to 5. On OK it stores and saves the value, then updates the
    ''' status label. If a profile is loaded, it sets the profiler's TIME_PER_STEP property before
    ''' calling load_profile, so the reload happens only after the profiler holds the new value. The
    ''' graph keeps its current title, and the table is rebuilt from the reloaded steps.
    ''' </summary>
    Private Sub LaunchTimePerStepDialog()
        Dim myDialog As IfrmNumericalInputDialog = New frmNumericalInputDialog
        myDialog.Minimum = 1
        myDialog.Maximum = 5
        myDialog.DecimalPlaces = 0
        myDialog.Title = "Profile Setup"
        myDialog.Label = "Time Per Step (sec)"
        myDialog.Value = UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second)
        If myDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            UserConfiguration.Singleton.TimePerProfileStep = New VelmeRel.Utility.Single_w_time(myDialog.Value, units.time.second)
            UserConfiguration.Singleton.Save()
            tsslTimePerStep.Text = "Time Per Step: " & _
                                    UserConfiguration.Singleton.TimePerProfileStep.val_as(units.time.second).ToString("F0") & _
                                    " sec"
            If Not myLoadedInputProfile Is Nothing Then
                ThermalProfiler.singleton.properties(ThermalProfiler.PropertyName.TIME_PER_STEP).set(UserConfiguration.Singleton.TimePerProfileStep)
                myInputProfileSteps = ThermalProfiler.singleton.load_profile(myLoadedInputProfile)
                LoadGraph(myInputProfileSteps, myPane.Title.Text)
                LoadTable(myInputProfileSteps)
            End If
        End If
        ' The dialog is held through its interface type, which does not expose Dispose, so it is
        ' cast to IDisposable to dispose it. This runs on both OK and Cancel.
        CType(myDialog, IDisposable).Dispose()
    End Sub

#End Region

#Region " Oven Operating Parameters "

    ''' <summary>
    ''' Accepts whole degrees Celsius from 0 to 350. On OK it stores, saves and pushes the value to
    ''' the profiler's ERROR_BAND property, whether or not a profile is loaded, and refreshes the
    ''' status label.
    ''' </summary>
    Private Sub LaunchErrorBandDialog()
        Dim myDialog As IfrmNumericalInputDialog = New frmNumericalInputDialog
        myDialog.Minimum = 0
        myDialog.Maximum = 350
        myDialog.DecimalPlaces = 0
        myDialog.Title = "Profile Setup"
        myDialog.Label = "Error Band (°C)"
        myDialog.Value = UserConfiguration.Singleton.ErrorBand.val_as(units.temperature.celsius)
        If myDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            UserConfiguration.Singleton.ErrorBand = New VelmeRel.Utility.Single_w_temperature(myDialog.Value, units.temperature.celsius)
            UserConfiguration.Singleton.Save()
            tsslErrorBand.Text = "Error Band: " & UserConfiguration.Singleton.ErrorBand.val & " °C"
            ThermalProfiler.singleton.properties(ThermalProfiler.PropertyName.ERROR_BAND).set(UserConfiguration.Singleton.ErrorBand)
        End If
        CType(myDialog, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Status-bar shortcut to the error-band dialog.
    ''' </summary>
    Private Sub tsslErrorBand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsslErrorBand.Click
        LaunchErrorBandDialog()
    End Sub

#End Region

#Region " Thermal Source "

    Private Sub tsslThermalSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsslThermalSource.Click

        ' The thermal source cannot be changed while the profiler is running.
        If ThermalProfiler.singleton.IsRunning Then Exit Sub

        LaunchThermalSourceDialog()

        ' Icon and tooltip are refreshed from the configuration after the dialog returns, so they
        ' show the source in effect, including after a rollback. A source value other than these
        ' two leaves the icon unchanged.
        Select Case UserConfiguration.Singleton.ThermalSource

            Case AnalysisEngine.ThermalSource_t.TherMoire

                tsslThermalSource.Image = myRadiantIcon

            Case AnalysisEngine.ThermalSource_t.ConvectiveModule

                tsslThermalSource.Image = myConvectiveIcon

        End Select

        tsslThermalSource.ToolTipText = "Thermal Source: " & UserConfiguration.Singleton.ThermalSource.ToString

    End Sub

    ''' <summary>
    ''' Shows the source chooser with the current source selected; the convective option is enabled
    ''' only when AnalysisEngine.CM_License is set. If the user presses OK with a different source,
    ''' the routine shuts down the current source, switches the configuration, and initializes the
    ''' new source. If initialization fails, the previous source is restored and the routine returns
    ''' early. Otherwise it checks that the drivers are ready and shows setup instructions for the
    ''' new mode.
    ''' </summary>
    Private Sub LaunchThermalSourceDialog()

        'dialog
        Dim myThermalSourceDialog As New frmThermalSource
        myThermalSourceDialog.ThermalSource = UserConfiguration.Singleton.ThermalSource
        myThermalSourceDialog.ConvectiveEnabled = AnalysisEngine.CM_License

        'string to hold instructions that will appear in the MessageBox() in different circumstances
        Dim myMessage As String

        'if the user clicked the OK (rather than Cancel button) and there was a change made to the radio buttons ...
        If myThermalSourceDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            ' Lets pending window messages, such as repainting after the dialog closes, be
            ' processed before the hardware calls that follow.
            System.Windows.Forms.Application.DoEvents()

            'change is made
            If Not myThermalSourceDialog.ThermalSource = UserConfiguration.Singleton.ThermalSource Then

                ' A shutdown failure is only reported; the switch still goes ahead. The error
                ' message is chosen by the old source, because the configuration has not been
                ' changed yet at this point.
                Try

                    '... shutdown the controller ...
                    'leave the TempTrakker (if a TempTrakker is being shutdown) set to the same setpoint
                    'and a call to the TherMoire's SetRampAndSetpoint() is required in order to change the 
                    'setpoint up or down to the idle temperature
                    AnalysisEngine.singleton.ShutdownThermalSource()

                Catch ex As Exception

                    If UserConfiguration.Singleton.ThermalSource = AnalysisEngine.ThermalSource_t.TherMoire Then

                        MessageBox.Show("There was an error setting the " & _
                                        AnalysisEngine.singleton.BasePlatform.ToString.Replace("_", String.Empty) & _
                                        " temperature controller to its idle setpoint.", _
                                        "", _
                                         MessageBoxButtons.OK, _
                                         MessageBoxIcon.Hand)

                    Else

                        MessageBox.Show("There was an error setting the Convective Module temperature controller to its idle setpoint.", _
                                        "", _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxIcon.Hand)

                    End If

                End Try

                ' Kept so the configuration can be restored if initializing the new source fails.
                Dim myPreviousThermalSource As AnalysisEngine.ThermalSource_t = UserConfiguration.Singleton.ThermalSource
                UserConfiguration.Singleton.ThermalSource = myThermalSourceDialog.ThermalSource

                ' By the time this runs, the configuration already names the new source, so the
                ' failure message below is chosen by the new source.
                Try

                    '... Initialize controller
                    AnalysisEngine.singleton.InitThermalSource(UserConfiguration.Singleton.ThermalSource)

                Catch ex As Exception

                    If UserConfiguration.Singleton.ThermalSource = AnalysisEngine.ThermalSource_t.TherMoire Then

                        MessageBox.Show("There was an error initializing the " & _
                                         AnalysisEngine.singleton.BasePlatform.ToString.Replace("_", String.Empty) & _
                                         " temperature controller." & Chr(13) & _
                                         "The Thermal Source has not been changed.", _
                                         "", _
                                         MessageBoxButtons.OK, _
                                         MessageBoxIcon.Hand)

                    Else

                        MessageBox.Show("There was an error initializing the Convective Moduletemperature controller." & Chr(13) & _
                        "The Thermal Source has not been changed.", _
                                        "", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Hand)

                    End If

                    ' Only the configuration value is restored here; the old source was already
                    ' shut down above and is not re-initialized.
                    UserConfiguration.Singleton.ThermalSource = myPreviousThermalSource
                    myThermalSourceDialog.Dispose()
                    Exit Sub

                End Try

                ' Short pause before driver readiness is checked.
                Thread.Sleep(100)

                ' On failure, the temperature-controller driver's message is shown and the routine
                ' returns; the configuration keeps the new source.
                If Not DriverMgr.singleton.drivers_ready Then
                    MessageBox.Show("Temperature Controller Driver Failed: " & DriverMgr.singleton.drv_temperature_controller.msg)
                    myThermalSourceDialog.Dispose()
                    Exit Sub
                End If

                ' The instructions shown depend on the source that is now configured.
                Select Case UserConfiguration.Singleton.ThermalSource

                    Case AnalysisEngine.ThermalSource_t.ConvectiveModule
                        myMessage = "The equipment is now in CONVECTIVE mode." & Chr(13) & Chr(13) & _
                                    "1. Place the Convective Module sample enclosure inside the oven chamber and make all     " & Chr(13) & _
                                    "connections as described in the user's guide." & Chr(13) & Chr(13) & _
                                    "2. The IR heater has been disabled by setting the TherMoire" & Chr(13) & _
                                    "controller setpoint to -260°C." & Chr(13) & Chr(13) & _
                                    "3. The thermocouple connected to the Convective Module temperature controller will now     " & Chr(13) & _
                                    "be used for feedback control of the Convective Module chiller/heater. The (non-feedback) TherMoiré" & Chr(13) & _
                                    "controller thermocouples can still be used for monitoring."

                    Case AnalysisEngine.ThermalSource_t.TherMoire

                        myMessage = "The equipment is now in RADIANT mode." & Chr(13) & Chr(13) & _
                                    "1. Make sure that the Convective Module sample enclosure has been removed from the oven     " & Chr(13) & _
                                    "chamber. Failure to do so could damage both the TherMoiré and Convective Module systems.     " & Chr(13) & _
                                    "2. The IR heater has been enabled. TherMoiré thermocouple Process 1 will now be     " & Chr(13) & _
                                    "used for feedback control of the TherMoiré IR heater."

                End Select

                MessageBox.Show(myMessage, _
                                "Thermal Source Change Notification", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Exclamation)

                System.Windows.Forms.Application.DoEvents()

            End If

        End If

        ' Reached on Cancel, on OK without a change, and after a successful switch; each
        ' early-exit path disposes the dialog itself before leaving.
        myThermalSourceDialog.Dispose()

    End Sub

#End Region

#Region " Confluence "

    Private Sub lstTable_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)

    End Sub

#End Region


#Region " Image Acquisiiton "

    ''' <summary>
    ''' Fits the region of interest inside the viewer with a 15% margin and centers it. Example:
    ''' client area 800×600 and a ROI of 400×200 at (100, 50). Zoom = 0.85 × min(2, 3) = 1.7. The
    ''' offsets are (800/1.7 − 400)/2 + 0.5 ≈ 35.8, giving 36, and (600/1.7 − 200)/2 + 0.5 ≈ 77.0,
    ''' giving 77. The scroll position is (−1.7 × (100 − 36), −1.7 × (50 − 77)), which becomes
    ''' (−109, 46).
    ''' </summary>
    Private Sub ZoomToRegionOfInterest()

        'raise flag that this is an automatic zoom request rather than a user zoom request (via mouse pad, scroll bar)
        Globals.Singleton.AnnotateViewer1.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.None

        'calculate zoom
        Dim myHorizontalZoom, myVerticalZoom As Single

        ' Fit ratio on each axis; the smaller ratio is the one that keeps the whole region
        ' visible.
        myHorizontalZoom = CType(Globals.Singleton.AnnotateViewer1.ClientSize.Width / UserConfiguration.Singleton.RegionOfInterest.Width, Single)
        myVerticalZoom = CType(Globals.Singleton.AnnotateViewer1.ClientSize.Height / UserConfiguration.Singleton.RegionOfInterest.Height, Single)

        '... create the zoom "safety margin" 
        Globals.Singleton.AnnotateViewer1.Zoom = 0.85 * Math.Min(myHorizontalZoom, myVerticalZoom)

        'scroll to region of interest
        Dim myHorizontalPosition, myVerticalPosition As Integer

        ' Image-space margin between the left edge of the visible area and the ROI at the chosen
        ' zoom. Assigning to an Integer rounds the value.
        myHorizontalPosition = ((Globals.Singleton.AnnotateViewer1.ClientSize.Width / Globals.Singleton.AnnotateViewer1.Zoom) - _
                                 UserConfiguration.Singleton.RegionOfInterest.Width) / 2 + 0.5 'to make scroll position even function of panes width not odd

        myVerticalPosition = ((Globals.Singleton.AnnotateViewer1.ClientSize.Height / Globals.Singleton.AnnotateViewer1.Zoom) - _
                               UserConfiguration.Singleton.RegionOfInterest.Height) / 2 + 0.5 'to make scroll position even function of panes height not odd

        With Globals.Singleton.AnnotateViewer1

            ' The ROI origin minus the margin gives the image point to put at the viewport's
            ' corner. It is scaled by the zoom and negated to give the viewer's scroll position.
            .ScrollPosition = New Point( _
                                        CInt(-Globals.Singleton.AnnotateViewer1.Zoom * (UserConfiguration.Singleton.RegionOfInterest.X - myHorizontalPosition)), _
                                        -Globals.Singleton.AnnotateViewer1.Zoom * (UserConfiguration.Singleton.RegionOfInterest.Y - myVerticalPosition) _
                                       )

        End With

    End Sub

#End Region

#Region " Engine End (Insertion) Event Handlers "

    ''' <summary>
    ''' Engine callbacks are dropped while the form is hidden. Otherwise Invoke runs the handler on
    ''' the form's UI thread and blocks the caller until the handler returns.
    ''' </summary>
    Private Sub Engine_ANALYSIS_END(ByVal e As VelmeRel.Engine.EventResult)
        If Not Me.Visible Then
            Exit Sub
        End If
        Dim myParameters() As Object = {e}
        Me.Invoke(New VelmeRel.Engine.EventMgr.ANALYSIS_END_delegate(AddressOf Engine_ANALYSIS_END_Handler), myParameters)
    End Sub

#Region " Grid Correlation (and GRID_CORRELATION_4_ND2 " '(Baseline to Candidate)

    'this is probably not robust enough to allow for rotated templates or if the grid is present
    Private Function FindResultIndicies(ByVal BaselineInfo As List(Of LocationAndName), ByVal Candidate As List(Of PointF), ByVal AllowableDistance As Integer) As List(Of Integer)

        ' Set when at least one candidate finds a baseline match; it decides whether the result is
        ' kept or cleared.
        Dim myFound As Boolean

        ' One slot per candidate, in candidate order; −1 marks a candidate with no match.
        Dim myResultIndicies As New List(Of Integer)

        For i As Integer = 0 To Candidate.Count - 1
            myResultIndicies.Add(-1)
        Next

        ' Greedy matching: each candidate takes the first baseline entry, in baseline order, that
        ' is within AllowableDistance according to Misc.Distance and that no earlier candidate has
        ' taken. The result depends on candidate order. Example: if candidates A and B are both in
        ' range of baseline 0 only, A gets 0 and B gets −1.
        For i As Integer = 0 To Candidate.Count - 1
            For j As Integer = 0 To BaselineInfo.Count - 1
                ' Keeps each baseline index assigned to at most one candidate.
                If Not myResultIndicies.Contains(j) Then
                    If Misc.Distance(BaselineInfo(j).Location, Candidate(i)) <= AllowableDistance Then
                        myResultIndicies(i) = j
                        myFound = True
                        Exit For
                    End If
                End If
            Next
        Next

        ' If no candidate matched at all, an empty list is returned instead of a list of −1
        ' values; an empty Candidate list also returns an empty list.
        If Not myFound Then
            myResultIndicies.Clear()
        End If

        FindResultIndicies = myResultIndicies

    End Function

#End Region

    ''' <summary>
    ''' Same visibility guard and UI-thread marshalling as the other engine callbacks.
    ''' </summary>
    Private Sub Engine_DAQ_RESULT(ByVal e As VelmeRel.Engine.EventResult)
        If Not Me.Visible Then
            Exit Sub
        End If
        Dim myParameters() As Object = {e}
        Me.Invoke(New VelmeRel.Engine.EventMgr.DAQ_RESULT_delegate(AddressOf Engine_DAQ_RESULT_Handler), myParameters)
    End Sub

    ''' <summary>
    ''' Enables the pause/resume item and, under Average_Temp control, the error-band label. This
    ''' handler only enables them and never disables them.
    ''' </summary>
    Private Sub Engine_DAQ_RESULT_Handler(ByVal e As VelmeRel.Engine.EventResult)
        'menu
        If UserConfiguration.Singleton.ControlCriteria = ThermalProfiler.ControlCriteria_t.Average_Temp Then
            tsslErrorBand.Enabled = True
        End If
        PauseResumeToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' Same visibility guard and UI-thread marshalling as the other engine callbacks.
    ''' </summary>
    Private Sub Engine_ENGINE_STATE_CHANGED(ByVal e As VelmeRel.Engine.EventEngineStateChanged)
        If Not Me.Visible Then
            Exit Sub
        End If
        Dim myParameters() As Object = {e}
        Me.Invoke(New VelmeRel.Engine.EventMgr.ENGINE_STATE_CHANGED_delegate(AddressOf Engine_ENGINE_STATE_CHANGED_Handler), myParameters)
    End Sub

    ''' <summary>
    ''' Only the IDLE state enables start/stop, pause/resume and legend; every other state disables
    ''' them. The error-band item is touched only under Average_Temp control, and the part-tracking
    ''' controls only when part tracking is available.
    ''' </summary>
    Private Sub Engine_ENGINE_STATE_CHANGED_Handler(ByVal e As VelmeRel.Engine.EventEngineStateChanged)

        Dim myMachineState As Boolean = False
        If e.state = AnalysisEngine.State_t.IDLE Then
            myMachineState = True
        End If

        'menu
        StartStopToolStripMenuItem.Enabled = myMachineState
        PauseResumeToolStripMenuItem.Enabled = myMachineState
        ShowLegendToolStripMenuItem.Enabled = myMachineState
        If UserConfiguration.Singleton.ControlCriteria = ThermalProfiler.ControlCriteria_t.Average_Temp Then
            ErrorBandToolStripMenuItem.Enabled = myMachineState
        End If

        'controls
        If PartTrackingAvailable Then
            Globals.Singleton.PartTrackingForm.ControlsEnabled = myMachineState
        End If

    End Sub

    ''' <summary>
    ''' Same visibility guard and UI-thread marshalling as the other engine callbacks.
    ''' </summary>
    Private Sub Engine_CAMERA_IMAGE(ByVal e As VelmeRel.Engine.EventCameraImage)
        If Not Me.Visible Then
            Exit Sub
        End If
        Dim myParameters() As Object = {e}
        Me.Invoke(New VelmeRel.Engine.EventMgr.CAMERA_IMAGE_delegate(AddressOf Engine_CAMERA_IMAGE_Handler), myParameters)
    End Sub


#End Region

End Class
