' Builds the camera window: the constructor reads the camera resolution, places the
' region-of-interest (ROI) annotation, builds the context and grating menus, sizes the window,
' loads the grating collection and then starts live view. The ROI normally sits alone in the
' viewer's current layer. AccuracyCheckModeEnabled moves it into a group with three calibration
' rectangles and later puts it back. The ROI display mode, the equipment type and the grating
' count decide how the ROI is drawn, which menu items exist and whether the grating button is
' enabled.
Imports System.IO
Imports Directory = System.IO.Directory
Imports System.Runtime.InteropServices
Imports Velmerel.StudioControls.AutoLinearity
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Utility
Imports Atalasoft.Imaging.Annotate
Imports Atalasoft.Imaging
Imports VelmeRel.dotAnnotateExtensions
Imports System.Windows.Forms.Design


Partial Public Class frmCamera
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HideOnClose is only stored here, in mHideOnClose. Live view is started at the end of this
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal HideOnClose As Boolean)
        InitializeComponent()
        mHideOnClose = HideOnClose

        myKeyboardHook = New KeyboardHook


        ' The resolution is cached once and bounds every later ROI, image and window-size
        ' calculation.
        Dim myCam As Drivers.ICameraDriver = DriverMgr.singleton.drv_camera()
        myCameraResolution = myCam.resolution
        Dim myRect As Rectangle

        ' A saved ROI with any edge past the camera frame is replaced by a default. For a
        ' 1280x1024 camera the default is centred and half-size: (320, 256, 640, 512).
        If UserConfiguration.Singleton.RegionOfInterest.Left > myCameraResolution.Width _
        Or UserConfiguration.Singleton.RegionOfInterest.Right > myCameraResolution.Width _
        Or UserConfiguration.Singleton.RegionOfInterest.Top > myCameraResolution.Height _
        Or UserConfiguration.Singleton.RegionOfInterest.Bottom > myCameraResolution.Height Then

            myRect = New Rectangle(CInt(myCameraResolution.Width / 4), _
                                    CInt(myCameraResolution.Height / 4), _
                                    CInt(myCameraResolution.Width / 2), _
                                    CInt(myCameraResolution.Height / 2))

        Else
            myRect = UserConfiguration.Singleton.RegionOfInterest

        End If


        StandardPen = New Pen(Color.FromArgb(72, 243, 3))
        StandardBrush = New SolidBrush(Color.FromArgb(45, 135, 207, 63))

        PartTrackingSearchAreaPen = New Pen(Drawing.Color.Aqua)
        PartTrackingSearchAreaBrush = New SolidBrush(Drawing.Color.FromArgb(40, Drawing.Color.Aqua.R, Drawing.Color.Aqua.G, Drawing.Color.Aqua.B))
        CalibrationPen = New Pen(Color.FromArgb(227, 184, 41))
        CalibrationPen.DashStyle = Drawing2D.DashStyle.Dash
        AccuracyPen = New Pen(Color.FromArgb(227, 184, 41))

        ' Fill mode builds the annotation with a translucent brush and no pen. Outline mode builds
        ' it with the pen only.
        Select Case mROIDisplayMode
            Case ROIDisplayModeValue.Fill
                myRegionOfInterest = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation( _
                                                                New RectangleF(New Point(myRect.X, myRect.Y), _
                                                                New Size(myRect.Width, myRect.Height)), _
                                                                Nothing, StandardBrush)


            Case ROIDisplayModeValue.Outline
                myRegionOfInterest = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation( _
                                                                New RectangleF(New Point(myRect.X, myRect.Y), _
                                                                New Size(myRect.Width, myRect.Height)), _
                                                                StandardPen)

        End Select
        ' CInt rounds the float location and size to whole pixels for the status text.
        tsslROI.Text = "ROI Location: " & CInt(myRegionOfInterest.Location.X).ToString & ", " & CInt(myRegionOfInterest.Location.Y).ToString & _
            "  Size: " & CInt(myRegionOfInterest.Size.Width).ToString & ", " & CInt(myRegionOfInterest.Size.Height).ToString

        ' Keeps the ROI inside the camera frame while it is dragged or resized.
        myRegionOfInterest.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)

        ' The ROI goes into whatever layer is current, and that layer is renamed and kept as
        ' ROISearchAreaLayer.
        With annvwrImageDisplay.Annotations.CurrentLayer
            .Name = "ROISearchArea"
            .Add(myRegionOfInterest)
            ROISearchAreaLayer = annvwrImageDisplay.Annotations.CurrentLayer
        End With

        annvwrImageDisplay.Centered = True

        UpdatePhaseAmplitudeStatusInfo()
        ' The iris setting is pushed as the shutter speed, and the iris status is shown, only when
        ' the camera driver exposes that property.
        If DriverMgr.singleton.drv_camera.global_properties.exists("ShutterSpeed") Then
            DriverMgr.singleton.drv_camera.global_properties("ShutterSpeed").set(UserConfiguration.Singleton.Iris)
            tsslCameraIris.Visible = True
            UpdateCameraIrisStatusInfo()
        End If

        DriverMgr.singleton.drv_camera.ShowSaturatedPixels = UserConfiguration.Singleton.ColorSaturatedPixels
        DriverMgr.singleton.drv_camera.ShowDarkPixels = UserConfiguration.Singleton.ColorDarkPixels
        ' A blank 24-bit image of camera size gives the viewer the correct dimensions before the
        ' first frame arrives.
        annvwrImageDisplay.Image = New AtalaImage(myCameraResolution.Width, myCameraResolution.Height, PixelFormat.Pixel24bppBgr)

        ctxmnuAnnotateViewer = New ContextMenuStrip

        AcquireContextMenuItem = New ToolStripMenuItem("Acquire...", Nothing, _
            New EventHandler(AddressOf AcquireContextMenuItem_Click))
        With AcquireContextMenuItem
            .ShortcutKeys = Keys.F12

        End With
        ShrinkToFitContextMenuItem = New ToolStripMenuItem("Shrink To Fit", Nothing, _
           New EventHandler(AddressOf ShrinkToFitContextMenuItem_Click))
        With ShrinkToFitContextMenuItem
            .CheckOnClick = True
        End With

        FillROIContextMenuItem = New ToolStripMenuItem("Fill ROI", Nothing, _
            New EventHandler(AddressOf FillROIContextMenuItem_Click))
        With FillROIContextMenuItem
            .CheckOnClick = True
            .ShortcutKeys = Keys.F3
        End With
        ' The Fill ROI check mark starts in step with the display mode chosen above.
        If mROIDisplayMode = ROIDisplayModeValue.Fill Then FillROIContextMenuItem.Checked = True

        LiveViewContextMenuItem = New ToolStripMenuItem("Live View", Nothing, _
            New EventHandler(AddressOf LiveViewContextMenuItem_Click))
        With LiveViewContextMenuItem
            .CheckOnClick = True
        End With

        SaveFullFieldImageContextMenuItem = New ToolStripMenuItem("Save Full Field Image...", Nothing, _
            New EventHandler(AddressOf SaveFullFieldImageContextMenuItem_Click))

        SquareROIBoundsContextMenuItem = New ToolStripMenuItem("Square Bounds", Nothing, _
            New EventHandler(AddressOf SquareROIBoundsContextMenuItem_Click))

        ctxmnuAnnotateViewer.Items.Add(AcquireContextMenuItem)
        ctxmnuAnnotateViewer.Items.Add(ShrinkToFitContextMenuItem)
        ctxmnuAnnotateViewer.Items.Add(SquareROIBoundsContextMenuItem)
        ctxmnuAnnotateViewer.Items.Add(FillROIContextMenuItem)
        ctxmnuAnnotateViewer.Items.Add(SaveFullFieldImageContextMenuItem)
        ' Lower-casing makes the platform-name prefix test case-insensitive.
        If AnalysisEngine.singleton.BasePlatform.ToString.ToLower.StartsWith("thermoire") Then
            OpenThermalProfilerContextMenuItem = New ToolStripMenuItem("Open Thermal Profiler...", Nothing, _
           New EventHandler(AddressOf OpenThermalProfilerContextMenuItem_Click))
            ctxmnuAnnotateViewer.Items.Add(OpenThermalProfilerContextMenuItem)
        End If
        annvwrImageDisplay.ContextMenuStrip = ctxmnuAnnotateViewer

        ' The equipment type decides which calibration items the grating button offers. For MP10 a
        ' stored reference is loaded only if its file exists.
        Select Case AnalysisEngine.singleton.Equipment
            Case AnalysisEngine.Equipment_t.MP10
                CalibrateMP10GratingToolStripMenuItem = New ToolStripMenuItem("Calibrate...", Nothing, _
                New EventHandler(AddressOf CalibrateMP10GratingToolStripMenuItem_Click))
                CalibrateMP10GratingToolStripMenuItem.CheckOnClick = True
                tssbGrating.DropDownItems.Add(CalibrateMP10GratingToolStripMenuItem)
                myReferenceFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel\MP10 Surface Measurement\Reference.zenvetra_disp"
                If File.Exists(myReferenceFile) Then
                    Dim myRef As zenvetra_disp = New zenvetra_disp(myReferenceFile)
                    MP10Reference.ReferenceData = myRef.disp
                End If
            Case Else
                CalibrateDAQFringeHeightToolStripMenuItem = New ToolStripMenuItem("Calibrate DAQ Fringe Height", Nothing, _
                            New EventHandler(AddressOf CalibrateDAQFringeHeightToolStripMenuItem_Click))
                CalibrateDAQFringeHeightToolStripMenuItem.CheckOnClick = True
                tssbGrating.DropDownItems.Add(CalibrateDAQFringeHeightToolStripMenuItem)

                CalibrateFringeValueToolStripMenuItem = New ToolStripMenuItem("Calibrate Fringe Value", Nothing, _
                            New EventHandler(AddressOf CalibrateFringeValueToolStripMenuItem_Click))
                tssbGrating.DropDownItems.Add(CalibrateFringeValueToolStripMenuItem)
        End Select

        EditGratingToolStripMenuItem = New ToolStripMenuItem("Edit Parameters...", Nothing, _
            New EventHandler(AddressOf EditGratingToolStripMenuItem_Click))

        ' Editing grating parameters is allowed only when the user can elevate to administrator.
        AdministratorUser = AdministratorCheck.CanElevateToAdmin
        EditGratingToolStripMenuItem.Enabled = AdministratorUser

        tssbGrating.DropDownItems.Add(EditGratingToolStripMenuItem)

        ConfigMgr.singleton.global_properties("PHASE_STEP_SETTLE_TIME").set(UserConfiguration.Singleton.DelayPerPhaseStep.ToString)

        ' Cameras up to 659x494 are shown at full size. Larger ones are scaled by the exact
        ' monitor size. For example, a 1280x1024 camera on a 1680x1050 monitor gives a client area
        ' of 960 x (768 + status bar height).
        If myCameraResolution.Width <= 659 And myCameraResolution.Height <= 494 Then
            Me.ClientSize = New Size(myCameraResolution.Width, myCameraResolution.Height + StatusStrip1.Height)


        Else

            ' Select Case compares Size values for equality, so only the four listed monitor sizes
            ' avoid the half-size fallback.
            Select Case SystemInformation.PrimaryMonitorSize
                Case New Size(1600, 1200), New Size(1920, 1200)  'High resolution widescreen
                    Me.ClientSize = New Size(myCameraResolution.Width, myCameraResolution.Height + StatusStrip1.Height)
                Case New Size(1280, 1024), New Size(1680, 1050) 'Standard resolution widescreen
                    Me.ClientSize = New Size(myCameraResolution.Width * 0.75, StatusStrip1.Height + myCameraResolution.Height * 0.75)
                Case Else
                    Me.ClientSize = New Size(myCameraResolution.Width / 2, StatusStrip1.Height + myCameraResolution.Height / 2)
            End Select
        End If
        ' Centres the scroll position on the difference between the viewer size and the camera
        ' size. A 640-wide viewer and a 1280-wide camera give an X of -320.
        annvwrImageDisplay.ScrollPosition() = New Point((annvwrImageDisplay.Width - myCameraResolution.Width) / 2, (annvwrImageDisplay.Height - myCameraResolution.Height) / 2)
        Dim myGratingCollection As GratingCollection = SurfaceMeasurement.GratingCollection.Singleton

        Dim GratingDataFile As String
        ' DFP equipment jumps straight to live view. It skips grating loading and the grating
        ' status update, and it leaves the grating button enabled.
        Select Case AnalysisEngine.singleton.Equipment
            Case AnalysisEngine.Equipment_t.DFP
                GoTo StartLive
            Case AnalysisEngine.Equipment_t.MP10
                GratingDataFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel\MP10 Surface Measurement\MP10_Gratings.xml"
            Case Else
                GratingDataFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel\Surface Measurement\Gratings.xml"
        End Select

        ' Only a missing file is handled: the data directories are created so later saves have
        ' somewhere to go. The collection then stays empty, so the grating button is disabled. Any
        ' other exception leaves the constructor.
        Try
            myGratingCollection.Load(GratingDataFile)

        Catch fne As IO.FileNotFoundException
            Dim DirectoryPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel"
            If Directory.Exists(DirectoryPath) = False Then Directory.CreateDirectory(DirectoryPath)
            Select Case AnalysisEngine.singleton.Equipment
                Case AnalysisEngine.Equipment_t.MP10
                    DirectoryPath = DirectoryPath & "\MP10 Surface Measurement"
                Case Else
                    DirectoryPath = DirectoryPath & "\Surface Measurement"
            End Select
            If Directory.Exists(DirectoryPath) = False Then Directory.CreateDirectory(DirectoryPath)
        End Try
        If myGratingCollection.Count > 0 Then
            ' The configured serial number picks the grating. Otherwise the first loaded item is
            ' used and its serial is written back to the user configuration. Either way a new
            ' Grating is built from the collection item.
            Dim SelectedGrating As Grating = myGratingCollection.ItemWithSerialNumber(UserConfiguration.Singleton.Grating)
            If SelectedGrating IsNot Nothing Then
                myGrating = New Grating(SelectedGrating)
            Else
                myGrating = New Grating(myGratingCollection.Item(0)) 'assign the first grating
                UserConfiguration.Singleton.Grating = myGrating.SerialNumber
            End If

            UserConfiguration.Singleton.CurrentGrating = myGrating
            ConfigMgr.singleton.Grating = myGrating
            Select Case AnalysisEngine.singleton.Equipment
                Case AnalysisEngine.Equipment_t.MP10
                    ' Sorting happens after selection, so the fallback Item(0) is the first item
                    ' in load order, not in sorted order.
                    myGratingCollection.Sort(GratingCollection.SortByValue.Pitch)
                Case Else
                    myGratingCollection.Sort(GratingCollection.SortByValue.Frequency)
            End Select
        Else
            tssbGrating.Enabled = False
        End If
        UpdateGratingStatusInfo()

