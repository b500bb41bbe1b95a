Imports VelmeRel.Utility

Namespace VelmeRel.ThermalProfile

    ''' <summary>
    ''' The profile of one oven zone: straight segments between its points, and the actions placed on steps.
    ''' </summary>
    Public Class InputZoneProfile

        Public Points As New List(Of InputProfilePoint)
        Public Actions As New List(Of InputProfileAction)

        ''' <summary>
        ''' One entry per step, from step 0 to the last point's step: the temperature on the segment through the step
        ''' (the first point's temperature before it), with the actions placed on that step in list order.
        ''' </summary>
        Public Function Discretize() As List(Of InputProfileStep)
            Dim result As New List(Of InputProfileStep)
            If Points.Count = 0 Then Return result
            Dim celsius As units.unit = units.temperature.celsius
            Dim segment As Integer = 0
            For s As Integer = 0 To Points(Points.Count - 1)._Step
                While segment < Points.Count - 2 AndAlso s > Points(segment + 1)._Step
                    segment += 1
                End While
                Dim a As InputProfilePoint = Points(segment)
                Dim b As InputProfilePoint = Points(Math.Min(segment + 1, Points.Count - 1))
                Dim t As Single = a.Temperature.val_as(celsius)
                If s > a._Step AndAlso b._Step > a._Step Then
                    t += (b.Temperature.val_as(celsius) - t) * (s - a._Step) / (b._Step - a._Step)
                End If
                Dim stepIndex As Integer = s
                Dim here As List(Of InputProfileAction.ActionValue) = Actions.Where(Function(x) x._Step = stepIndex).Select(Function(x) x.Action).ToList()
                result.Add(New InputProfileStep(New Single_w_temperature(t, celsius), here))
            Next
            Return result
        End Function

    End Class

End Namespace
