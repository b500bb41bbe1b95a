''' <summary>
''' Modal dialog contract whose chosen thumbnail file filter is read back from FilterSettings.
''' </summary>
Public Interface IThumbnailFileFilter

    ReadOnly Property FilterSettings() As frmThumbnailView.FileFilter

    Function ShowDialog() As System.Windows.Forms.DialogResult

End Interface
