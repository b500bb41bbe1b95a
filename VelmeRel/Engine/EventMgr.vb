Imports VelmeRel.Algorithms
Imports VelmeRel.ThermalProfile

Namespace VelmeRel.Engine

    ''' <summary>
    ''' The engine's event hub. Engine, drivers and the thermal profiler raise their events here, on
    ''' their own threads; the forms subscribe with AddHandler and marshal to the UI with Invoke.
    ''' </summary>
    Public Class EventMgr
        ''' <summary>
        ''' Created on the first call to singleton and returned on every later call, so each raiser
        ''' and each form share one set of subscriber lists.
        ''' </summary>
        Private Shared mSingleton As EventMgr

        ''' <summary>
        ''' Each event has its own one-argument delegate; events with nothing to report still pass
        ''' an EventNoData, so every handler has the same shape and a handler's parameter type must
        ''' match its event's delegate for AddHandler to accept it.
        ''' </summary>
        Public Delegate Sub ANALYSIS_END_delegate(ByVal e As EventResult)
        Public Delegate Sub CAMERA_IMAGE_delegate(ByVal e As EventCameraImage)
        Public Delegate Sub CAMERA_LIVE_ON_delegate(ByVal e As EventNoData)
        Public Delegate Sub DAQ_IMAGE_delegate(ByVal e As EventImage)
        Public Delegate Sub DAQ_RESULT_delegate(ByVal e As EventResult)
        Public Delegate Sub DAQ_START_delegate(ByVal e As EventNoData)
        Public Delegate Sub ENGINE_STATE_CHANGED_delegate(ByVal e As EventEngineStateChanged)
        Public Delegate Sub ESTOP_delegate(ByVal e As EventNoData)
        Public Delegate Sub ESTOP_CLEAR_delegate(ByVal e As EventNoData)
        Public Delegate Sub FAILURE_delegate(ByVal e As EventFailure)
        Public Delegate Sub FH_CAL_COMPLETE_delegate(ByVal e As EventFHCal)
        Public Delegate Sub FH_CAL_ERROR_delegate(ByVal e As EventFHCal)
        Public Delegate Sub FH_CAL_STATUS_delegate(ByVal e As EventFHCal)
        Public Delegate Sub PROFILER_STATE_CHANGED_delegate(ByVal e As EventProfilerStateChanged)
        Public Delegate Sub PROFILE_COMPLETE_delegate(ByVal e As EventProfileComplete)
        Public Delegate Sub PROFILE_ERROR_delegate(ByVal e As EventProfileError)
        Public Delegate Sub PROFILE_STEP_delegate(ByVal e As EventProfileStep)
        Public Delegate Sub PROFILE_STOP_delegate(ByVal e As EventProfileStop)

        ''' <summary>
        ''' RaiseEvent calls the handlers in turn on the raising thread and returns when they
        ''' finish, so a slow handler holds up its raiser; DriverMgr, for example, raises
        ''' CAMERA_IMAGE from inside the camera's FrameGrabbed callback. Raising with no subscribers
        ''' does nothing.
        ''' </summary>
        Public Event ANALYSIS_END As ANALYSIS_END_delegate
        Public Event CAMERA_IMAGE As CAMERA_IMAGE_delegate
        Public Event CAMERA_LIVE_ON As CAMERA_LIVE_ON_delegate
        Public Event DAQ_IMAGE As DAQ_IMAGE_delegate
        Public Event DAQ_RESULT As DAQ_RESULT_delegate
        Public Event DAQ_START As DAQ_START_delegate
        Public Event ENGINE_STATE_CHANGED As ENGINE_STATE_CHANGED_delegate
        Public Event ESTOP As ESTOP_delegate
        Public Event ESTOP_CLEAR As ESTOP_CLEAR_delegate
        Public Event FAILURE As FAILURE_delegate
        Public Event FH_CAL_COMPLETE As FH_CAL_COMPLETE_delegate
        Public Event FH_CAL_ERROR As FH_CAL_ERROR_delegate
        Public Event FH_CAL_STATUS As FH_CAL_STATUS_delegate
        Public Event PROFILER_STATE_CHANGED As PROFILER_STATE_CHANGED_delegate
        Public Event PROFILE_COMPLETE As PROFILE_COMPLETE_delegate
        Public Event PROFILE_ERROR As PROFILE_ERROR_delegate
        Public Event PROFILE_STEP As PROFILE_STEP_delegate
        Public Event PROFILE_STOP As PROFILE_STOP_delegate

        ''' <summary>
        ''' Every caller gets the same instance, so a handler added through one reference is called
        ''' for events raised through any other.
        ''' </summary>
        Public Shared Function singleton() As EventMgr
            If mSingleton Is Nothing Then mSingleton = New EventMgr
            Return mSingleton
        End Function

        ''' <summary>
        ''' The raise methods are Friend, so only code in this assembly can raise events; code
        ''' elsewhere can only subscribe.
        ''' </summary>
        Friend Sub raise_ANALYSIS_END(ByVal e As EventResult)
            RaiseEvent ANALYSIS_END(e)
        End Sub
        ''' <summary>
        ''' The event carries no frame; a handler reads the frame from the buffer it gave the
        ''' camera's grabContinuous.
        ''' </summary>
        Friend Sub raise_CAMERA_IMAGE(ByVal e As EventCameraImage)
            RaiseEvent CAMERA_IMAGE(e)
        End Sub
        Friend Sub raise_CAMERA_LIVE_ON(ByVal e As EventNoData)
            RaiseEvent CAMERA_LIVE_ON(e)
        End Sub
        ''' <summary>
        ''' Raised once per phase-step frame, and img_no tells handlers which step the frame belongs
        ''' to.
        ''' </summary>
        Friend Sub raise_DAQ_IMAGE(ByVal e As EventImage)
            RaiseEvent DAQ_IMAGE(e)
        End Sub
        ''' <summary>
        ''' DAQ_RESULT and ANALYSIS_END take the same EventResult type, so a handler can serve both
        ''' events.
        ''' </summary>
        Friend Sub raise_DAQ_RESULT(ByVal e As EventResult)
            RaiseEvent DAQ_RESULT(e)
        End Sub
        Friend Sub raise_DAQ_START(ByVal e As EventNoData)
            RaiseEvent DAQ_START(e)
        End Sub
        Friend Sub raise_ENGINE_STATE_CHANGED(ByVal e As EventEngineStateChanged)
            RaiseEvent ENGINE_STATE_CHANGED(e)
        End Sub
        Friend Sub raise_ESTOP(ByVal e As EventNoData)
            RaiseEvent ESTOP(e)
        End Sub
        Friend Sub raise_ESTOP_CLEAR(ByVal e As EventNoData)
            RaiseEvent ESTOP_CLEAR(e)
        End Sub
        Friend Sub raise_FAILURE(ByVal e As EventFailure)
            RaiseEvent FAILURE(e)
        End Sub
        ''' <summary>
        ''' The three fringe-height calibration events share EventFHCal; which of its fields hold
        ''' data depends on which event is raised.
        ''' </summary>
        Friend Sub raise_FH_CAL_COMPLETE(ByVal e As EventFHCal)
            RaiseEvent FH_CAL_COMPLETE(e)
        End Sub
        Friend Sub raise_FH_CAL_ERROR(ByVal e As EventFHCal)
            RaiseEvent FH_CAL_ERROR(e)
        End Sub
        Friend Sub raise_FH_CAL_STATUS(ByVal e As EventFHCal)
            RaiseEvent FH_CAL_STATUS(e)
        End Sub
        Friend Sub raise_PROFILER_STATE_CHANGED(ByVal e As EventProfilerStateChanged)
            RaiseEvent PROFILER_STATE_CHANGED(e)
        End Sub
        Friend Sub raise_PROFILE_COMPLETE(ByVal e As EventProfileComplete)
            RaiseEvent PROFILE_COMPLETE(e)
        End Sub
        Friend Sub raise_PROFILE_ERROR(ByVal e As EventProfileError)
            RaiseEvent PROFILE_ERROR(e)
        End Sub
        Friend Sub raise_PROFILE_STEP(ByVal e As EventProfileStep)
            RaiseEvent PROFILE_STEP(e)
        End Sub
        Friend Sub raise_PROFILE_STOP(ByVal e As EventProfileStop)
            RaiseEvent PROFILE_STOP(e)
        End Sub
    End Class

    ''' <summary>An event that carries nothing but its occurrence.</summary>
    Public Class EventNoData
    End Class

    ''' <summary>A new live frame was written into the buffer handed to grabContinuous.</summary>
    Public Class EventCameraImage
    End Class

    ''' <summary>One phase-step frame was grabbed during an acquisition.</summary>
    Public Class EventImage
        ''' <summary>
        ''' Read-only and set only by the constructor, so a handler cannot change what other
        ''' handlers of the same event receive through these fields.
        ''' </summary>
        Public ReadOnly image As IntensityByte
        Public ReadOnly img_no As Integer
        Public Sub New(ByVal image As IntensityByte, ByVal img_no As Integer)
            Me.image = image
            Me.img_no = img_no
        End Sub
    End Class

    ''' <summary>The outcome of an acquisition: one result per region, keyed by region name, and the full-field frames.</summary>
    Public Class EventResult
        ''' <summary>
        ''' One entry per measured region, sorted by region name, so handlers see the regions in a
        ''' fixed order from run to run.
        ''' </summary>
        Public ReadOnly Results As SortedDictionary(Of String, zenvetra_disp)
        Public ReadOnly Intensity_FullField As List(Of IntensityByte)
        Public Sub New(ByVal results As SortedDictionary(Of String, zenvetra_disp), ByVal fullField As List(Of IntensityByte))
            Me.Results = results
            Me.Intensity_FullField = fullField
        End Sub
    End Class

    ''' <summary>
    ''' Carries the state the engine has moved into.
    ''' </summary>
    Public Class EventEngineStateChanged
        Public ReadOnly state As AnalysisEngine.State_t
        Public Sub New(ByVal state As AnalysisEngine.State_t)
            Me.state = state
        End Sub
    End Class

    ''' <summary>
    ''' Msg is the text a handler shows or logs for the failure.
    ''' </summary>
    Public Class EventFailure
        Public ReadOnly Msg As String
        Public Sub New(ByVal msg As String)
            Me.Msg = msg
        End Sub
    End Class

    ''' <summary>
    ''' A step of the DAQ fringe-height calibration (test height in mils, phase noise, the step's image),
    ''' or its end: the fringe height found and the fitted noise curve.
    ''' </summary>
    Public Class EventFHCal
        ''' <summary>
        ''' Unlike the other event classes, these fields are public and writable and there is no
        ''' constructor. A step event fills test_height, stddev, img_no, img_total and image, and
        ''' the closing event fills fringe_height and curve; fields left unset keep 0 or Nothing.
        ''' </summary>
        Public test_height As Single
        Public stddev As Single
        Public img_no As Integer
        Public img_total As Integer
        Public image As IntensityByte
        Public fringe_height As Single
        Public curve As FittedCurve

        ''' <summary>The deviation fitted against the test height.</summary>
        Public Class FittedCurve
            ''' <summary>
            ''' The fitted polynomial, kept read-only once set by the constructor.
            ''' </summary>
            Public ReadOnly Fit As polynomial
            Public Sub New(ByVal fit As polynomial)
                Me.Fit = fit
            End Sub
            ''' <summary>
            ''' Evaluates the fit at test height x and narrows the result to Single with CSng, so a
            ''' caller can plot the curve in the same Single units as test_height and stddev.
            ''' </summary>
            Public Function eval(ByVal x As Single) As Single
                Return CSng(Fit.eval(x))
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Carries the state the thermal profiler has moved into.
    ''' </summary>
    Public Class EventProfilerStateChanged
        Public ReadOnly state As ThermalProfiler.State_t
        Public Sub New(ByVal state As ThermalProfiler.State_t)
            Me.state = state
        End Sub
    End Class

    ''' <summary>
    ''' One finished step of the running profile.
    ''' </summary>
    Public Class EventProfileStep
        Public ReadOnly Result As OutputProfileStep
        Public Sub New(ByVal result As OutputProfileStep)
            Me.Result = result
        End Sub
    End Class

    ''' <summary>
    ''' PROFILE_COMPLETE and PROFILE_STOP both carry an OutputProfile, so a handler can tell a
    ''' finished run from a stopped one only by which event fired.
    ''' </summary>
    Public Class EventProfileComplete
        Public ReadOnly Result As OutputProfile
        Public Sub New(ByVal result As OutputProfile)
            Me.Result = result
        End Sub
    End Class

    Public Class EventProfileStop
        Public ReadOnly Result As OutputProfile
        Public Sub New(ByVal result As OutputProfile)
            Me.Result = result
        End Sub
    End Class

    ''' <summary>
    ''' Msg holds the profiler's error text for display.
    ''' </summary>
    Public Class EventProfileError
        Public ReadOnly Msg As String
        Public Sub New(ByVal msg As String)
            Me.Msg = msg
        End Sub
    End Class

End Namespace
