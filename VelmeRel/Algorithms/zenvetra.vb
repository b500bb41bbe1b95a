Imports System.IO
Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' A measurement as the programs store it in a .zenvetra_phase file: the phase map, the camera frames it
    ''' was computed from, an optional reference surface and the grating used.
    ''' The file is binary (BinaryWriter): the text "zenvetra_phase", a version number, the phase, the number
    ''' of frames (-1 for none) and each frame, then a flag and the reference, then a flag and the grating's
    ''' properties as name/text pairs; a .zenvetra_disp file adds a flag and the displacement.
    ''' </summary>
    Public Class zenvetra_phase
        Implements IDisposable

        Private Const Signature As String = "zenvetra_phase"
        Private Const Version As Integer = 1

        Public Property phase() As PhaseByte
        Public Property intensity() As List(Of IntensityByte)
        Public Property reference() As Displacement
        Public Property grating() As Grating
        Private mFilename As String = ""

        Protected Sub New()
        End Sub

        ''' <summary>Reads a .zenvetra_phase (or the phase part of a .zenvetra_disp) file.</summary>
        Public Sub New(ByVal file As String)
            Using r As New BinaryReader(New FileStream(file, FileMode.Open, FileAccess.Read))
                read(r)
            End Using
            mFilename = file
        End Sub

        ''' <summary>A copy that shares no data with other.</summary>
        Public Sub New(ByVal other As zenvetra_phase)
            If other.phase IsNot Nothing Then phase = New PhaseByte(other.phase)
            If other.intensity IsNot Nothing Then intensity = other.intensity.ConvertAll(Function(f) New IntensityByte(f))
            If other.reference IsNot Nothing Then reference = New Displacement(other.reference)
            If other.grating IsNot Nothing Then grating = New Grating(other.grating)
            mFilename = other.mFilename
        End Sub

        ''' <summary>The file the data was read from or last saved to; empty for new data.</summary>
        Public ReadOnly Property filename() As String
            Get
                Return mFilename
            End Get
        End Property

        Public Sub clear_filename()
            mFilename = ""
        End Sub

        Public Sub save(ByVal file As String)
            Using w As New BinaryWriter(New FileStream(file, FileMode.Create))
                write(w)
            End Using
            mFilename = file
        End Sub

        ''' <summary>Keeps only the area of the phase, the frames and the reference inside rect.</summary>
        Public Sub crop(ByVal rect As Rectangle)
            phase.crop(rect.X, rect.Y, rect.Width, rect.Height)
            If intensity IsNot Nothing Then
                For Each f As IntensityByte In intensity
                    f.crop(rect.X, rect.Y, rect.Width, rect.Height)
                Next
            End If
            If reference IsNot Nothing Then reference.crop(rect.X, rect.Y, rect.Width, rect.Height)
        End Sub

        Protected Overridable Sub write(ByVal w As BinaryWriter)
            w.Write(Signature)
            w.Write(Version)
            ' A file that holds only a displacement gets an empty phase.
            Call If(phase, New PhaseByte(0, 0)).write(w)
            w.Write(If(intensity Is Nothing, -1, intensity.Count))
            If intensity IsNot Nothing Then
                For Each f As IntensityByte In intensity
                    f.write(w)
                Next
            End If
            w.Write(reference IsNot Nothing)
            If reference IsNot Nothing Then reference.write(w)
            w.Write(grating IsNot Nothing)
            If grating IsNot Nothing Then
                Dim items As List(Of property_item) = grating.properties.items
                w.Write(items.Count)
                For Each p As property_item In items
                    w.Write(p.name)
                    w.Write(p.to_text)
                Next
            End If
        End Sub

        Protected Overridable Sub read(ByVal r As BinaryReader)
            If r.ReadString <> Signature OrElse r.ReadInt32 <> Version Then
                Throw New InvalidDataException("The file is not a zenvetra phase file of a known version.")
            End If
            phase = New PhaseByte
            phase.read(r)
            Dim frames As Integer = r.ReadInt32
            If frames >= 0 Then
                intensity = New List(Of IntensityByte)
                For i As Integer = 1 To frames
                    Dim f As New IntensityByte
                    f.read(r)
                    intensity.Add(f)
                Next
            End If
            If r.ReadBoolean Then
                reference = New Displacement
                reference.read(r)
            End If
            If r.ReadBoolean Then
                Dim ps As property_set = Grating.property_template
                For i As Integer = 1 To r.ReadInt32
                    ps.item(r.ReadString).set_text(r.ReadString)
                Next
                grating = New Grating(ps)
            End If
        End Sub

        ''' <summary>Lets go of the data.</summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            phase = Nothing
            intensity = Nothing
            reference = Nothing
            grating = Nothing
        End Sub
    End Class

    ''' <summary>A measurement with the surface computed from it, as stored in a .zenvetra_disp file.</summary>
    Public Class zenvetra_disp
        Inherits zenvetra_phase

        Public Property disp() As Displacement

        Public Sub New()
        End Sub

        ''' <summary>Reads a .zenvetra_disp file; from a .zenvetra_phase file, disp stays Nothing.</summary>
        Public Sub New(ByVal file As String)
            MyBase.New(file)
        End Sub

        Public Sub New(ByVal other As zenvetra_disp)
            Me.New(other, other.disp)
        End Sub

        ''' <summary>A copy of the measurement, with the surface if other has one.</summary>
        Public Sub New(ByVal other As zenvetra_phase)
            Me.New(other, If(TypeOf other Is zenvetra_disp, DirectCast(other, zenvetra_disp).disp, Nothing))
        End Sub

        ''' <summary>A copy of the measurement with a copy of surface.</summary>
        Public Sub New(ByVal other As zenvetra_phase, ByVal surface As Displacement)
            MyBase.New(other)
            If surface IsNot Nothing Then disp = New Displacement(surface)
        End Sub

        Protected Overrides Sub write(ByVal w As BinaryWriter)
            MyBase.write(w)
            w.Write(disp IsNot Nothing)
            If disp IsNot Nothing Then disp.write(w)
        End Sub

        Protected Overrides Sub read(ByVal r As BinaryReader)
            MyBase.read(r)
            If r.BaseStream.Position < r.BaseStream.Length AndAlso r.ReadBoolean Then
                disp = New Displacement
                disp.read(r)
            End If
        End Sub

        Public Overrides Sub Dispose()
            disp = Nothing
            MyBase.Dispose()
        End Sub
    End Class

End Namespace
