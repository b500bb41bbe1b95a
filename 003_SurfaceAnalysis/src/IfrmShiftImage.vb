''' <summary>
''' Modal dialog contract returning a shift as an integer point.
''' </summary>
Public Interface IfrmShiftImage

    Function ShowDialog() As System.Windows.Forms.DialogResult

    Property Shift() As System.Drawing.Point

End Interface
