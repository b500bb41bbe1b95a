Imports System.Reflection
Imports VelmeRel.Engine.Drivers

Namespace VelmeRel.Engine

    ''' <summary>
    ''' Loads the device drivers named in its driver table from the driver assembly and hands them
    ''' out. Live frames a camera writes are relayed as EventMgr.CAMERA_IMAGE.
    ''' </summary>
    Public Class DriverMgr
        Private Shared mSingleton As DriverMgr

        ''' <summary>Assembly and class names of the drivers (the simulated devices of this installation).</summary>
        Public Shared DriverAssembly As String = "VelmeRel.Devices"
        Public Shared CameraDriver As String = "VelmeRel.Devices.SimulatedCamera"
        Public Shared MotionDriver As String = "VelmeRel.Devices.SimulatedStage"
        Public Shared TemperatureControllerDriver As String = "VelmeRel.Devices.SimulatedTemperatureController"

        Private mCamera As ICameraDriver
        Private mPartMotion As IMotionDriver
        Private mFringeMotion As IMotionDriver
        Private mTemperatureController As ITemperatureControllerDriver
        Private mReady As Boolean
        Private mMessage As String = ""

        Public Shared Function singleton() As DriverMgr
            If mSingleton Is Nothing Then
                mSingleton = New DriverMgr
                mSingleton.load()
            End If
            Return mSingleton
        End Function

        Private Sub load()
            Try
                Dim asm As Assembly = Assembly.Load(DriverAssembly)
                ' A DIC system has a pair of cameras; every other system has one.
                Dim cameras As Integer = If(AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.AXP_DIC, 2, 1)
                mCamera = CType(Activator.CreateInstance(asm.GetType(CameraDriver, True), cameras), ICameraDriver)
                mPartMotion = CType(Activator.CreateInstance(asm.GetType(MotionDriver, True), "Part"), IMotionDriver)
                mFringeMotion = CType(Activator.CreateInstance(asm.GetType(MotionDriver, True), "Fringe"), IMotionDriver)
                mTemperatureController = CType(Activator.CreateInstance(asm.GetType(TemperatureControllerDriver, True)), ITemperatureControllerDriver)
                AddHandler mCamera.FrameGrabbed, AddressOf camera_FrameGrabbed
                mReady = True
            Catch ex As Exception
                mMessage = ex.Message
                mReady = False
            End Try
        End Sub

        Private Sub camera_FrameGrabbed()
            EventMgr.singleton.raise_CAMERA_IMAGE(New EventCameraImage)
        End Sub

        Public ReadOnly Property drivers_ready() As Boolean
            Get
                Return mReady
            End Get
        End Property

        ''' <summary>Why the drivers could not be loaded, if they could not.</summary>
        Public ReadOnly Property msg() As String
            Get
                Return mMessage
            End Get
        End Property

        Public Function drv_camera() As ICameraDriver
            Return mCamera
        End Function

        Public Function drv_part_motion() As IMotionDriver
            Return mPartMotion
        End Function

        Public Function drv_fringe_motion() As IMotionDriver
            Return mFringeMotion
        End Function

        Public Function drv_temperature_controller() As ITemperatureControllerDriver
            Return mTemperatureController
        End Function
    End Class

End Namespace
