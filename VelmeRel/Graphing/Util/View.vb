Namespace VelmeRel.Graphing.Util

    ''' <summary>The camera of a 3-D graph: altitude above the surface plane and rotation about its normal, in degrees.</summary>
    Public Class View

        Public Property Altitude() As Single
        Public Property Rotation() As Single

        Public Sub New()
        End Sub

        Public Sub New(ByVal other As View)
            Altitude = other.Altitude
            Rotation = other.Rotation
        End Sub

    End Class

End Namespace
