Namespace VelmeRel.Utility

    Partial Public Class _String

        ''' <summary>The size Text takes when drawn with Font on Graphics.</summary>
        Public Shared Function Measure(ByVal Text As String, ByVal Font As Font, ByVal Graphics As Graphics) As SizeF
            Return Graphics.MeasureString(Text, Font)
        End Function

    End Class

End Namespace
