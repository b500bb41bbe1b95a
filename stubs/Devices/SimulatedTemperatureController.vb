' Stand-in for the oven's temperature controller and its thermocouples, which can't be had here.
' While a heater output is on, each thermocouple approaches the set point with a first-order lag
' (time constant TimeConstant seconds, a little slower for each further thermocouple); with the
' heaters off it cools towards the ambient temperature.
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Utility

Namespace VelmeRel.Devices

    Public Class SimulatedTemperatureController
        Implements ITemperatureControllerDriver

        Private Const Ambient As Single = 25
        Private ReadOnly mProperties As New property_set
        Private ReadOnly mOutputs As New Dictionary(Of String, Boolean)
        Private mSetpoint As Single = Ambient
        Private mTemperatures() As Double
        Private mLast As Date = Date.Now
        Private ReadOnly mLock As New Object

        Public Sub New()
            mProperties.name = "Temperature Controller"
            mProperties.add(New property_item("ThermocoupleCount", 4))
            mProperties.add(New property_item("TimeConstant", 20.0F))
            ReDim mTemperatures(tc_count - 1)
            For i As Integer = 0 To mTemperatures.Length - 1
                mTemperatures(i) = Ambient
            Next
        End Sub

        Public ReadOnly Property msg() As String Implements ITemperatureControllerDriver.msg
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property tc_count() As Integer Implements ITemperatureControllerDriver.tc_count
            Get
                Return Math.Max(1, Math.Min(8, CInt(Val(mProperties("ThermocoupleCount").val))))
            End Get
        End Property

        Public ReadOnly Property global_properties() As property_set Implements ITemperatureControllerDriver.global_properties
            Get
                Return mProperties
            End Get
        End Property

        Public Function read_tc() As List(Of Single_w_temperature) Implements ITemperatureControllerDriver.read_tc
            SyncLock mLock
                Dim now As Date = Date.Now
                Dim dt As Double = (now - mLast).TotalSeconds
                mLast = now
                If mTemperatures.Length <> tc_count Then ReDim Preserve mTemperatures(tc_count - 1)
                Dim heating As Boolean = mOutputs.ContainsValue(True)
                Dim target As Double = If(heating, mSetpoint, Ambient)
                Dim tau As Double = Math.Max(0.1, Val(mProperties("TimeConstant").val))
                Dim result As New List(Of Single_w_temperature)
                For i As Integer = 0 To mTemperatures.Length - 1
                    If mTemperatures(i) = 0 Then mTemperatures(i) = Ambient
                    mTemperatures(i) += (target - mTemperatures(i)) * (1 - Math.Exp(-dt / (tau * (1 + 0.1 * i))))
                    result.Add(New Single_w_temperature(CSng(mTemperatures(i)), units.temperature.celsius))
                Next
                Return result
            End SyncLock
        End Function

        Public Sub set_setpoint(ByVal setpoint As Single_w_temperature) Implements ITemperatureControllerDriver.set_setpoint
            read_tc()
            mSetpoint = setpoint.val_as(units.temperature.celsius)
        End Sub

        Public Sub set_output(ByVal name As String, ByVal isOn As Boolean) Implements ITemperatureControllerDriver.set_output
            read_tc()
            mOutputs(name) = isOn
        End Sub
    End Class

End Namespace
