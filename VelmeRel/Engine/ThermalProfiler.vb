Imports System.Threading
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Utility

Namespace VelmeRel.Engine

    ''' <summary>
    ''' Runs a loaded temperature profile through the temperature controller, one step per
    ''' TIME_PER_STEP, and reports each step (PROFILE_STEP), its state changes and the end of the run.
    ''' Under a temperature control criterion a step is repeated until the controlled temperature is
    ''' within ERROR_BAND of the set point. A StartMeasurement step pauses the run
    ''' (paused_by_measurement) until resume.
    ''' </summary>
    Public Class ThermalProfiler
        ''' <summary>
        ''' Created by singleton on its first call and then shared by every caller, so the profile,
        ''' properties and state below are one set for the whole program.
        ''' </summary>
        Private Shared mSingleton As ThermalProfiler

        ''' <summary>
        ''' in_band treats only TIME, Max and Average_Temp apart; TEMPERATURE and RampAndSoak both
        ''' compare the first process temperature with the set point.
        ''' </summary>
        Public Enum ControlCriteria_t
            Max
            TEMPERATURE
            TIME
            RampAndSoak
            Average_Temp
        End Enum

        ''' <summary>
        ''' IsRunning counts ACTIVE, both pause kinds and both wait states, while IsPaused, which
        ''' holds the step timer, counts only PAUSED and paused_by_measurement; this class never
        ''' sets the wait states itself.
        ''' </summary>
        Public Enum State_t
            IDLE
            ACTIVE
            PAUSED
            COMPLETED
            STOPPED
            paused_by_measurement
            wait_at_step_auto
            wait_at_step_manual
        End Enum

        ''' <summary>
        ''' Keys of mProperties by their ToString names; the constructor gives the defaults TIME, 5
        ''' °C and 1 second.
        ''' </summary>
        Public Enum PropertyName
            CONTROL_CRITERIA
            ERROR_BAND
            TIME_PER_STEP
        End Enum

        ''' <summary>
        ''' Read by the run thread at every step, so a change to TIME_PER_STEP or ERROR_BAND takes
        ''' effect from the next step or the next band check, even mid-run.
        ''' </summary>
        Private ReadOnly mProperties As New property_set
        ''' <summary>
        ''' Replaced only by load_profile, which refuses while IsRunning, so the run thread's list
        ''' is not swapped under it.
        ''' </summary>
        Private mSteps As New List(Of InputProfileStep)
        Private mState As State_t = State_t.IDLE
        ''' <summary>
        ''' Set by stop from any thread; the run loop looks at it only while waiting out a step, not
        ''' during a measurement.
        ''' </summary>
        Private mStop As Boolean
        ''' <summary>
        ''' A new OutputProfile for each start; each finished pass of a step is added, and the whole
        ''' list goes out with PROFILE_COMPLETE or PROFILE_STOP.
        ''' </summary>
        Private mOutput As OutputProfile

        Public Shared Function singleton() As ThermalProfiler
            If mSingleton Is Nothing Then mSingleton = New ThermalProfiler
            Return mSingleton
        End Function

        Protected Sub New()
            mProperties.add(New property_item(PropertyName.CONTROL_CRITERIA.ToString, ControlCriteria_t.TIME))
            mProperties.add(New property_item(PropertyName.ERROR_BAND.ToString, New Single_w_temperature(5, units.temperature.celsius)))
            mProperties.add(New property_item(PropertyName.TIME_PER_STEP.ToString, New Single_w_time(1, units.time.second)))
        End Sub

        Public ReadOnly Property properties(ByVal name As PropertyName) As property_item
            Get
                Return mProperties(name)
            End Get
        End Property

        Public ReadOnly Property state() As State_t
            Get
                Return mState
            End Get
        End Property

        Public ReadOnly Property IsRunning() As Boolean
            Get
                Return mState = State_t.ACTIVE OrElse mState = State_t.PAUSED OrElse mState = State_t.paused_by_measurement _
                    OrElse mState = State_t.wait_at_step_auto OrElse mState = State_t.wait_at_step_manual
            End Get
        End Property

        ''' <summary>The profile's steps, one per TIME_PER_STEP, as the run will take them.</summary>
        Public Function load_profile(ByVal profile As InputProfile) As List(Of InputProfileStep)
            If IsRunning Then Throw New InvalidOperationException("A profile is running.")
            mSteps = profile.InputZoneProfiles(0).Discretize()
            ' The profile editor writes a measurement as Acquisition; the profiler measures at StartMeasurement.
            For Each s As InputProfileStep In mSteps
                ' Replaced by index because a For Each variable over Actions cannot be assigned
                ' back into the list.
                For a As Integer = 0 To s.Actions.Count - 1
                    If s.Actions(a) = InputProfileAction.ActionValue.Acquisition Then s.Actions(a) = InputProfileAction.ActionValue.StartMeasurement
                Next
            Next
            Return mSteps
        End Function

        Private Sub set_state(ByVal value As State_t)
            ' The state is stored before the event is raised, so handlers that read state see the
            ' new value; the event is raised on the calling thread, which is the run thread for
            ' changes made by run.
            mState = value
            EventMgr.singleton.raise_PROFILER_STATE_CHANGED(New EventProfilerStateChanged(value))
        End Sub

        Public Sub start()
            ' A second start while running is ignored rather than rejected; with no steps loaded
            ' it throws.
            If IsRunning Then Return
            If mSteps.Count = 0 Then Throw New InvalidOperationException("No profile is loaded.")
            ' Stop flag, output and ACTIVE are all set before the thread starts, so IsRunning is
            ' already true when start returns and run does not begin in a paused state.
            mStop = False
            mOutput = New OutputProfile
            set_state(State_t.ACTIVE)
            Dim t As New Thread(AddressOf run)
            ' A background thread does not keep the process alive when the application exits.
            t.IsBackground = True
            t.Start()
        End Sub

        Public Sub [stop]()
            ' Only raises the flag; the state turns STOPPED and PROFILE_STOP is raised when run
            ' next sees it during a step's wait.
            mStop = True
        End Sub

        Public Sub pause()
            ' Only an ACTIVE run can be paused; a pause asked for during a measurement leaves
            ' paused_by_measurement as it is.
            If mState = State_t.ACTIVE Then set_state(State_t.PAUSED)
        End Sub

        Public Sub [resume]()
            ' Resuming paused_by_measurement only sets ACTIVE; run still waits until the analysis
            ' engine is IDLE before going on.
            If mState = State_t.PAUSED Or mState = State_t.paused_by_measurement Then set_state(State_t.ACTIVE)
        End Sub

        Private Sub run()
            Dim tc As ITemperatureControllerDriver = DriverMgr.singleton.drv_temperature_controller
            Dim started As Date = Date.Now
            ' Total time spent paused, taken off ElapsedTime so each step's time counts only
            ' running time.
            Dim paused As TimeSpan = TimeSpan.Zero
            Try
                Dim i As Integer = 0
                ' True while a step is being run again because its temperature was out of band; it
                ' suppresses a second measurement.
                Dim repeated As Boolean = False
                While i < mSteps.Count
                    Dim s As InputProfileStep = mSteps(i)
                    ' Only the first set point goes to the controller; on a repeat the set point
                    ' and actions are sent again.
                    tc.set_setpoint(s.Setpoints(0))
                    apply_actions(tc, s.Actions)
                    ' Read anew for each step; the default of 1 second gives 1000 ms.
                    Dim waitMs As Integer = CInt(CType(mProperties(PropertyName.TIME_PER_STEP).val_obj, Single_w_time).val_as(units.time.millisecond))
                    Dim stepEnd As Date = Date.Now.AddMilliseconds(waitMs)
                    ' While paused, stepEnd is moved on by the time spent sleeping, so a step
                    ' keeps its full running length: pausing 3 s inside a 1 s step ends it about 4
                    ' s after it began.
                    While Date.Now < stepEnd Or IsPaused()
                        ' Thrown so the stop path reaches the catch that raises PROFILE_STOP with
                        ' the output gathered so far.
                        If mStop Then Throw New OperationCanceledException
                        If IsPaused() Then
                            Dim p0 As Date = Date.Now
                            Thread.Sleep(50)
                            paused += Date.Now - p0
                            stepEnd = stepEnd.Add(Date.Now - p0)
                        Else
                            Thread.Sleep(20)
                        End If
                    End While
                    Dim result As New OutputProfileStep
                    result.StepIndex = i
                    ' Wall time since start less paused time: 12 s after start with 3 s paused
                    ' gives 9 s.
                    result.ElapsedTime = New Single_w_time(CSng((Date.Now - started - paused).TotalSeconds), units.time.second)
                    result.Setpoints.AddRange(s.Setpoints)
                    result.Actions.AddRange(s.Actions)
                    ' Temperatures are read after the step's wait, so they are the result of that
                    ' step's set point.
                    result.ProcessTemperatures = tc.read_tc()
                    result.Repeated = repeated
                    mOutput.Steps.Add(result)
                    ' Measured only on the first pass of a step, never on its repeats.
                    Dim measure As Boolean = Not repeated AndAlso s.Actions.Contains(InputProfileAction.ActionValue.StartMeasurement)
                    ' Set before PROFILE_STEP is raised, so handlers of that event already see the
                    ' run paused for the measurement.
                    If measure Then set_state(State_t.paused_by_measurement)
                    EventMgr.singleton.raise_PROFILE_STEP(New EventProfileStep(result))
                    If measure Then
                        ' The measurement set up before the run is taken now; the run waits for it.
                        AnalysisEngine.singleton.cmdAcquire()
                        ' Waits without a time limit and without checking mStop, so a stop takes
                        ' effect only after the engine returns to IDLE.
                        While AnalysisEngine.singleton.state <> AnalysisEngine.State_t.IDLE
                            Thread.Sleep(20)
                        End While
                        ' Left as is when a resume already made the run ACTIVE during the
                        ' measurement.
                        If mState = State_t.paused_by_measurement Then set_state(State_t.ACTIVE)
                    End If
                    ' Under TIME this is always true; otherwise i stays put and the same step runs
                    ' again until in band, with no repeat limit.
                    If in_band(result) Then
                        i += 1
                        repeated = False
                    Else
                        repeated = True
                    End If
                End While
                apply_actions(tc, New List(Of InputProfileAction.ActionValue))
                ' COMPLETED is set before PROFILE_COMPLETE, so its handlers see the finished
                ' state.
                set_state(State_t.COMPLETED)
                EventMgr.singleton.raise_PROFILE_COMPLETE(New EventProfileComplete(mOutput))
            Catch ex As OperationCanceledException
                set_state(State_t.STOPPED)
                EventMgr.singleton.raise_PROFILE_STOP(New EventProfileStop(mOutput))
            Catch ex As Exception
                set_state(State_t.STOPPED)
                EventMgr.singleton.raise_PROFILE_ERROR(New EventProfileError(ex.Message))
            End Try
        End Sub

        Private Function IsPaused() As Boolean
            Return mState = State_t.PAUSED Or mState = State_t.paused_by_measurement
        End Function

        ''' <summary>Whether a step may be left: always under TIME, else when the controlled temperature is within the error band.</summary>
        Friend Function in_band(ByVal result As OutputProfileStep) As Boolean
            ' With set point 150 °C, temperatures 148 and 156 °C and band 5 °C: Max gives 6, so
            ' the step repeats; Average_Temp gives 152, off by 2, and TEMPERATURE takes 148, off
            ' by 2, so both leave the step.
            Dim criteria As ControlCriteria_t = CType(mProperties(PropertyName.CONTROL_CRITERIA).val_obj, ControlCriteria_t)
            If criteria = ControlCriteria_t.TIME Then Return True
            Dim temps As New List(Of Single)
            ' All readings are compared in Celsius whatever their own unit; an empty list makes
            ' Max, Average and temps(0) throw, which ends the run through the general catch.
            For Each t As Single_w_temperature In result.ProcessTemperatures
                temps.Add(t.val_as(units.temperature.celsius))
            Next
            Dim controlled As Single
            Select Case criteria
                Case ControlCriteria_t.Max
                    controlled = temps.Max
                Case ControlCriteria_t.Average_Temp
                    controlled = temps.Average
                Case Else
                    controlled = temps(0)
            End Select
            Dim band As Single = CType(mProperties(PropertyName.ERROR_BAND).val_obj, Single_w_temperature).val_as(units.temperature.celsius)
            ' The band is inclusive: a difference of exactly ERROR_BAND counts as in band.
            Return Math.Abs(controlled - result.Setpoints(0).val_as(units.temperature.celsius)) <= band
        End Function

        ''' <summary>Switches the blower and exhaust as the step's actions say.</summary>
        Private Shared Sub apply_actions(ByVal tc As ITemperatureControllerDriver, ByVal actions As List(Of InputProfileAction.ActionValue))
            ' Both spellings of each action switch the same output; actions not listed, such as
            ' StartMeasurement, are ignored here.
            For Each a As InputProfileAction.ActionValue In actions
                Select Case a
                    Case InputProfileAction.ActionValue.BlowerOn, InputProfileAction.ActionValue.Blower_On : tc.set_output("Blower", True)
                    Case InputProfileAction.ActionValue.BlowerOff, InputProfileAction.ActionValue.Blower_Off : tc.set_output("Blower", False)
                    Case InputProfileAction.ActionValue.ExhaustOn, InputProfileAction.ActionValue.Exhaust_On : tc.set_output("Exhaust", True)
                    Case InputProfileAction.ActionValue.ExhaustOff, InputProfileAction.ActionValue.Exhaust_Off : tc.set_output("Exhaust", False)
                    Case InputProfileAction.ActionValue.BlowerAndExhaustOn
                        tc.set_output("Blower", True) : tc.set_output("Exhaust", True)
                    Case InputProfileAction.ActionValue.BlowerAndExhaustOff
                        tc.set_output("Blower", False) : tc.set_output("Exhaust", False)
                End Select
            Next
        End Sub
    End Class

End Namespace
