''' <summary>
''' Modal dialog contract whose FringeValue can be preset before ShowDialog and read back after it.
''' </summary>
Public Interface IFringeValue

    Function ShowDialog() As System.Windows.Forms.DialogResult

    Property FringeValue() As Single
End Interface
