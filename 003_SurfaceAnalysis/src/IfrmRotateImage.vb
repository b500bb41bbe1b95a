''' <summary>
''' Modal dialog contract returning a rotation direction and angle.
''' </summary>
Public Interface IfrmRotateImage

    Function ShowDialog() As System.Windows.Forms.DialogResult

    Property Direction() As frmRotateImage.DirectionValue
    Property Angle() As Single

End Interface
