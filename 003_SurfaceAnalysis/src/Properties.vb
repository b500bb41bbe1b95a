Imports System.ComponentModel
''' <summary>Class to hold all the attributes of the fringe</summary>
''' <remarks>This class holds the default values for size, amplitude, pitch, and phase shift.  It also holds the collection of fringe patterns.</remarks>
<DefaultProperty("Title")> _
Public Class Properties
    ''' <summary>Default constructor for setting the various fringe parameters</summary>
    ''' <param name="ImageSize">Size of the fringe pattern</param>
    ''' <param name="Amplitude">Amplitude for the fringe pattern</param>
    ''' <param name="Pitch">Pitch (unit: pixels) for the fringe pattern</param>
    ''' <param name="PhaseShift">Phase shift for the fringe pattern</param>
    ''' <param name="FringePattern">Select a fringe pattern from the list</param>
    Public Sub New(ByVal ImageSize As System.Drawing.Size, Optional ByVal Amplitude As Byte = 255, Optional ByVal Pitch As Short = 45, Optional ByVal PhaseShift As Single = 0.0, Optional ByVal FringePattern As String = "Sinusoid")
        ' No values are checked here. The defaults must match the DefaultValue attributes below,
        ' which the grid uses to mark changed values and to reset them.
        mImageSize = ImageSize
        mAmplitude = Amplitude
        mPitch = Pitch
        mPhaseShift = PhaseShift
        mFringePattern = FringePattern
    End Sub
    ''' <summary>
    ''' The DefaultValue string "250, 200" is converted to a Size by its type converter. It must
    ''' match the default size in frmFringeProperties.
    ''' </summary>
    Private mImageSize As System.Drawing.Size
    ''' <summary>Sets or retrieves the size of the fringe pattern</summary>
    ''' <value>A Size parameter specifying the size of the fringe</value>
    ''' <returns>his function returns the size of the fringe</returns>
    <Category("Design"), Description("Enter the size of the fringe pattern"), DefaultValue(GetType(Size), "250, 200")> _
    Public Property ImageSize() As Size
        Get
            Return mImageSize
        End Get
        Set(ByVal Value As Size)
            mImageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' As a Byte the amplitude is limited to 0..255, so the grid rejects values above 255.
    ''' </summary>
    Private mAmplitude As Byte
    ''' <summary>Sets or retrieves the amplitude for the fringe pattern</summary>
    ''' <value>A Byte specifying the amplitude for the fringe</value>
    ''' <returns>This function returns a Byte specifying the amplitude for the fringe</returns>
    <Category("Design"), Browsable(True), Description("Enter the amplitude for the fringe"), DesignOnly(False), DefaultValue(CType(255, Byte)), Bindable(False), [ReadOnly](False)> _
    Public Property Amplitude() As Byte
        Get
            Return mAmplitude
        End Get
        Set(ByVal Value As Byte)
            mAmplitude = Value
        End Set
    End Property
    ''' <summary>
    ''' There is no range check. Any Short, including zero or a negative value, is stored as given.
    ''' </summary>
    Private mPitch As Short
    ''' <summary>Sets or retrieves the pitch(unit: pixel) for the fringe pattern</summary>
    ''' <value>A Short parameter specifying the pitch for the fringe pattern</value>
    ''' <returns>This function returns a Short parmaeter specifying the pitch for the fringe pattern</returns>
    <Browsable(True), Category("Design"), DesignOnly(False), [ReadOnly](False), DefaultValue(CType(45, Short)), Description("Enter the pitch (unit: pixel) for the fringe"), Bindable(False)> _
    Public Property Pitch() As Short
        Get
            Return mPitch
        End Get
        Set(ByVal Value As Short)
            mPitch = Value
        End Set
    End Property
    Private mPhaseShift As Single
    ''' <summary>Sets or retrieves the phase shift for the fringe pattern</summary>
    ''' <value>A Single parameter specifying the phase shift for the fringe pattern</value>
    ''' <returns>This function returns a Single parameter specifying the phase shift for the fringe pattern</returns>
    <Category("Design"), DesignOnly(False), DefaultValue(CType(0.0, Single)), Bindable(False), Browsable(True), [ReadOnly](False), Description("Enter the phase shift for the fringe")> _
    Public Property PhaseShift() As Single
        Get
            Return mPhaseShift
        End Get
        Set(ByVal Value As Single)
            mPhaseShift = Value
        End Set
    End Property
    ''' <summary>
    ''' The TypeConverter limits grid input to the pattern list, but this setter accepts any string
    ''' set from code. The "Categories" category shows it apart from the Design group.
    ''' </summary>
    Private mFringePattern As String
    ''' <summary>Sets or retrieves the name of the fringe pattern</summary>
    ''' <value>A String parameter specifying the name of the fringe pattern</value>
    ''' <returns>This function returns a String parameter specifying the name of the fringe pattern</returns>
    <Category("Categories"), Description("Select a fringe pattern from the list"), DefaultValue("Sinusoid"), TypeConverter(GetType(FringePatternsList))> _
    Public Property FringePattern() As String
        Get
            Return mFringePattern
        End Get
        Set(ByVal Value As String)
            mFringePattern = Value
        End Set
    End Property
End Class
