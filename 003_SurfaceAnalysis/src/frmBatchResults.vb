''' <summary>
''' Shows batch results as two levels of tabs: one outer tab per file, each holding an inner
''' TabControl with one sub-tab per output image, shown in an Atalasoft AnnotateViewer. Output
''' sub-tabs always go into the last file tab, so addfiletab must be called before the
''' addOutputSubtab calls for that file. Picking an inner tab in one file selects the same index in
''' every file, and closing the form disposes each viewer.
''' </summary>
Public Class frmBatchResults
    ''' <summary>
    ''' One tooltip instance serves every viewer created from a file.
    ''' </summary>
    Private myToolTip As ToolTip
    Public Sub New()
        InitializeComponent()
        myToolTip = New System.Windows.Forms.ToolTip
    End Sub

    Public Sub addfiletab(ByVal TabName As String)
        Dim myTab As New TabPage(TabName)
        Me.TabControl1.TabPages.Add(myTab)
        Me.TabControl1.SelectedTab = myTab
        Dim myOutputTabControl As New TabControl
        ' Every inner TabControl shares one handler, which is what keeps the output selection the
        ' same across files.
        AddHandler myOutputTabControl.SelectedIndexChanged, AddressOf myOutputTabControl_SelectedIndexChanged
        myOutputTabControl.Dock = DockStyle.Fill
        myTab.Controls.Add(myOutputTabControl)
    End Sub

    Public Sub addOutputSubtab(ByVal TabName As String, ByVal ImageFile As String)
        ' The target is always the most recently added file tab. With no file tab yet, the index
        ' is -1 and the lookup throws.
        Dim myFileTabPage As TabPage = Me.TabControl1.TabPages(Me.TabControl1.TabPages.Count - 1)
        Dim myOutputTabControl As TabControl = myFileTabPage.Controls(0)
        Dim myOutputSubtab As New TabPage(TabName)

        Dim myAV As Atalasoft.Imaging.Annotate.AnnotateViewer = New Atalasoft.Imaging.Annotate.AnnotateViewer
        With myAV
            .Centered = True
            .AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.BestFitShrinkOnly
            ' The image is loaded from the file path.
            .Image = New Atalasoft.Imaging.AtalaImage(ImageFile)
            .Dock = DockStyle.Fill
            .BackColor = Color.Orange
            ' The tooltip shows only the file name, without its folder.
            Me.myToolTip.SetToolTip(myAV, System.IO.Path.GetFileName(ImageFile))
            myOutputSubtab.Controls.Add(myAV)
        End With
        myOutputTabControl.TabPages.Add(myOutputSubtab)

    End Sub

    Public Sub addOutputSubtab(ByVal TabName As String, ByVal Image As System.Drawing.Image)
        Dim myFileTabPage As TabPage = Me.TabControl1.TabPages(Me.TabControl1.TabPages.Count - 1)
        Dim myOutputTabControl As TabControl = myFileTabPage.Controls(0)
        Dim myOutputSubtab As New TabPage(TabName)

        Dim myAV As Atalasoft.Imaging.Annotate.AnnotateViewer = New Atalasoft.Imaging.Annotate.AnnotateViewer
        With myAV
            .Centered = True
            .AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.BestFitShrinkOnly
            ' A bitmap is converted instead of loaded from disk, and no tooltip is set because
            ' there is no file name.
            .Image = Atalasoft.Imaging.AtalaImage.FromBitmap(Image)
            .Dock = DockStyle.Fill
            .BackColor = Color.Orange
            myOutputSubtab.Controls.Add(myAV)
        End With
        myOutputTabControl.TabPages.Add(myOutputSubtab)

    End Sub

    ''' <summary>
    ''' Applies the sender's selected index to the inner TabControl of every file. The match is by
    ''' position, not by caption, so outputs must be added to each file in the same order for the
    ''' synced tabs to show the same output.
    ''' </summary>
    Private Sub myOutputTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim x As Integer
        Dim myTabControl As TabControl = sender
        Dim index As Integer = myTabControl.SelectedIndex
        Dim myFileTabPage As TabPage
        For Each myFileTabPage In Me.TabControl1.TabPages
            myTabControl = myFileTabPage.Controls(0)
            myTabControl.SelectedIndex = index
            x += 1
        Next
    End Sub

    Public Sub SetToFirstTab()
        Me.TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Expects every inner tab to hold an AnnotateViewer as its first control, as both
    ''' addOutputSubtab overloads create it.
    ''' </summary>
    Private Sub CleanUp()
        For Each myFileTab As TabPage In Me.TabControl1.TabPages
            Dim myOutputTabControl As TabControl = myFileTab.Controls(0)
            For Each myOutputTab As TabPage In myOutputTabControl.TabPages
                Dim myAV As Atalasoft.Imaging.Annotate.AnnotateViewer = myOutputTab.Controls(0)
                myAV.Dispose()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Viewers are disposed while the form closes, before it is torn down.
    ''' </summary>
    Private Sub frmBatchResults_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CleanUp()
    End Sub

End Class
