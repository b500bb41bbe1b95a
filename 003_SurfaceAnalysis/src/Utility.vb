' Turns surface displacement data into named gauge results and text. CalculateSurfaceGauges
' evaluates gauges by name, while AssembleChordData extracts predefined chords from the
' displacement map and tags each with its chord name. ChordGauges then reports their minima and
' maxima under names built from those tags. Both lists hold GaugeValue entries, so
' GaugeResultsToString can format either.
Imports VelmeRel
Imports VelmeRel.Utility
Imports VelmeRel.Algorithms

Public Class Utility
    ''' <summary>
    ''' Selects which extrema ChordGauges reports for each chord; Both yields Min then Max.
    ''' </summary>
    Public Enum ChordExtremaValue
        None
        Minimum
        Maximum
        Both
    End Enum

    ''' <summary>
    ''' Returns one entry per name, in order, but skips chordmin and chordmax in any letter case;
    ''' per-chord extrema are produced by ChordGauges instead.
    ''' </summary>
    Public Shared Function CalculateSurfaceGauges(ByVal Disp As Algorithms.Displacement, ByVal Gauge As List(Of String)) As List(Of GaugeValue)

        Dim GaugeResults As New List(Of GaugeValue)

        For Each g As String In Gauge
            If g.ToLower = "chordmin" Or g.ToLower = "chordmax" Then
                Continue For
            Else
                Dim gau As Gauges.IGauge
                ' A failing gauge is caught so later names still run; its entry keeps the
                ' requested name rather than the gauge's own name, together with the exception
                ' message.
                Try
                    gau = New Gauges.IGauge(g)
                    GaugeResults.Add(New GaugeValue(gau.name, gau.calc(Disp)))
                Catch ex As Exception
                    GaugeResults.Add(New GaugeValue(g, ex.Message))
                End Try
            End If
        Next

        Return GaugeResults

    End Function

    ''' <summary>
    ''' Joins entries with seven spaces for Horizontal or a line feed for Vertical, and TrimEnd
    ''' drops the trailing separator; an empty list gives an empty string.
    ''' </summary>
    Public Shared Function GaugeResultsToString(ByVal GaugeResult As List(Of GaugeValue), ByVal Orientation As Windows.Forms.Orientation) As String

        If GaugeResult.Count = 0 Then
            Return String.Empty
        End If

        Dim Format As String
        Select Case Orientation
            Case Windows.Forms.Orientation.Horizontal
                Format = "       "
            Case Windows.Forms.Orientation.Vertical
                Format = vbLf
        End Select

        Dim result As String = String.Empty
        Dim valueFormat As String
        For i As Integer = 0 To GaugeResult.Count - 1
            ' Entries carrying a calculation error print as "Name = n/a".
            If String.IsNullOrEmpty(GaugeResult(i).GaugeCalculationError) Then
                ' The "roc" gauge, in any letter case, has its unit set to meter and is printed
                ' with three decimals through the value's own ToString.
                If GaugeResult(i).Name.ToLower = "roc" Then
                    GaugeResult(i).Value.unit = units.length.meter
                    result &= GaugeResult(i).Name & " = " & GaugeResult(i).Value.ToString("F3") & Format
                Else
                    Dim unit As String
                    ' Decimals follow the length unit, so 12.345 prints as 12.3 in mils, 12 in
                    ' microns and 12.35 in other length units; lengths show the plural unit name,
                    ' and other categories use two decimals with the abbreviation.
                    If GaugeResult(i).Value.unit.category = units.unit.unit_category.length Then
                        If GaugeResult(i).Value.unit Is units.length.mil Then
                            valueFormat = "F1"
                        ElseIf GaugeResult(i).Value.unit Is units.length.micron Then
                            valueFormat = "F0"
                        Else
                            valueFormat = "F2"
                        End If
                        unit = GaugeResult(i).Value.unit.plural_name
                    Else
                        valueFormat = "F2"
                        unit = GaugeResult(i).Value.unit.abbr
                    End If
                    result &= GaugeResult(i).Name & " = " & GaugeResult(i).Value.val.ToString(valueFormat) & " " & unit & Format
                End If
            Else
                result &= GaugeResult(i).Name & " = " & "n/a" & Format
            End If
        Next

        Return result.TrimEnd()
    End Function

    ''' <summary>
    ''' Maps a predefined chord choice to its chord lines (two for diagonals and edge pairs, one for
    ''' a centerline) and extracts each from Data as its own Displacement; an unlisted value returns
    ''' an empty list.
    ''' </summary>
    Public Shared Function AssembleChordData(ByVal ChordType As ChordOutput.PredefinedChordValue, ByVal Data As Algorithms.Displacement) As List(Of Algorithms.Displacement)

        'Fetch the set of chords
        Dim cList As New List(Of Algorithms.CHORD)
        Select Case ChordType
            Case ChordOutput.PredefinedChordValue._Diagonals
                cList.Add(CHORD.Diagonal_LeftDown__LowerLeft_UpperRight)
                cList.Add(CHORD.Diagonal_LeftUp__LowerRight_UpperLeft)
            Case ChordOutput.PredefinedChordValue._HorizontalCenterline
                cList.Add(CHORD.Center_Horizontal)
            Case ChordOutput.PredefinedChordValue._VerticalCenterline
                cList.Add(CHORD.Center_Vertical)
            Case ChordOutput.PredefinedChordValue._HorizontalEdges
                cList.Add(CHORD.Edge_Horizontal_Lower)
                cList.Add(CHORD.Edge_Horizontal_Upper)
            Case ChordOutput.PredefinedChordValue._VerticalEdges
                cList.Add(CHORD.Edge_Vertical_Left)
                cList.Add(CHORD.Edge_Vertical_Right)
        End Select

        Dim Chords As New List(Of Algorithms.Displacement)
        For i As Integer = 0 To cList.Count - 1
            Chords.Add(New Algorithms.Displacement(Data.chord(cList(i))))
            ' Chords(i) lines up with cList(i) because both lists grow in step; the enum name
            ' becomes the tag that ChordGauges uses in result names.
            Chords(i).Tag = cList(i).ToString
        Next

        Return Chords

    End Function

    ''' <summary>
    ''' Produces extrema in chord order, each carrying the displacement's unit; for example, two
    ''' diagonal chords with Both give four entries, Min then Max for each. Every item needs a
    ''' non-null Tag, which AssembleChordData sets.
    ''' </summary>
    Public Shared Function ChordGauges(ByVal ChordData As List(Of Algorithms.Displacement), ByVal Gauge As ChordExtremaValue) As List(Of GaugeValue)
        Dim Results As New List(Of GaugeValue)

        If Gauge = ChordExtremaValue.None Then Return Results

        Dim g As Single_w_unit
        Dim d As Displacement
        For i As Integer = 0 To ChordData.Count - 1
            d = New Displacement(ChordData(i))

            If Gauge = ChordExtremaValue.Minimum Or Gauge = ChordExtremaValue.Both Then
                g = New Single_w_unit(d.min, d.unit)
                Results.Add(New GaugeValue(d.Tag.ToString & "Min", g))
            End If

            If Gauge = ChordExtremaValue.Maximum Or Gauge = ChordExtremaValue.Both Then
                g = New Single_w_unit(d.max, d.unit)
                Results.Add(New GaugeValue(d.Tag.ToString & "Max", g))
            End If
        Next

        Return Results
    End Function

End Class
