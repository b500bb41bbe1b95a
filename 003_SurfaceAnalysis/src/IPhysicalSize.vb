''' <summary>
''' Dialog, shown at a caller-chosen start position, that exposes lateral resolution and physical
''' size as read-only sizes carrying length units.
''' </summary>
Public Interface IPhysicalSize

    ReadOnly Property LateralResolution() As VelmeRel.Utility.SizeF_w_length
    ReadOnly Property PhysicalSize() As VelmeRel.Utility.SizeF_w_length
    Function ShowDialog(ByVal Position As Windows.Forms.FormStartPosition) As Windows.Forms.DialogResult

End Interface
