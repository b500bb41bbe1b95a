Imports VelmeRel.Algorithms
Imports VelmeRel.Utility

Namespace VelmeRel.Engine.Drivers

    ''' <summary>
    ''' A camera as the engine and the forms drive it. Frames are 8-bit intensity; live frames are
    ''' written into a caller's 24bpp BGR buffer.
    ''' </summary>
    Public Interface ICameraDriver
        Enum PropertyName
            SimulateNoise
            ShutterSpeed
            SourceFile
        End Enum

        ReadOnly Property resolution() As Size
        ReadOnly Property global_properties() As property_set
        Property ShowSaturatedPixels() As Boolean
        Property ShowDarkPixels() As Boolean
        ReadOnly Property GrabbingContinuously() As Boolean
        Property DesiredFrameRate() As Single

        ''' <summary>Starts writing live frames into the buffer at ImageData (rows of rowStride bytes, depth bits per pixel).</summary>
        Sub grabContinuous(ByVal ImageData As IntPtr, ByVal rowStride As Integer, ByVal depth As Byte)
        ''' <summary>The same for a camera pair, one buffer per camera.</summary>
        Sub grabContinuous(ByVal ImageData As List(Of IntPtr), ByVal rowStride As Integer, ByVal depth As Integer)
        ''' <summary>Grabs one frame per camera.</summary>
        Function grab() As List(Of IntensityByte)
        Sub halt()

        ''' <summary>Raised after each live frame is written.</summary>
        Event FrameGrabbed()
    End Interface

    ''' <summary>A motion stage (the part stage or the fringe/grating stage); positions and speeds are lengths.</summary>
    Public Interface IMotionDriver
        Function homed() As Boolean
        Sub start_jog_farther(ByVal speed As Single_w_length)
        Sub start_jog_nearer(ByVal speed As Single_w_length)
        Sub stop_jog()
        Sub reset_rel_pos()
        Function abs_pos() As Single_w_length
        Function rel_pos() As Single_w_length
        ''' <summary>Moves by a distance and returns when the move is done.</summary>
        Sub move_rel(ByVal distance As Single_w_length)
    End Interface

    ''' <summary>The oven's temperature controller: thermocouples, the heater set point and the blower/exhaust outputs.</summary>
    Public Interface ITemperatureControllerDriver
        ReadOnly Property msg() As String
        ReadOnly Property tc_count() As Integer
        ReadOnly Property global_properties() As property_set
        Function read_tc() As List(Of Single_w_temperature)
        Sub set_setpoint(ByVal setpoint As Single_w_temperature)
        Sub set_output(ByVal name As String, ByVal isOn As Boolean)
    End Interface

End Namespace
