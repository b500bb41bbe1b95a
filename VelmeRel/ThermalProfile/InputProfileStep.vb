Imports VelmeRel.Utility

Namespace VelmeRel.ThermalProfile

    ''' <summary>
    ''' One step of a discretized profile: the setpoint of each zone and the actions taken at the step.
    ''' </summary>
    Public Class InputProfileStep

        Public Setpoints As New List(Of Single_w_temperature)
        Public Actions As New List(Of InputProfileAction.ActionValue)

        Public Sub New(ByVal setpoint As Single_w_temperature)
            Setpoints.Add(setpoint)
        End Sub

        Public Sub New(ByVal setpoint As Single_w_temperature, ByVal actions As List(Of InputProfileAction.ActionValue))
            Me.New(setpoint)
            Me.Actions.AddRange(actions)
        End Sub

    End Class

End Namespace
