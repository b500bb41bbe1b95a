' Shows live left and right views from the DIC camera pair in an MDI child form and starts DIC
' acquisitions from it. The constructor sizes the form from the monitor and camera resolution,
' shows one grabbed pair, builds a shared context menu and starts live view. Live view has the
' camera driver write frames straight into two shared image buffers, and engine events arriving
' through Invoke only refresh the viewers. An acquisition result opens a new frmDICimages window
' beside this form. Engine handlers are subscribed once, on the first live-view start, and removed
' when the form closes.
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.WinControls
Imports VelmeRel
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports System.ComponentModel

Public Class frmDICcameras

    Private myCameraControl As SurfaceMeasurement.frmSimulationSettings
    ''' <summary>
    ''' Still image pair copied out of the camera by GrabImagePair when live view is halted.
    ''' </summary>
    Private myLeftImage As IntensityByte
    Private myRightImage As IntensityByte
    Private mSaveImagePath As String

    Private WithEvents ctxmnuAnnotateViewer As ContextMenuStrip
    Private AcquireContextMenuItem As ToolStripMenuItem
    Private ShrinkToFitContextMenuItem As ToolStripMenuItem
    Private LiveViewContextMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Guards against adding the engine event handlers twice, since StartLiveView runs on every
    ''' re-check of Live View; it also tells FormClosed whether there is anything to remove.
    ''' </summary>
    Private Subscribed As Boolean
    Private myCamera As Drivers.ICameraDriver
    Private mHideOnClose As Boolean

    Sub New(ByVal HideOnClose As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        mHideOnClose = HideOnClose
        myCamera = DriverMgr.singleton.drv_camera

        ' Add any initialization after the InitializeComponent() call.
        Dim Size1to1 As Drawing.Size
        Dim OneToOneShown As Boolean
        Dim SourceRes As Drawing.Size = myCamera.resolution
        ' A 1:1 view counts as fitting when the camera image is at most 659 x 494 pixels.
        Dim OneToOneFitsInWorkspace As Boolean = SourceRes.Width <= 659 And SourceRes.Height <= 494

        ' Picks the viewer size from the primary monitor size. For example, a 1280 x 960 camera on
        ' a 1600 x 1200 monitor does not fit 1:1, so it gets 640 x 480; on a 1280 x 1024 monitor
        ' the same camera gets 0.4 scale, 512 x 384. On any monitor size not listed, Size1to1
        ' stays 0 x 0.
        If (SystemInformation.PrimaryMonitorSize = New Drawing.Size(1600, 1200)) OrElse
            (SystemInformation.PrimaryMonitorSize = New Drawing.Size(1680, 1050)) OrElse
            (SystemInformation.PrimaryMonitorSize = New Drawing.Size(1920, 1200)) Then
            ' OneToOneShown is set only here, so on every other monitor size shrink-to-fit is
            ' switched on at the end of the constructor.
            If OneToOneFitsInWorkspace Then
                Size1to1 = New Drawing.Size(SourceRes.Width, SourceRes.Height)
                OneToOneShown = True
            Else
                Size1to1 = New Drawing.Size(SourceRes.Width / 2, SourceRes.Height / 2)
            End If

        ElseIf SystemInformation.PrimaryMonitorSize = New Drawing.Size(1280, 1024) Then
            If OneToOneFitsInWorkspace Then
                Size1to1 = New Drawing.Size(SourceRes.Width * 0.8, SourceRes.Height * 0.8)
            Else
                Size1to1 = New Drawing.Size(SourceRes.Width * 0.4, SourceRes.Height * 0.4)
            End If

        ElseIf SystemInformation.PrimaryMonitorSize = New Drawing.Size(1024, 768) Then
            If OneToOneFitsInWorkspace Then
                Size1to1 = New Drawing.Size(SourceRes.Width * 0.5, SourceRes.Height * 0.5)
            Else
                Size1to1 = New Drawing.Size(SourceRes.Width * 0.25, SourceRes.Height * 0.25)
            End If
        End If


        ' Two viewers side by side, each with 10 pixels of margin, plus the fixed middle column;
        ' the height adds 62 pixels for the caption and status strip. With 640 x 480 viewers the
        ' form is 1300 plus the column width, by 542.
        Me.Size = New System.Drawing.Size((Size1to1.Width + 10) * 2 + TableLayoutPanel1.ColumnStyles(1).Width,     ' Width
                                          Size1to1.Height + 43 + 19)     ' Height

        ' One pair is grabbed so the viewers show something straight away; StartLiveView later
        ' replaces both images.
        Dim cameraImages As List(Of IntensityByte) = myCamera.grab()

        annvwrLeftCamera.Image = AtalaImage.FromBitmap(cameraImages(0).make_bitmap)
        annvwrRightCamera.Image = AtalaImage.FromBitmap(cameraImages(1).make_bitmap)

        tsslCameraIris.Visible = myCamera.global_properties.exists("ShutterSpeed")
        UpdateCameraIrisStatusInfo()


        DriverMgr.singleton.drv_camera.ShowSaturatedPixels =
                    UserConfiguration.Singleton.ColorSaturatedPixels
        DriverMgr.singleton.drv_camera.ShowDarkPixels =
            UserConfiguration.Singleton.ColorDarkPixels

        ' One context menu serves both viewers, so its checked states apply to the pair as a
        ' whole.
        ctxmnuAnnotateViewer = New ContextMenuStrip

        AcquireContextMenuItem =
            New ToolStripMenuItem("Acquire...", Nothing, AddressOf AcquireContextMenuItem_Click)

        ShrinkToFitContextMenuItem =
            New ToolStripMenuItem("Shrink To Fit", Nothing, AddressOf ShrinkToFitContextMenuItem_Click)
        ShrinkToFitContextMenuItem.CheckOnClick = True

        ' Live view is on from the start; unchecking it halts the cameras and keeps one image pair.
        LiveViewContextMenuItem = New ToolStripMenuItem("Live View", Nothing, AddressOf LiveViewContextMenuItem_Click)
        LiveViewContextMenuItem.CheckOnClick = True
        LiveViewContextMenuItem.Checked = True
        ctxmnuAnnotateViewer.Items.Add(LiveViewContextMenuItem)

        ctxmnuAnnotateViewer.Items.Add(AcquireContextMenuItem)
        ctxmnuAnnotateViewer.Items.Add(ShrinkToFitContextMenuItem)
        annvwrLeftCamera.ContextMenuStrip = ctxmnuAnnotateViewer
        annvwrRightCamera.ContextMenuStrip = ctxmnuAnnotateViewer

        annvwrLeftCamera.Centered = True
        annvwrRightCamera.Centered = True

        Me.StartLiveView()

        ' PerformClick toggles the item's check through CheckOnClick and runs its handler, which
        ' turns shrink-to-fit on.
        If OneToOneShown = False Then
            ShrinkToFitContextMenuItem.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Shows the ShutterSpeed property value as a percentage; when the driver has no such property,
    ''' the label keeps its text and the constructor has already hidden it.
    ''' </summary>
    Sub UpdateCameraIrisStatusInfo()
        If DriverMgr.singleton.drv_camera.global_properties.exists("ShutterSpeed") Then
            tsslCameraIris.Text = "Camera Iris: " & DriverMgr.singleton.drv_camera.global_properties("ShutterSpeed").val_obj & "%"
        End If
    End Sub

    Private Sub AcquireContextMenuItem_Click(sender As Object, e As EventArgs)
        Acquire()
    End Sub

    ''' <summary>
    ''' Order matters: sibling windows are closed first if configured, then the DIC measurement is
    ''' set up, then the engine is asked to acquire. The result comes back later through DAQ_RESULT.
    ''' </summary>
    Private Sub Acquire()
        If UserConfiguration.Singleton.CloseAllWindowsOnAcquire Then CloseAllSiblings()

        VelmeRel.Engine.ConfigMgr.singleton.setup_DIC_measurement()

        AnalysisEngine.singleton.cmdAcquire()

    End Sub

    ''' <summary>
    ''' If the grab throws, the message is shown and the previous pair stays in myLeftImage and
    ''' myRightImage.
    ''' </summary>
    Private Sub GrabImagePair()
        Dim cameraImages As List(Of IntensityByte)

        Try
            cameraImages = DriverMgr.singleton.drv_camera.grab()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        myLeftImage = New IntensityByte(cameraImages(0))
        myRightImage = New IntensityByte(cameraImages(1))

    End Sub


    Private Sub LiveViewContextMenuItem_Click(sender As Object, e As EventArgs)

        If LiveViewContextMenuItem.Checked Then
            Me.StartLiveView()
        Else
            Me.HaltLiveView()
        End If

    End Sub

    ''' <summary>
    ''' Every call allocates two new 24-bit buffers at the camera resolution and hands their raw
    ''' pixel pointers, stride and depth to grabContinuous. The driver then fills them in place,
    ''' which is why the CAMERA_IMAGE handler only refreshes the viewers. The same buffers are also
    ''' set on the shared viewers in Globals.
    ''' </summary>
    Private Sub StartLiveView()
        If Not Subscribed Then
            SubscribeToEngineEvents()
            Subscribed = True
        End If

        Dim myCamera As Engine.Drivers.ICameraDriver = Engine.DriverMgr.singleton.drv_camera()

        ' Live view asks the driver for 5 frames per second.
        myCamera.DesiredFrameRate = 5

        Globals.Singleton.AtalasoftImage1 = New AtalaImage(myCamera.resolution.Width, myCamera.resolution.Height, PixelFormat.Pixel24bppBgr, Color.Transparent)
        Globals.Singleton.AtalasoftImage2 = New AtalaImage(myCamera.resolution.Width, myCamera.resolution.Height, PixelFormat.Pixel24bppBgr, Color.Transparent)

        Dim list As New List(Of IntPtr)
        list.Add(Globals.Singleton.AtalasoftImage1.ImageData)
        list.Add(Globals.Singleton.AtalasoftImage2.ImageData)
        myCamera.grabContinuous(list, Globals.Singleton.AtalasoftImage1.RowStride, Globals.Singleton.AtalasoftImage1.ColorDepth)

        Me.annvwrLeftCamera.Image = Globals.Singleton.AtalasoftImage1
        Globals.Singleton.AnnotateViewer1.Image = Globals.Singleton.AtalasoftImage1
        Me.annvwrRightCamera.Image = Globals.Singleton.AtalasoftImage2
        Globals.Singleton.AnnotateViewer2.Image = Globals.Singleton.AtalasoftImage2

    End Sub

    ''' <summary>
    ''' The camera is halted before GrabImagePair, so the still pair is grabbed outside continuous
    ''' capture.
    ''' </summary>
    Private Sub HaltLiveView()
        Dim myCamera As Engine.Drivers.ICameraDriver = Engine.DriverMgr.singleton.drv_camera()
        myCamera.halt()
        Me.Text = "DIC Cameras"
        GrabImagePair()

    End Sub

    Private Sub ShrinkToFitContextMenuItem_Click(sender As Object, e As EventArgs)
        ShrinkToFitEnabled(ShrinkToFitContextMenuItem.Checked)
    End Sub

    ''' <summary>
    ''' True lets both viewers shrink the image to fit. False shows it at zoom 1.0 and sets the
    ''' scroll position to half the difference between viewer size and camera size. For example, a
    ''' 700-pixel-wide viewer and a 640-pixel camera give X = 30.
    ''' </summary>
    Private Sub ShrinkToFitEnabled(ByVal Value As Boolean)

        Dim myCamera As Engine.Drivers.ICameraDriver = Engine.DriverMgr.singleton.drv_camera()
        Dim CameraX As Integer
        Dim CameraY As Integer

        If Value Then ' Shrink To Fit
            annvwrLeftCamera.AutoZoom = AutoZoomMode.BestFitShrinkOnly
            annvwrRightCamera.AutoZoom = AutoZoomMode.BestFitShrinkOnly
        Else ' Not Shrink To Fit
            annvwrLeftCamera.AutoZoom = AutoZoomMode.None
            annvwrRightCamera.AutoZoom = AutoZoomMode.None
            annvwrLeftCamera.Zoom = 1.0
            annvwrRightCamera.Zoom = 1.0

            CameraX = (annvwrLeftCamera.Width - myCamera.resolution.Width) / 2
            CameraY = (annvwrLeftCamera.Height - myCamera.resolution.Height) / 2
            annvwrLeftCamera.ScrollPosition = New Point(CameraX, CameraY)

            CameraX = (annvwrRightCamera.Width - myCamera.resolution.Width) / 2
            CameraY = (annvwrRightCamera.Height - myCamera.resolution.Height) / 2
            annvwrRightCamera.ScrollPosition = New Point(CameraX, CameraY)
        End If

    End Sub

    ''' <summary>
    ''' Clicking a viewer brings focus back to this form, so it becomes the active MDI child.
    ''' </summary>
    Private Sub annvwrLeftCamera_Click(sender As Object, e As EventArgs) Handles annvwrLeftCamera.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Scrolling either viewer copies its position to the other, so both show the same region of
    ''' their image.
    ''' </summary>
    Private Sub annvwrLeftCamera_ScrollChanged(sender As Object, e As WinControls.ScrollEventArgs) Handles annvwrLeftCamera.ScrollChanged
        annvwrRightCamera.ScrollPosition = annvwrLeftCamera.ScrollPosition
    End Sub

    Private Sub annvwrLeftCamera_Scrolling(sender As Object, e As WinControls.ScrollEventArgs) Handles annvwrLeftCamera.Scrolling
        annvwrRightCamera.ScrollPosition = annvwrLeftCamera.ScrollPosition
    End Sub

    Private Sub annvwrRightCamera_Click(sender As Object, e As EventArgs) Handles annvwrRightCamera.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Private Sub annvwrRightCamera_ScrollChanged(sender As Object, e As WinControls.ScrollEventArgs) Handles annvwrRightCamera.ScrollChanged
        annvwrLeftCamera.ScrollPosition = annvwrRightCamera.ScrollPosition
    End Sub

    Private Sub annvwrRightCamera_Scrolling(sender As Object, e As WinControls.ScrollEventArgs) Handles annvwrRightCamera.Scrolling
        annvwrLeftCamera.ScrollPosition = annvwrRightCamera.ScrollPosition
    End Sub

    ''' <summary>
    ''' These handlers are added to singleton EventMgr events, so they stay attached after the form
    ''' closes unless FormClosed removes them.
    ''' </summary>
    Private Sub SubscribeToEngineEvents()

        AddHandler EventMgr.singleton.DAQ_RESULT, AddressOf Engine_DAQ_RESULT
        AddHandler EventMgr.singleton.ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED
        AddHandler EventMgr.singleton.CAMERA_IMAGE, AddressOf Engine_CAMERA_IMAGE
        AddHandler EventMgr.singleton.FAILURE, AddressOf Engine_FAILURE

    End Sub

    ''' <summary>
    ''' The engine may raise events off the UI thread, so each Engine_ method uses Invoke to run its
    ''' _Handler on the form's thread. While the form is hidden, events are dropped.
    ''' </summary>
    Private Sub Engine_DAQ_RESULT(ByVal e As EventResult)
        If Visible = False Then Exit Sub

        Dim args(0) As Object
        args(0) = e

        Me.Invoke(New EventMgr.DAQ_RESULT_delegate(AddressOf Engine_DAQ_RESULT_Handler), args)

    End Sub

    Private Sub Engine_DAQ_RESULT_Handler(ByVal e As EventResult)

        ' Results that arrive while the thermal profiler runs do not open an image window.
        If ThermalProfiler.singleton.IsRunning Then Exit Sub

        ' The timestamp ends in hours, minutes and seconds with literal h, m and s letters, so it
        ' contains no colons.
        Dim Timestamp As String = DateTime.Now.ToString("yyyy-MM-dd HH\hmm\mss\s")

        ' The new window gets the current iris text and shrink-to-fit state, and becomes a child
        ' of this form's MDI parent.
        Dim x As New frmDICimages(Timestamp, tsslCameraIris.Text, e.Intensity_FullField(0).make_bitmap(), e.Intensity_FullField(1).make_bitmap, ShrinkToFitContextMenuItem.Checked)
        x.MdiParent = MdiParent
        x.Show()

    End Sub

    Private Sub Engine_ENGINE_STATE_CHANGED(ByVal e As EventEngineStateChanged)
        If Me.Visible = False Then Exit Sub

        Dim args(0) As Object
        args(0) = e

        Me.Invoke(New EventMgr.ENGINE_STATE_CHANGED_delegate(AddressOf Engine_ENGINE_STATE_CHANGED_Handler), args)
    End Sub

    Private Sub Engine_ENGINE_STATE_CHANGED_Handler(ByVal e As EventEngineStateChanged)
    End Sub

    Private Sub Engine_FAILURE(ByVal e As EventFailure)
        If Me.Visible = False Then Exit Sub

        Dim args(0) As Object
        args(0) = e

        Me.Invoke(New EventMgr.FAILURE_delegate(AddressOf Engine_FAILURE_Handler), args)

    End Sub

    Private Sub Engine_FAILURE_Handler(ByVal e As EventFailure)
        MessageBox.Show(e.Msg)
    End Sub

    Private Sub Engine_CAMERA_IMAGE(ByVal e As EventCameraImage)
        If Me.Visible = False Then Exit Sub

        Dim args(0) As Object
        args(0) = e

        Me.Invoke(New EventMgr.CAMERA_IMAGE_delegate(AddressOf Engine_CAMERA_IMAGE_Handler), args)
    End Sub

    ''' <summary>
    ''' The driver has already written the new frame into the viewers' buffers, so the viewers only
    ''' need to repaint.
    ''' </summary>
    Private Sub Engine_CAMERA_IMAGE_Handler(ByVal e As EventCameraImage)
        annvwrRightCamera.Refresh()
        annvwrLeftCamera.Refresh()
    End Sub

    Private Sub TableLayoutPanel1_Click(sender As Object, e As EventArgs) Handles TableLayoutPanel1.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Private Sub StatusStrip1_Click(sender As Object, e As EventArgs) Handles StatusStrip1.Click
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Windows message sent when the left mouse button is double-clicked outside the client
        ' area; WParam holds the hit-test code.
        Const WM_NCLBUTTONDBLCLK = &HA3

        Select Case m.Msg
            Case WM_NCLBUTTONDBLCLK  'Double-click in the non-client area.
                Select Case m.WParam.ToInt32()
                    Case 2 'Title bar.
                        '* We ignore this message so that the window is not maximized or restored.
                        Exit Sub
                End Select
        End Select

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' If the form is maximized, for example through its MDI parent, it is put back to normal size
    ''' and both viewers are recentred, as in ShrinkToFitEnabled.
    ''' </summary>
    Private Sub frmDICcameras_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal

            Dim CameraX As Integer
            Dim CameraY As Integer

            CameraX = (annvwrLeftCamera.Width - DriverMgr.singleton.drv_camera.resolution.Width) / 2
            CameraY = (annvwrLeftCamera.Height - DriverMgr.singleton.drv_camera.resolution.Height) / 2
            annvwrLeftCamera.ScrollPosition = New Point(CameraX, CameraY)

            CameraX = (annvwrRightCamera.Width - DriverMgr.singleton.drv_camera.resolution.Width) / 2
            CameraY = (annvwrRightCamera.Height - DriverMgr.singleton.drv_camera.resolution.Height) / 2
            annvwrRightCamera.ScrollPosition = New Point(CameraX, CameraY)

        End If

    End Sub

    ''' <summary>
    ''' Closes every MDI child except fixed and sizable tool windows; this form is included unless
    ''' its own border style is one of those two.
    ''' </summary>
    Private Sub CloseAllSiblings()

        For Each frmClosing As Form In MdiParent.MdiChildren
            Select Case frmClosing.FormBorderStyle
                Case FormBorderStyle.FixedToolWindow
                Case FormBorderStyle.SizableToolWindow
                Case Else
                    frmClosing.Close()
            End Select
        Next

    End Sub

    Private Sub AcquireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcquireToolStripMenuItem.Click

        Acquire()

    End Sub

    ''' <summary>
    ''' Cancels the close only when the MDI parent is closing; any other close goes ahead and
    ''' reaches FormClosed.
    ''' </summary>
    Private Sub frmDICcameras_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.MdiFormClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmDICcameras_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Unsubscribing stops the singleton EventMgr from calling back into this closed form.
        If Subscribed Then
            RemoveHandler EventMgr.singleton.DAQ_RESULT, AddressOf Engine_DAQ_RESULT
            RemoveHandler EventMgr.singleton.ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED
            RemoveHandler EventMgr.singleton.CAMERA_IMAGE, AddressOf Engine_CAMERA_IMAGE
            RemoveHandler EventMgr.singleton.FAILURE, AddressOf Engine_FAILURE
            Subscribed = False
        End If
    End Sub

    ''' <summary>
    ''' Takes both viewers out of the layout panel but does not dispose them.
    ''' </summary>
    Public Sub ReleaseResources()
        TableLayoutPanel1.Controls.Remove(annvwrLeftCamera)
        TableLayoutPanel1.Controls.Remove(annvwrRightCamera)
    End Sub
End Class
