' Records a finished thermal run and answers questions about it. OutputProfile keeps its
' OutputProfileStep entries in run order. Its extrema and Actions methods condense those steps
' into OutputProfilePoint values, each pairing a step's end time with a temperature. Export writes
' the steps as a tab-separated table. Times and temperatures are compared and written after val_as
' conversion to seconds and °C.
Imports System.Globalization
Imports System.IO
Imports VelmeRel.Utility

Namespace VelmeRel.ThermalProfile

    ''' <summary>A time and temperature of a run.</summary>
    Public Class OutputProfilePoint
        Public ReadOnly Time As Single_w_time
        Public ReadOnly Temperature As Single_w_temperature

        Public Sub New(ByVal time As Single_w_time, ByVal temperature As Single_w_temperature)
            Me.Time = time
            Me.Temperature = temperature
        End Sub

        ''' <summary>
        ''' Two points are equal when their time in seconds and their temperature in °C match
        ''' exactly.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As OutputProfilePoint = TryCast(obj, OutputProfilePoint)
            Return other IsNot Nothing AndAlso other.Time.val_as(units.time.second) = Time.val_as(units.time.second) _
                AndAlso other.Temperature.val_as(units.temperature.celsius) = Temperature.val_as(units.temperature.celsius)
        End Function

        ''' <summary>
        ''' Hashes the same two converted values that Equals compares, so points that compare equal
        ''' get the same hash code.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return Time.val_as(units.time.second).GetHashCode Xor Temperature.val_as(units.temperature.celsius).GetHashCode
        End Function
    End Class

    ''' <summary>One step of a run: when it ended, the set points, the actions and each thermocouple's temperature.</summary>
    Public Class OutputProfileStep
        Public StepIndex As Integer
        Public ElapsedTime As Single_w_time
        Public Setpoints As New List(Of Single_w_temperature)
        Public Actions As New List(Of InputProfileAction.ActionValue)
        Public ProcessTemperatures As New List(Of Single_w_temperature)
        ''' <summary>True when the step was run again because the process had not reached the set point.</summary>
        Public Repeated As Boolean

        ''' <summary>The temperature of thermocouple i (the first by default).</summary>
        Public ReadOnly Property ProcessTemperature(Optional ByVal i As Integer = 0) As Single_w_temperature
            Get
                ' i indexes ProcessTemperatures directly, so a step with fewer than i + 1 readings
                ' makes the List indexer throw.
                Return ProcessTemperatures(i)
            End Get
        End Property
    End Class

    ''' <summary>The record of a run: its steps in order, with extrema, actions and a text export.</summary>
    Public Class OutputProfile
        Public Steps As New List(Of OutputProfileStep)

        ''' <summary>
        ''' Scans Steps once, taking the first step as best and replacing it only on a strictly
        ''' higher (highest True) or strictly lower value, so ties keep the earliest step. For set
        ''' points 25, 180, 180 the maximum is the step with the first 180. An empty run yields 0 s
        ''' at temperature 0 in units.temperature.none.
        ''' </summary>
        Private Function extreme(ByVal value As Func(Of OutputProfileStep, Single_w_temperature), ByVal highest As Boolean) As OutputProfilePoint
            Dim best As OutputProfileStep = Nothing
            For Each s As OutputProfileStep In Steps
                If best Is Nothing Then
                    best = s
                ElseIf highest = (value(s).val_as(units.temperature.celsius) > value(best).val_as(units.temperature.celsius)) _
                       AndAlso value(s).val_as(units.temperature.celsius) <> value(best).val_as(units.temperature.celsius) Then
                    best = s
                End If
            Next
            If best Is Nothing Then Return New OutputProfilePoint(New Single_w_time(0, units.time.second), New Single_w_temperature(0, units.temperature.none))
            Return New OutputProfilePoint(best.ElapsedTime, value(best))
        End Function

        ''' <summary>
        ''' zone indexes each step's Setpoints, so every step needs at least zone + 1 set points.
        ''' </summary>
        Public Function MinimumSetpointTemperature(ByVal zone As Integer) As OutputProfilePoint
            Return extreme(Function(s) s.Setpoints(zone), False)
        End Function

        Public Function MaximumSetpointTemperature(ByVal zone As Integer) As OutputProfilePoint
            Return extreme(Function(s) s.Setpoints(zone), True)
        End Function

        Public Function MinimumProcessTemperature(ByVal tc As Integer) As OutputProfilePoint
            Return extreme(Function(s) s.ProcessTemperatures(tc), False)
        End Function

        Public Function MaximumProcessTemperature(ByVal tc As Integer) As OutputProfilePoint
            Return extreme(Function(s) s.ProcessTemperatures(tc), True)
        End Function

        ''' <summary>Where each action took place: the time and first thermocouple's temperature of its steps.</summary>
        Public Function Actions() As Dictionary(Of InputProfileAction.ActionValue, List(Of OutputProfilePoint))
            ' Every action value gets a key up front, so callers can look up any value and get an
            ' empty list for actions never taken.
            Dim result As New Dictionary(Of InputProfileAction.ActionValue, List(Of OutputProfilePoint))
            For Each a As InputProfileAction.ActionValue In [Enum].GetValues(GetType(InputProfileAction.ActionValue))
                result(a) = New List(Of OutputProfilePoint)
            Next
            For Each s As OutputProfileStep In Steps
                ' A value listed twice on one step adds two points here, because repeats are not
                ' merged.
                For Each a As InputProfileAction.ActionValue In s.Actions
                    result(a).Add(New OutputProfilePoint(s.ElapsedTime, s.ProcessTemperature))
                Next
            Next
            Return result
        End Function

        ''' <summary>
        ''' Writes the run as tab-separated text: step, time (s), set point (°C), each thermocouple (°C)
        ''' and the actions, from step firstStep; lastStep 0 means to the end.
        ''' </summary>
        Public Sub Export(ByVal filename As String, ByVal firstStep As Integer, ByVal lastStep As Integer)
            Using w As New StreamWriter(filename)
                ' The thermocouple column count comes from the first step only. An empty run
                ' writes just the header line.
                Dim tcCount As Integer = If(Steps.Count > 0, Steps(0).ProcessTemperatures.Count, 0)
                Dim header As New List(Of String) From {"Step", "Time (s)", "Setpoint (C)"}
                For i As Integer = 1 To tcCount
                    header.Add("TC" & i & " (C)")
                Next
                header.Add("Actions")
                w.WriteLine(String.Join(vbTab, header))
                ' firstStep and lastStep are positions in Steps, not StepIndex values. With 10
                ' steps, firstStep 3 and lastStep 0 write positions 3 to 9. A lastStep of 20 is
                ' clamped to 9, and a negative firstStep starts at 0.
                Dim last As Integer = If(lastStep <= 0, Steps.Count - 1, Math.Min(lastStep, Steps.Count - 1))
                For i As Integer = Math.Max(0, firstStep) To last
                    Dim s As OutputProfileStep = Steps(i)
                    ' Only the first zone's set point is written. All numbers use one decimal and
                    ' a dot separator, whatever the current culture.
                    Dim fields As New List(Of String) From {s.StepIndex.ToString, _
                        s.ElapsedTime.val_as(units.time.second).ToString("F1", CultureInfo.InvariantCulture), _
                        s.Setpoints(0).val_as(units.temperature.celsius).ToString("F1", CultureInfo.InvariantCulture)}
                    For Each t As Single_w_temperature In s.ProcessTemperatures
                        fields.Add(t.val_as(units.temperature.celsius).ToString("F1", CultureInfo.InvariantCulture))
                    Next
                    ' Action names are joined by commas inside the last tab-separated field, so
                    ' they never split the columns.
                    fields.Add(String.Join(",", s.Actions))
                    w.WriteLine(String.Join(vbTab, fields))
                Next
            End Using
        End Sub
    End Class

End Namespace
