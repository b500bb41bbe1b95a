Imports VelmeRel.Utility

Namespace VelmeRel.Algorithms.Gauges

    ''' <summary>
    ''' One measurement of a surface, chosen by name (see gauge_list): Offset (mean height),
    ''' Coplanarity (peak to valley about the least-squares plane), Min, Max, ROC (radius of
    ''' curvature of the best sphere, in meters) and the lowest or highest point of a chord, e.g.
    ''' "DownwardDiagonalMin" or "Edge_Horizontal_UpperMax". A chord gauge has the property
    ''' Normalize: the chord is first levelled by the line through its ends.
    ''' </summary>
    Public Class IGauge

        ''' <summary>The chord of each chord gauge name ("TopEdge" for "TopEdgeMin" and "TopEdgeMax").</summary>
        Private Shared ReadOnly ChordNames As New Dictionary(Of String, CHORD)(StringComparer.OrdinalIgnoreCase) From {
            {"DownwardDiagonal", CHORD.Diagonal_LeftUp__LowerRight_UpperLeft},
            {"UpwardDiagonal", CHORD.Diagonal_LeftDown__LowerLeft_UpperRight},
            {"HorizontalCenterline", CHORD.Center_Horizontal},
            {"VerticalCenterline", CHORD.Center_Vertical},
            {"TopEdge", CHORD.Edge_Horizontal_Upper},
            {"BottomEdge", CHORD.Edge_Horizontal_Lower},
            {"LeftEdge", CHORD.Edge_Vertical_Left},
            {"RightEdge", CHORD.Edge_Vertical_Right}}

        Private ReadOnly mName As String
        Private ReadOnly mProperties As New property_set

        Public Sub New(ByVal name As String)
            mName = name
            Dim chord As CHORD
            If ChordOf(name, chord) Then mProperties.add(New property_item("Normalize", False))
        End Sub

        Public ReadOnly Property name() As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property properties() As property_set
            Get
                Return mProperties
            End Get
        End Property

        ''' <summary>Every gauge name, surface gauges first.</summary>
        Public Shared Function gauge_list() As List(Of String)
            Dim list As New List(Of String)(New String() {"Offset", "Coplanarity", "Min", "Max", "ROC"})
            For Each chordName As String In ChordNames.Keys
                list.Add(chordName & "Min")
                list.Add(chordName & "Max")
            Next
            Return list
        End Function

        ''' <summary>The gauge's value for the surface, in the surface's unit (ROC in meters).</summary>
        Public Function calc(ByVal surface As Displacement) As Single_w_unit
            If surface.count_unmasked = 0 Then Throw New InvalidOperationException("The surface has no unmasked points.")
            Dim chord As CHORD
            Select Case mName.ToLower
                Case "offset"
                    Return New Single_w_unit(CSng(surface.data.Where(Function(v) Not Single.IsNaN(v)).Average(Function(v) CDbl(v))), surface.unit)
                Case "min"
                    Return New Single_w_unit(surface.min, surface.unit)
                Case "max"
                    Return New Single_w_unit(surface.max, surface.unit)
                Case "coplanarity"
                    Dim levelled As New Displacement(surface)
                    Call New Filters.LSFRotate().apply(levelled)
                    Return New Single_w_unit(levelled.max - levelled.min, surface.unit)
                Case "roc"
                    Dim radius As Double = Filters.Sphere.Fit(surface).Radius
                    Return New Single_w_unit(CSng(surface.unit.convert(radius, units.length.meter)), units.length.meter)
            End Select
            If Not ChordOf(mName, chord) Then Throw New ArgumentException("'" & mName & "' is not a gauge.")
            Dim profile As Displacement = surface.chord(chord)
            If CBool(mProperties("Normalize").val_obj) Then Normalize(profile)
            If profile.count_unmasked = 0 Then Throw New InvalidOperationException("The chord crosses no unmasked points.")
            If mName.ToLower.EndsWith("min") Then Return New Single_w_unit(profile.min, surface.unit)
            Return New Single_w_unit(profile.max, surface.unit)
        End Function

        ''' <summary>Levels a chord by the straight line through its first and last unmasked points.</summary>
        Friend Shared Sub Normalize(ByVal profile As Displacement)
            Dim first As Integer = Array.FindIndex(profile.data, Function(v) Not Single.IsNaN(v))
            Dim last As Integer = Array.FindLastIndex(profile.data, Function(v) Not Single.IsNaN(v))
            If first < 0 Then Return
            Dim slope As Single = If(last = first, 0, (profile.data(last) - profile.data(first)) / (last - first))
            Dim start As Single = profile.data(first)
            For i As Integer = 0 To profile.data.Length - 1
                profile.data(i) -= start + slope * (i - first)
            Next
        End Sub

        ''' <summary>The chord a chord gauge name ("xxxMin" or "xxxMax") measures.</summary>
        Private Shared Function ChordOf(ByVal gaugeName As String, ByRef chord As CHORD) As Boolean
            Dim lower As String = gaugeName.ToLower
            If gaugeName.Length <= 3 OrElse Not (lower.EndsWith("min") OrElse lower.EndsWith("max")) Then Return False
            Dim prefix As String = gaugeName.Substring(0, gaugeName.Length - 3)
            If ChordNames.TryGetValue(prefix, chord) Then Return True
            Return [Enum].TryParse(prefix, True, chord)
        End Function
    End Class

End Namespace
