''' <summary>
''' Shows a modal dialog, behind the IThumbnailFileFilter interface, for choosing which thumbnail
''' file types to show. The constructor loads the given filter settings into the check boxes. The OK
''' handler writes the boxes back into that stored settings value, which FilterSettings returns.
''' Callers should read FilterSettings only after ShowDialog returns OK, because Cancel leaves the
''' value as it was loaded.
''' </summary>
Public Class frmThumbnailFileFilter
    Implements IThumbnailFileFilter

    Private myFilterSettings As frmThumbnailView.FileFilter

    Public Sub New(ByVal FilterSettings As frmThumbnailView.FileFilter)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        myFilterSettings = FilterSettings
        ' Only this exact pattern string selects the all-viewable mode. Checking that box fires
        ' its CheckedChanged handler, so the stored flags are not shown.
        Select Case myFilterSettings.Pattern
            Case "*.bmp;*.jpg;*.png;*.tif"
                chkAllViewableFiles.Checked = True
            Case Else
                chk3D.Checked = myFilterSettings._3D
                chkDiagonal.Checked = myFilterSettings.Diagonal
                chkChord.Checked = myFilterSettings.Chord
                chkPhase.Checked = myFilterSettings.Phase
                chkMask.Checked = myFilterSettings.Mask
                chkLegend.Checked = myFilterSettings.Legend
        End Select
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' In all-viewable mode every flag is cleared even though the boxes show as checked.
        ' Pattern is never changed here.
        If chkAllViewableFiles.Checked Then
            myFilterSettings._3D = False
            myFilterSettings.Diagonal = False
            myFilterSettings.Chord = False
            myFilterSettings.Phase = False
            myFilterSettings.Mask = False
            myFilterSettings.Legend = False
        Else
            myFilterSettings._3D = chk3D.Checked
            myFilterSettings.Diagonal = chkDiagonal.Checked
            myFilterSettings.Chord = chkChord.Checked
            myFilterSettings.Phase = chkPhase.Checked
            myFilterSettings.Mask = chkMask.Checked
            myFilterSettings.Legend = chkLegend.Checked
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public ReadOnly Property FilterSettings() As frmThumbnailView.FileFilter Implements IThumbnailFileFilter.FilterSettings
        Get
            Return myFilterSettings
        End Get
    End Property

    ''' <summary>
    ''' Shadows the base method so that the interface member maps to the ordinary modal call.
    ''' </summary>
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IThumbnailFileFilter.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub chkAllViewableFiles_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllViewableFiles.CheckedChanged
        ' Unchecking re-enables the group but leaves every box checked.
        grpApplicationSpecificFiles.Enabled = Not chkAllViewableFiles.Checked
        If chkAllViewableFiles.Checked Then
            chk3D.Checked = True
            chkDiagonal.Checked = True
            chkChord.Checked = True
            chkPhase.Checked = True
            chkMask.Checked = True
            chkLegend.Checked = True
        End If
    End Sub


End Class
