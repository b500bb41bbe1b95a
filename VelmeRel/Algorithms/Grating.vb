Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' A projection grating: its serial number, how it is defined (by line frequency or by pitch), the
    ''' height of one fringe, its size, and an optional compensation surface over a compensation area.
    ''' </summary>
    Public Class Grating

        ''' <summary>
        ''' FrequencyValue and PitchValue are the same definitions as FREQUENCY and PITCH; gratings counted in fringe
        ''' spaces are defined by frequency, precalibrated MP10 gratings by pitch.
        ''' </summary>
        Public Enum GratingDefinition
            FREQUENCY = 0
            PITCH = 1
            FringeSpaces = FREQUENCY
            MP10Precalibrated = PITCH
            FrequencyValue = FREQUENCY
            PitchValue = PITCH
        End Enum

        Public Property SerialNumber() As String
        Public Property DefinedBy() As GratingDefinition
        ''' <summary>The height one fringe stands for, as calibrated.</summary>
        Public Property FringeValue() As Single_w_length
        ''' <summary>The measured fringe height (DAQ calibration).</summary>
        Public Property FringeHeight() As Single_w_length
        ''' <summary>Lines per unit of length (per inch for a 100 lpi grating stored as 100 inch).</summary>
        Public Property Frequency() As Single_w_length
        ''' <summary>The distance between lines.</summary>
        Public Property Pitch() As Single_w_length
        Public Property Size() As SizeF_w_length
        Public Property CompensationArea() As RectF_w_length
        Public Property CompensationSurface() As polysurf3d
        Private mId As String = Guid.NewGuid.ToString

        ''' <summary>
        ''' A grating given by its line frequency (lines per unit of value.unit) or its pitch; the other follows as
        ''' its reciprocal, and the fringe value and fringe height start at the pitch.
        ''' </summary>
        Public Sub New(ByVal serial As String, ByVal definition As GratingDefinition, ByVal value As Single_w_length, ByVal gratingSize As SizeF_w_length)
            SerialNumber = serial
            DefinedBy = definition
            Dim reciprocal As New Single_w_length(1 / value.val, value.unit)
            If definition = GratingDefinition.FREQUENCY Then
                Frequency = New Single_w_length(value)
                Pitch = reciprocal
            Else
                Pitch = New Single_w_length(value)
                Frequency = reciprocal
            End If
            FringeValue = New Single_w_length(Pitch)
            FringeHeight = New Single_w_length(Pitch)
            Size = gratingSize
            CompensationArea = New RectF_w_length(New RectangleF(0, 0, 1, 1), units.length.none)
        End Sub

        Public Sub New(ByVal other As Grating)
            Me.New(other.properties)
        End Sub

        ''' <summary>A grating from the set that properties() gives.</summary>
        Public Sub New(ByVal ps As property_set)
            SerialNumber = ps.item("SerialNumber").val
            DefinedBy = CType(ps.item("DefinedBy").val_obj, GratingDefinition)
            FringeValue = New Single_w_length(DirectCast(ps.item("FringeValue").val_obj, Single_w_unit))
            FringeHeight = New Single_w_length(DirectCast(ps.item("FringeHeight").val_obj, Single_w_unit))
            Frequency = New Single_w_length(DirectCast(ps.item("Frequency").val_obj, Single_w_unit))
            Pitch = New Single_w_length(DirectCast(ps.item("Pitch").val_obj, Single_w_unit))
            Size = New SizeF_w_length(DirectCast(ps.item("Size").val_obj, SizeF_w_length))
            CompensationArea = New RectF_w_length(DirectCast(ps.item("CompensationArea").val_obj, RectF_w_length))
            CompensationSurface = polysurf3d.parse(ps.item("CompensationSurface").val)
            mId = ps.item("id").val
        End Sub

        Public ReadOnly Property id() As String
            Get
                Return mId
            End Get
        End Property

        Public Sub regen_id()
            mId = Guid.NewGuid.ToString
        End Sub

        ''' <summary>Every setting as a property_set (the compensation surface as text); saved and read back by GratingCollection.</summary>
        Public Function properties() As property_set
            Dim ps As New property_set
            ps.name = SerialNumber
            ps.add(New property_item("SerialNumber", SerialNumber))
            ps.add(New property_item("DefinedBy", DefinedBy))
            ps.add(New property_item("FringeValue", New Single_w_length(FringeValue)))
            ps.add(New property_item("FringeHeight", New Single_w_length(FringeHeight)))
            ps.add(New property_item("Frequency", New Single_w_length(Frequency)))
            ps.add(New property_item("Pitch", New Single_w_length(Pitch)))
            ps.add(New property_item("Size", New SizeF_w_length(Size)))
            ps.add(New property_item("CompensationArea", New RectF_w_length(CompensationArea)))
            ps.add(New property_item("CompensationSurface", If(CompensationSurface Is Nothing, "", CompensationSurface.ToString)))
            ps.add(New property_item("id", mId))
            Return ps
        End Function

        ''' <summary>The set of a default grating: the items with the value types that a saved grating is read into.</summary>
        Public Shared Function property_template() As property_set
            Return New Grating("", GratingDefinition.FREQUENCY, New Single_w_length(1, units.length.inch), _
                               New SizeF_w_length(1, 1, units.length.inch)).properties
        End Function
    End Class

End Namespace
