''' <summary>
''' Shows a left and right image side by side in two annotation viewers and lets the user save them
''' as a pair or toggle shrink-to-fit. The constructor keeps the original Image objects for saving
''' and gives the viewers AtalaImage versions built from them. One context menu serves both viewers.
''' Both save menu items go through PrepSaveImagePair, which runs the dialog, which writes the files
''' through the shared SaveImagePair. The title carries a trailing asterisk until a dialog save
''' replaces it with the chosen base name. Save writes the same two files from a .tif path without
''' changing the title or the Saved flag.
''' </summary>
Public Class frmDICimages
    Private WithEvents myContextMenuStrip As ContextMenuStrip
    Private SaveImagePairContextMenuItem As ToolStripMenuItem
    Private ShrinkToFitContextMenuItem As ToolStripMenuItem

    Private mName As String
    ''' <summary>
    ''' Set only after a successful dialog save; the public Save method never sets it.
    ''' </summary>
    Private mSaved As Boolean
    ''' <summary>
    ''' The originals, not the viewer images, are what get written to disk.
    ''' </summary>
    Private mLeftImage As Image
    Private mRightImage As Image
    Private tsslCameraIris As ToolStripStatusLabel

    Sub New(ByVal Name As String, ByVal IrisInfo As String, ByVal LeftImage As Image, ByVal RightImage As Image, ByVal ShrinkToFit As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        mName = Name
        mLeftImage = LeftImage
        mRightImage = RightImage

        annvwrLeft.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(LeftImage)
        annvwrRight.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(RightImage)

        ' Create new ContextMenuStrip.
        myContextMenuStrip = New ContextMenuStrip

        ' Create Context Menu Item 
        SaveImagePairContextMenuItem = New ToolStripMenuItem("Save Image Pair...", Nothing, New EventHandler(AddressOf SaveContextMenuItem_Click))
        SaveImagePairContextMenuItem.Font = New Font(SaveImagePairContextMenuItem.Font, FontStyle.Bold)
        ShrinkToFitContextMenuItem = New ToolStripMenuItem("Shrink To Fit", Nothing, New EventHandler(AddressOf ShrinkToFitContextMenuItem_Click))
        ShrinkToFitContextMenuItem.CheckOnClick = True
        ' Starts in step with the zoom mode applied at the end of the constructor; CheckOnClick
        ' flips Checked before the Click handler reads it.
        ShrinkToFitContextMenuItem.Checked = ShrinkToFit

        ' Add the context menu item to the ContextMenuStrip list of menu items.
        myContextMenuStrip.Items.Add(SaveImagePairContextMenuItem)
        myContextMenuStrip.Items.Add(ShrinkToFitContextMenuItem)

        ' Assign the ContextMenuStrip to the AnnotateViewer.
        annvwrLeft.ContextMenuStrip = myContextMenuStrip
        ' Both viewers share one strip instance, so a right-click on either shows the same two
        ' items.
        annvwrRight.ContextMenuStrip = myContextMenuStrip

        ' The iris label is added only when there is text for it.
        If Not String.IsNullOrEmpty(IrisInfo) Then
            tsslCameraIris = New ToolStripStatusLabel
            tsslCameraIris.Text = IrisInfo
            StatusStrip1.Items.Add(tsslCameraIris)
        End If

        StatusStrip1.ShowItemToolTips = True

        ' The asterisk marks the pair as unsaved; PrepSaveImagePair strips it to build the
        ' suggested filename.
        Text = mName & "*"

        tsslTimeStamp.ToolTipText = "Acquired: " & mName

        annvwrLeft.Centered = True
        annvwrRight.Centered = True

        ' causes the window handle to be created once and only once
        ' so that requests from the automation side, avoid calling 
        ' GetWindowHandle from a thread other than the GUI thread
        Dim handle As Integer = Me.Handle.ToInt32()

        ' When this is False, ShrinkToFitEnabled is not called, so no zoom or scroll reset happens
        ' at startup.
        If ShrinkToFit Then
            ShrinkToFitEnabled(True)
        End If
    End Sub

    Public ReadOnly Property Saved() As Boolean
        Get
            Return mSaved
        End Get
    End Property

    Private Sub SaveContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        PrepSaveImagePair()
    End Sub

    Private Sub PrepSaveImagePair()
        Dim InitialFilename As String
        Dim Filename As String
        InitialFilename = Text

        'clean the original save filename
        InitialFilename = InitialFilename.Replace("*", String.Empty)

        Filename = LaunchImagePairSaveAsDialog(InitialFilename)

        ' An empty result means the dialog was cancelled or the name was rejected, so the title
        ' and mSaved stay as they were.
        If Not String.IsNullOrEmpty(Filename) Then
            Text = IO.Path.GetFileNameWithoutExtension(Filename)
            mSaved = True
        End If
    End Sub

    Public Sub Save(ByVal Filename As String)
        ' The check ignores case. For example, "C:\a\run.TIF" gives the root "C:\a\run" and writes
        ' run_0.tif and run_1.tif. Unlike the dialog path, an existing _0 suffix is kept, so
        ' "x_0.tif" writes x_0_0.tif.
        If Not Filename.ToLower.EndsWith(".tif") Then
            Throw New Exception("Unsupported file format")
        End If

        Dim Root As String
        Root = Filename.Substring(0, Filename.Length - 4)

        Dim Mat As VelmeRel.Algorithms.IntensityByte
        Mat = New VelmeRel.Algorithms.IntensityByte(mLeftImage)
        Mat.save(Root & "_0.tif")


        Mat = New VelmeRel.Algorithms.IntensityByte(mRightImage)
        Mat.save(Root & "_1.tif")
    End Sub

    ''' <summary>
    ''' ImageFilename is a root without an extension; the left image is written to root_0.tif first,
    ''' then the right image to root_1.tif.
    ''' </summary>
    Public Shared Sub SaveImagePair(ByVal ImageFilename As String, ByVal LeftImage As Image, ByVal RightImage As Image)
        Dim Mat As VelmeRel.Algorithms.IntensityByte
        Mat = New VelmeRel.Algorithms.IntensityByte(LeftImage)
        Mat.save(ImageFilename & "_0.tif")


        Mat = New VelmeRel.Algorithms.IntensityByte(RightImage)
        Mat.save(ImageFilename & "_1.tif")
    End Sub

    Private Function LaunchImagePairSaveAsDialog(ByVal InitialFilename As String) As String
        Dim Filename As String = String.Empty
        Dim dlg As SaveFileDialog
        dlg = New SaveFileDialog
        dlg.ShowHelp = False
        dlg.Title = "Save Image Pair"
        dlg.OverwritePrompt = True

        dlg.InitialDirectory = UserConfiguration.Singleton.SaveImagePath
        dlg.FileName = InitialFilename
        ' Only files ending in 0.tif are listed, so picking an existing pair shows just its first
        ' file.
        dlg.Filter = "TIF Files (*0.tif)|*0.tif"

        If dlg.ShowDialog() = DialogResult.OK Then
            Filename = dlg.FileName

            ' This check is case-sensitive, so "scan.TIF" is rejected here even though Save would
            ' accept it.
            If Not Filename.EndsWith(".tif") Then
                MessageBox.Show("The file cannot be saved." & Chr(13) &
                "Invalid filename specified.", "Save Acquisition", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Filename = String.Empty
            Else
                ' Removes the pair suffix or the extension to get the root. For example,
                ' "D:\img\scan_0.tif" becomes "D:\img\scan", and "scan.tif" becomes "scan". The
                ' root is returned so the caller can set the title from it.
                If Filename.EndsWith("_0.tif") Or Filename.EndsWith("_1.tif") Then
                    Filename = Filename.Substring(0, Filename.Length - 6)
                Else
                    Filename = Filename.Substring(0, Filename.Length - 4)
                End If

                SaveImagePair(Filename, mLeftImage, mRightImage)

                ' The folder of the root is remembered as the next dialog's starting directory.
                UserConfiguration.Singleton.SaveImagePath = IO.Path.GetDirectoryName(Filename)
            End If
        End If

        Return Filename
    End Function

    Private Sub ShrinkToFitContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShrinkToFitEnabled(ShrinkToFitContextMenuItem.Checked)
    End Sub

    Private Sub ShrinkToFitEnabled(ByVal Value As Boolean)
        If Value Then
            annvwrLeft.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.BestFitShrinkOnly
            annvwrRight.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.BestFitShrinkOnly
        Else
            annvwrLeft.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.None
            annvwrRight.AutoZoom = Atalasoft.Imaging.WinControls.AutoZoomMode.None
            annvwrLeft.Zoom = 1.0
            annvwrRight.Zoom = 1.0
            ' At zoom 1 this centres the image: a viewer 800 wide with a 600-wide image gives x =
            ' 100. The Double from / is converted to Integer for Point, and the value is negative
            ' when the image is larger than the viewer.
            annvwrLeft.ScrollPosition = New Point((annvwrLeft.Width - annvwrLeft.Image.Width) / 2, _
                                                  (annvwrLeft.Height - annvwrLeft.Image.Height) / 2)
            annvwrRight.ScrollPosition = New Point((annvwrRight.Width - annvwrRight.Image.Width) / 2, _
                                                  (annvwrRight.Height - annvwrRight.Image.Height) / 2)
        End If
        ' Repaints both viewers so the new zoom and scroll take effect at once.
        annvwrLeft.Refresh()
        annvwrRight.Refresh()
    End Sub

    ''' <summary>
    ''' A click in a viewer, the layout panel or the status strip gives the form focus if it does
    ''' not already have it.
    ''' </summary>
    Private Sub annvwrLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles annvwrLeft.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Private Sub annvwrRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles annvwrRight.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Private Sub TableLayoutPanel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Private Sub StatusStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusStrip1.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The form's own menu takes the same save path as the context menu.
    ''' </summary>
    Private Sub SaveImagePairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImagePairToolStripMenuItem.Click
        PrepSaveImagePair()
    End Sub
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
