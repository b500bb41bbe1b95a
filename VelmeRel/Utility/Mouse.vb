Namespace VelmeRel.Utility

    ''' <summary>
    ''' The mouse's state over a control: its position and the buttons held down.
    ''' </summary>
    Public Class Mouse
        Public Position As Point
        Public Buttons As MouseButtons
    End Class

End Namespace
