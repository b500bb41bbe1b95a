''' <summary>
''' Contract for an MDI child thumbnail window: the caller sets its source folder, thumbnail size
''' and file filter, reads or sets the selection by index or file name, and shows it, optionally
''' maximized.
''' </summary>
Public Interface IThumbnails

    Property Location() As System.Drawing.Point
    Property Size() As System.Drawing.Size

    Property MdiParent() As Windows.Forms.Form

    Property SourceFolder() As String

    Property SelectedIndex() As Integer
    Property SelectedFile() As String

    Property ThumbnailSize() As frmThumbnailView.ThumbnailSizeValue

    Property FileFilterSettings() As frmThumbnailView.FileFilter

    Overloads Sub Show(ByVal Maximized As Boolean)

End Interface
