''' <summary>Class containing the form for fringe properties</summary>
Public Class frmFringeProperties
    ''' <summary>
    ''' This is the grid's SelectedObject, so grid edits are written straight into it. The read-only
    ''' properties below always return the current edits, because there is no OK or Cancel step.
    ''' </summary>
    Private currentProperties As Properties
    ''' <summary>Read only property returning the size of the fringe pattern</summary>
    Public ReadOnly Property ImageSize() As System.Drawing.Size
        Get
            Return currentProperties.ImageSize
        End Get
    End Property
    ''' <summary>Read only property returning the amplitude for fringe</summary>
    Public ReadOnly Property Amplitude() As Byte
        Get
            Return currentProperties.Amplitude
        End Get
    End Property
    ''' <summary>Read only property returning the pitch (unit: pixel) for fringe</summary>
    Public ReadOnly Property Pitch() As Short
        Get
            Return currentProperties.Pitch
        End Get
    End Property
    ''' <summary>Read only property returning the phase shift for fringe</summary>
    Public ReadOnly Property PhaseShift() As Single
        Get
            Return currentProperties.PhaseShift
        End Get
    End Property
    ''' <summary>Read only property returning the name of the fringe pattern</summary>
    Public ReadOnly Property FringePattern() As String
        Get
            Return currentProperties.FringePattern
        End Get
    End Property
    ''' <summary>Default constructor for the form</summary>
    Public Sub New()
        InitializeComponent()
        ' These defaults equal the DefaultValue attributes in Properties. Values that differ from
        ' them are shown as changed in the grid, so keep both in step.
        currentProperties = New Properties(New Size(250, 200), 255, 45, 0.0, "Sinusoid")
        prtyGridFringe.SelectedObject = currentProperties
    End Sub
    ''' <summary>The prameterized constructor for the form</summary>
    ''' <param name="ChildName">A parameter holding the short filename to this form</param>
    ''' <param name="ImageSize">A parameter specifying the size of the fringe image</param>
    ''' <param name="Amplitude">A parameter holding the amplitude for the fringe</param>
    ''' <param name="Pitch">A parameter holding the pitch (unit: pixels) for the fringe</param>
    ''' <param name="PhaseShift">A parameter holding the phase shift for the fringe</param>
    ''' <param name="Fringepattern">A parameter specifying the pattern of the fringe</param>
    Public Sub New(ByVal ChildName As String, ByVal ImageSize As System.Drawing.Size, Optional ByVal Amplitude As Byte = 255, Optional ByVal Pitch As Short = 45, Optional ByVal PhaseShift As Single = 0.0, Optional ByVal Fringepattern As String = "Sinusoid")
        InitializeComponent()
        currentProperties = New Properties(ImageSize, Amplitude, Pitch, PhaseShift, Fringepattern)
        prtyGridFringe.SelectedObject = currentProperties
        ' ChildName is used only for the window title.
        Me.Text = "Fringe Properties For " & ChildName
    End Sub
End Class