StartLive:


        StartLiveView()

        ' The timer is only created and given a 100 ms interval here; nothing in this file starts
        ' it.
        DelayTimer = New System.Windows.Forms.Timer
        DelayTimer.Interval = 100

    End Sub

    ''' <summary>
    ''' Holds Standard or AccuracyCheck as set by AccuracyCheckModeEnabled.
    ''' </summary>
    Public ReadOnly Property Mode() As ModeValue
        Get
            Return mMode
        End Get
    End Property
    ''' <summary>
    ''' Reports the shortcut of AcquireToolStripMenuItem, not that of the F12 context-menu item
    ''' built in the constructor.
    ''' </summary>
    Public ReadOnly Property AcquireShortcut() As Keys
        Get
            Return AcquireToolStripMenuItem.ShortcutKeys
        End Get
    End Property
    ''' <summary>
    ''' True moves the ROI into myGroup with three calibration rectangles. False removes myGroup and
    ''' restores the standalone ROI, which depends on an earlier True having created that group.
    ''' </summary>
    Public Property AccuracyCheckModeEnabled() As Boolean
        Get


        End Get


        Set(ByVal value As Boolean)
            If value = True Then

                ' The ROI's selection state is saved here and restored when the mode is turned
                ' off.
                ROISelected = myRegionOfInterest.Selected

                ' myLocation captures the ROI bounds before the plane positioning call. The ROI is
                ' reassigned from it afterwards, so any change the call makes carries into the
                ' ROI.
                Dim myLocation, myConstraints As RectangleF

                myLocation.Location = myRegionOfInterest.Location
                myLocation.Size = myRegionOfInterest.Size

                myRegionOfInterest.Selected = False
                ' The default RectangleF drops the camera-bound constraint while the ROI is a
                ' group member. The group itself gets that bound below.
                myRegionOfInterest.Constraints = myConstraints
                myRegionOfInterest.Brush = Nothing
                myRegionOfInterest.Pen = AccuracyPen

                ' The ROI is removed from the layer first so it is not present both on its own and
                ' inside the group.
                annvwrImageDisplay.Annotations.CurrentLayer.Remove(myRegionOfInterest)

                calUpperPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperPlane.Pen = AccuracyPen
                calUpperPlane.Brush = Nothing
                calLowerPlane = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calLowerPlane.Pen = AccuracyPen
                calLowerPlane.Brush = Nothing
                ' The combined rectangle gets no pen, so it is not outlined.
                calUpperAndLowerPlanes = New VelmeRel.dotAnnotateExtensions.RectangleAnnotation
                calUpperAndLowerPlanes.Pen = Nothing

                PositionAccuracyCheckPlanes(myLocation)
                myRegionOfInterest.Location = myLocation.Location
                myRegionOfInterest.Size = myLocation.Size

                Dim myCollection As New AnnotationCollection
                myCollection.Add(myRegionOfInterest)
                myCollection.Add(calUpperPlane)
                myCollection.Add(calLowerPlane)
                myCollection.Add(calUpperAndLowerPlanes)

                myGroup = New VelmeRel.dotAnnotateExtensions.GroupAnnotation(myCollection)
                ' Constrains the whole group, ROI and planes together, to the camera frame.
                myGroup.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)

                annvwrImageDisplay.Annotations.CurrentLayer.Add(myGroup)

                myRegionOfInterest.Refresh()
                annvwrImageDisplay.Refresh()

                mMode = ModeValue.AccuracyCheck
                ' Focus returns to the form so its keyboard handling keeps working after the mode
                ' change.
                Me.Focus()
            Else
                ' Undoes the accuracy pen by restoring the pen or brush of the current display
                ' mode.
                Select Case mROIDisplayMode

                    Case ROIDisplayModeValue.Fill
                        myRegionOfInterest.Pen = Nothing
                        myRegionOfInterest.Brush = StandardBrush

                    Case ROIDisplayModeValue.Outline
                        myRegionOfInterest.Pen = StandardPen
                        myRegionOfInterest.Brush = Nothing

                End Select


                ' Restores the camera-frame constraint that was cleared when the ROI joined the
                ' group.
                myRegionOfInterest.Constraints = New RectangleF(0, 0, myCameraResolution.Width, myCameraResolution.Height)
                annvwrImageDisplay.Annotations.CurrentLayer.Remove(myGroup)
                annvwrImageDisplay.Annotations.CurrentLayer.Add(myRegionOfInterest)
                myRegionOfInterest.Selected = ROISelected
                annvwrImageDisplay.Refresh()
                mMode = ModeValue.Standard
                myRegionOfInterest.Refresh()
                myGroup = Nothing
            End If

            ' Repeats the constructor's rule: the grating button is usable only outside accuracy
            ' check and only for DFP or when gratings are loaded. For example, False on non-DFP
            ' equipment with zero gratings still disables it.
            tssbGrating.Enabled = Not value AndAlso _
                (AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.DFP _
                 OrElse SurfaceMeasurement.GratingCollection.Singleton.Count > 0)
            ' The part-tracking form, when one exists, is switched off for the whole accuracy
            ' check.
            If Not myPartTrackingForm Is Nothing Then myPartTrackingForm.FunctionalityEnabled = Not value


        End Set
    End Property

End Class
