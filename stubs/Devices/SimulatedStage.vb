' Stand-in for a motion stage (the part stage or the fringe/grating stage), which can't be had
' here. It is homed from the start; a jog moves it at the given speed per second until stopped,
' and a relative move is done at once.
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Utility

Namespace VelmeRel.Devices

    Public Class SimulatedStage
        Implements IMotionDriver

        Private ReadOnly mName As String
        Private mPosition As Double
        Private mZero As Double
        Private mVelocity As Double
        Private mJogStart As Date
        Private ReadOnly mLock As New Object

        Public Sub New(ByVal name As String)
            mName = name
        End Sub

        ''' <summary>The position in mils, with any jog in progress brought up to now.</summary>
        Private Function position() As Double
            SyncLock mLock
                If mVelocity <> 0 Then
                    Dim now As Date = Date.Now
                    mPosition += mVelocity * (now - mJogStart).TotalSeconds
                    mJogStart = now
                End If
                Return mPosition
            End SyncLock
        End Function

        Public Function homed() As Boolean Implements IMotionDriver.homed
            Return True
        End Function

        Public Sub start_jog_farther(ByVal speed As Single_w_length) Implements IMotionDriver.start_jog_farther
            jog(speed.val_as(units.length.mil))
        End Sub

        Public Sub start_jog_nearer(ByVal speed As Single_w_length) Implements IMotionDriver.start_jog_nearer
            jog(-speed.val_as(units.length.mil))
        End Sub

        Private Sub jog(ByVal milsPerSecond As Double)
            position()
            SyncLock mLock
                mVelocity = milsPerSecond
                mJogStart = Date.Now
            End SyncLock
        End Sub

        Public Sub stop_jog() Implements IMotionDriver.stop_jog
            position()
            SyncLock mLock
                mVelocity = 0
            End SyncLock
        End Sub

        Public Sub reset_rel_pos() Implements IMotionDriver.reset_rel_pos
            mZero = position()
        End Sub

        Public Function abs_pos() As Single_w_length Implements IMotionDriver.abs_pos
            Return New Single_w_length(CSng(position()), units.length.mil)
        End Function

        Public Function rel_pos() As Single_w_length Implements IMotionDriver.rel_pos
            Return New Single_w_length(CSng(position() - mZero), units.length.mil)
        End Function

        Public Sub move_rel(ByVal distance As Single_w_length) Implements IMotionDriver.move_rel
            position()
            SyncLock mLock
                mPosition += distance.val_as(units.length.mil)
            End SyncLock
        End Sub
    End Class

End Namespace
