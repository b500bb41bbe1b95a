Imports VelmeRel.Utility

Namespace VelmeRel.ThermalProfile

    ''' <summary>
    ''' A segment end point of a profile: the temperature the oven reaches at a step.
    ''' </summary>
    Public Class InputProfilePoint

        Public _Step As Integer
        Public Temperature As Single_w_temperature

        Public Sub New(ByVal stepIndex As Integer, ByVal temperature As Single_w_temperature)
            _Step = stepIndex
            Me.Temperature = temperature
        End Sub

    End Class

End Namespace
