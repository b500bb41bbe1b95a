Namespace VelmeRel.ThermalProfile

    ''' <summary>
    ''' An action the oven takes when the profile reaches a step.
    ''' </summary>
    Public Class InputProfileAction

        ''' <summary>
        ''' The values 1 and 4 to 9 are those of the profile editor's tools, which convert to actions by number.
        ''' </summary>
        Public Enum ActionValue
            Acquisition = 1
            BlowerAndExhaustOn = 4
            BlowerAndExhaustOff = 5
            BlowerOn = 6
            BlowerOff = 7
            ExhaustOn = 8
            ExhaustOff = 9
            Blower_On = 10
            Blower_Off = 11
            Exhaust_On = 12
            Exhaust_Off = 13
            StartMeasurement = 14
            Temperature = 15
        End Enum

        Public _Step As Integer
        Public Action As ActionValue

        Public Sub New(ByVal stepIndex As Integer, ByVal action As ActionValue)
            _Step = stepIndex
            Me.Action = action
        End Sub

    End Class

End Namespace
