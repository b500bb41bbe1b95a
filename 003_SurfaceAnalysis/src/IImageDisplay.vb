''' <summary>
''' Modal image viewer with a title that raises NextImage and PreviousImage so the caller can supply
''' another Image.
''' </summary>
Public Interface IImageDisplay

    Function ShowDialog() As System.Windows.Forms.DialogResult

    Property Image() As System.Drawing.Image
    Property Title() As String

    Event NextImage()
    Event PreviousImage()

End Interface
