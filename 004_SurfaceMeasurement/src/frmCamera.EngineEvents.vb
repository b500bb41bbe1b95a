' Handles the analysis engine's events for the camera form and opens result windows for acquired
' data. Each Engine_* method runs on the thread that raised the event. Most of them return early
' while the form is hidden, and each marshals the event to a matching *_Handler on the UI thread
' through Invoke, which blocks the raising thread until the handler finishes. The handlers
' re-enable the status strip, image viewer and acquisition menu items when an acquisition ends or
' fails, or when the thermal profiler stops, and they drive the fringe-height calibration dialog.
' StartLiveView subscribes to engine events once and points the camera's continuous grab at a
' shared Atalasoft image shown by both viewers.
Option Strict On

Imports System.Runtime.InteropServices
Imports VelmeRel.Utility
Imports VelmeRel.Timing
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Graphing
Imports VelmeRel.Algorithms
Imports VelmeRel.Graphing.Util
Imports VelmeRel.Graphing.OpenGL
Imports VelmeRel.Utility.Misc
Imports SurfaceMeasurement.TcpServer
Imports VelmeRel.ThermalProfile
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.ImageProcessing.Transforms
Imports Atalasoft.Imaging.ImageProcessing.Correction
Imports Atalasoft.Imaging.Codec
Imports System.Drawing.Imaging
Imports Atalasoft.Imaging.Drawing
Imports Atalasoft.Imaging.ImageProcessing.Segmentation
Imports Atalasoft.Imaging.ImageProcessing.Analysis
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.dotAnnotateExtensions

#Region " Class frmCamera "
''' -----------------------------------------------------------------------------
''' <summary>
''' This class contains all of the methods needed to control the camera used by the
''' surface measurement system.
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class frmCamera
  Inherits System.Windows.Forms.Form

#Region " Methods "

#Region " New "
  ''' <summary>
  ''' Combine a full field intensity image with the phase image to make
  ''' a composite
  ''' </summary>
  ''' <param name="FullFieldIntensity">Analysis full field intensity
  ''' image to display</param>
  Private Function CreateComposite(ByVal FullFieldIntensity As IntensityByte, _
                                   ByVal Phase As PhaseByte) As Image
    ' Draws the phase bitmap onto the intensity bitmap at the phase's offset, so the phase covers
    ' only its own region of the full field. The intensity bitmap itself is the returned
    ' composite, so the caller owns it and must dispose it.
    Dim g As Graphics
    Dim image As Bitmap = FullFieldIntensity.make_bitmap
    g = Graphics.FromImage(image)
    Using PhaseImage As Image = Phase.make_bitmap
      g.DrawImage(PhaseImage, _
          Phase.offset.X, _
          Phase.offset.Y)
    End Using
    ' The phase bitmap was already released by the Using block, and this releases the Graphics,
    ' leaving only the composed bitmap alive.
    g.Dispose()
    Return image
  End Function

  ''' <summary>
  ''' Opens an image window for a bitmap and ROI as a child of this form's MDI parent, giving it
  ''' this form's status strip items. An empty Size keeps the window's default size, and DoEvents
  ''' lets the new window paint before the caller continues.
  ''' </summary>
  Private Sub PhaseWindow(ByVal Title As String, _
                          ByVal Image As Image, _
                          ByVal Items As ToolStripItemCollection, _
                          ByVal ROI As Rectangle, _
                          ByVal Size As Size)
    Dim aFrmImage As New frmImage(Title, StatusStrip1.Items, Image, ROI)
    aFrmImage.MdiParent = Me.MdiParent
    If (Not Size.IsEmpty) Then
      aFrmImage.Size = Size
    End If
    aFrmImage.Show()
    Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Same as the bitmap overload, but the window is built from the phase data object itself instead
  ''' of a rendered image and ROI.
  ''' </summary>
  Private Sub PhaseWindow(ByVal Title As String, _
                          ByVal zenvetraPhase As zenvetra_phase, _
                          ByVal Items As ToolStripItemCollection, _
                          ByVal Size As Size)
    Dim aFrmImage As New frmImage(Title, StatusStrip1.Items, zenvetraPhase)
    aFrmImage.MdiParent = Me.MdiParent
    If (Not Size.IsEmpty) Then
      aFrmImage.Size = Size
    End If
    aFrmImage.Show()
    Application.DoEvents()
  End Sub


  ''' <summary>
  ''' Shows one displacement surface in a 3D window. The window's Data property takes a list, so the
  ''' single surface is wrapped in a one-item list.
  ''' </summary>
  Private Sub SurfaceWindow(ByVal Title As String, _
                            ByVal Footer As String, _
                            ByVal zenvetraDisplacement As zenvetra_disp, _
                            ByVal View As View)
    Dim aLstDisplacement As List(Of zenvetra_disp)
    Dim frmVTK As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.CenterParent, 0)

    frmVTK.ContextMenuFilter = 6
    Dim OpenInSurfaceAnalysisContextMenuItem As New ToolStripMenuItem("&Open in Surface Analysis...")
    frmVTK.ContextMenuStrip.Items.Add(OpenInSurfaceAnalysisContextMenuItem)
    ' The click handler acts on whichever MDI child is active, not on this particular window,
    ' which relies on the menu being opened from the active window.
    AddHandler OpenInSurfaceAnalysisContextMenuItem.Click, AddressOf OpenInSurfaceAnalysisContextMenuItem_Click

    aLstDisplacement = New List(Of zenvetra_disp)
    aLstDisplacement.Add(zenvetraDisplacement)
    frmVTK.Data = aLstDisplacement
    frmVTK.zUnit = zenvetraDisplacement.disp.unit
    ' The unit's lowercased plural name is matched against the lowercased enum member names. Only
    ' mils (0 places) and micrometers (1 place) set decimal places; any other unit keeps the display's default.
    Select Case zenvetraDisplacement.disp.unit.plural_name.ToLower
      Case ApplicationZunits.mils.ToString
        frmVTK.zDecimalPlaces = 0
      Case ApplicationZunits.MicroMeters.ToString.ToLower
        frmVTK.zDecimalPlaces = 1
    End Select
    frmVTK.MdiParent = Me.MdiParent
    frmVTK.HeaderText = AcquisitionTitle
    frmVTK.FooterText = Footer
    frmVTK.View = View
    frmVTK.ShowLateralAxesInPixels = True
    ' Every display property is set before Populate, so the graph is built from the final values,
    ' and the window is only shown after it is populated.
    frmVTK.GraphSize = New Size(861, 551)
    frmVTK.WindowCaption = Title
    frmVTK.Populate()
    frmVTK.Show()

    ' DoEvents lets the newly shown window process its pending messages before Refresh forces a
    ' full repaint.
    Application.DoEvents()
    frmVTK.Refresh()
  End Sub

  Private Sub OpenInSurfaceAnalysisContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    ' Precondition: the active MDI child must be a 3D display window, otherwise the cast throws
    ' InvalidCastException.
    Dim frmVTK As frmVTK3DDisplay = CType(MdiParent.ActiveMdiChild, frmVTK3DDisplay)
    ' The temp file is named after the window caption, so a caption of "Surface 1" gives "Surface
    ' 1.zenvetra_disp" in the user's temp folder.
    Dim DisplacementFile As String = IO.Path.GetTempPath & frmVTK.Text & ".zenvetra_disp"
    frmVTK.SaveData(DisplacementFile)
    ' On success the file is left in place for the launched application to read. On any failure it
    ' is deleted. Only a Win32Exception, which Process.Start raises when it cannot launch the
    ' program, gets a message here, because the not-installed paths already showed their own
    ' message before throwing.
    Try
      OpenInSurfaceAnalysis(DisplacementFile)
    Catch ex As Exception
      If TypeOf ex Is System.ComponentModel.Win32Exception Then
        MessageBox.Show(ex.Message, "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
      If IO.File.Exists(DisplacementFile) Then IO.File.Delete(DisplacementFile)
    End Try
  End Sub

  Private Sub OpenInSurfaceAnalysis(ByVal zenvetraDisplacementFile As String)
    Dim ProcessArguments As String
    Dim SurfaceAnalysisAppFound As Boolean
    Dim SurfaceAnalysisApp As String
    Dim Processes() As Process = Process.GetProcesses

    ' Scans all running processes for one whose name contains "surfaceanalysis" in any letter
    ' case.
    For i As Integer = 0 To Processes.GetUpperBound(0)
      If Processes(i).ProcessName.ToLower.Contains("surfaceanalysis") Then
        SurfaceAnalysisAppFound = True
        Exit For
      End If
    Next

    ' If an instance is already running, SurfaceAnalysis.exe is started directly with -t and the
    ' quoted file path. It is looked for first beside this executable and then under the Program
    ' Files folder.
    If SurfaceAnalysisAppFound Then
      SurfaceAnalysisApp = IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe"
      If Not IO.File.Exists(SurfaceAnalysisApp) Then
        SurfaceAnalysisApp = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\SurfaceAnalysis.exe"
        If Not IO.File.Exists(SurfaceAnalysisApp) Then
          MessageBox.Show("Surface Analysis application not installed.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Error)
          ' A bare exception is thrown so the caller's Catch deletes the temp file without showing
          ' a second message.
          Throw New Exception
        End If
      End If
      Process.Start(SurfaceAnalysisApp, "-t " & Chr(34) & zenvetraDisplacementFile & Chr(34))

    Else

      ' With no instance running, keycheck.exe is preferred as the launcher and receives the
      ' quoted SurfaceAnalysis.exe path as its first argument. For example, it gets
      ' "<dir>\SurfaceAnalysis.exe" -t "<temp>\Surface 1.zenvetra_disp". Without keycheck.exe
      ' beside this executable, SurfaceAnalysis.exe is run directly.
      If IO.File.Exists(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe") Then
        SurfaceAnalysisApp = IO.Path.GetDirectoryName(Application.ExecutablePath) & "\keycheck.exe"
        If IO.File.Exists(SurfaceAnalysisApp) Then
          ProcessArguments = Chr(34) & IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe" & Chr(34) & " -t " & Chr(34) & zenvetraDisplacementFile & Chr(34)
        Else
          SurfaceAnalysisApp = IO.Path.GetDirectoryName(Application.ExecutablePath) & "\SurfaceAnalysis.exe"
          ProcessArguments = "-t " & Chr(34) & zenvetraDisplacementFile & Chr(34)
        End If
      Else
        ' In the Program Files branch only keycheck.exe is checked for existence before it is
        ' launched with the SurfaceAnalysis.exe path and file.
        SurfaceAnalysisApp = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\keycheck.exe"
        If Not IO.File.Exists(SurfaceAnalysisApp) Then
          MessageBox.Show("Surface Analysis application not installed.", "Surface Measurement", MessageBoxButtons.OK, MessageBoxIcon.Error)
          Throw New Exception
        End If
        ProcessArguments = Chr(34) & Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Velmerel\Surface Analysis\SurfaceAnalysis.exe" & Chr(34) & " -t " & Chr(34) & zenvetraDisplacementFile & Chr(34)
      End If
      Process.Start(SurfaceAnalysisApp, ProcessArguments)

    End If
  End Sub

#End Region

#Region " Engine Event Handlers "

#Region " Engine_CAMERA_IMAGE "
  ''' <summary>
  ''' Because Invoke is synchronous, the camera thread waits until the viewer has repainted before
  ''' delivering the next frame event.
  ''' </summary>
  Private Sub Engine_CAMERA_IMAGE(ByVal e As EventCameraImage)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.CAMERA_IMAGE_delegate(AddressOf Engine_CAMERA_IMAGE_Handler), args)
  End Sub

  Private Sub Engine_CAMERA_IMAGE_Handler(ByVal e As EventCameraImage)
    ' The viewer displays the shared image whose buffer the camera fills in StartLiveView, so
    ' repainting shows the latest frame without copying it.
    annvwrImageDisplay.Refresh()
  End Sub

#End Region

#Region " Engine_CAMERA_LIVE_ON "
  Private Sub Engine_CAMERA_LIVE_ON(ByVal e As EventNoData)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.CAMERA_LIVE_ON_delegate(AddressOf Engine_CAMERA_LIVE_ON_Handler), args)
  End Sub

  Private Sub Engine_CAMERA_LIVE_ON_Handler(ByVal e As EventNoData)
    Exit Sub

  End Sub
#End Region

#Region " Engine_DAQ_IMAGE "
  Private Sub Engine_DAQ_IMAGE(ByVal e As EventImage)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.DAQ_IMAGE_delegate(AddressOf Engine_DAQ_IMAGE_Handler), args)
  End Sub

  ''' <summary>
  ''' Makes the ROI fill a translucent version of its current colour: alpha 75 of 255, about 29%
  ''' opacity. For example, a red brush (255,0,0) becomes ARGB(75,255,0,0). The pen colour is used
  ''' when there is no brush.
  ''' </summary>
  Private Sub Engine_DAQ_IMAGE_Handler(ByVal e As EventImage)
    Dim MyBrushColor As Color
    If myRegionOfInterest.Brush IsNot Nothing Then
      ' An existing brush must be a SolidBrush, or this cast throws InvalidCastException.
      With CType(myRegionOfInterest.Brush, SolidBrush)
        MyBrushColor = Color.FromArgb(75, .Color.R, .Color.G, .Color.B)
      End With
    ElseIf myRegionOfInterest.Pen IsNot Nothing Then
      With myRegionOfInterest.Pen
        MyBrushColor = Color.FromArgb(75, .Color.R, .Color.G, .Color.B)
      End With
    End If
    ' The same colour goes to both this form's ROI and the global display ROI, so both viewers
    ' draw it alike, and then the delay timer is started.
    myRegionOfInterest.Brush = New SolidBrush(MyBrushColor)
    Globals.Singleton.DisplayROI.Brush = New SolidBrush(MyBrushColor)
    DelayTimer.Enabled = True
  End Sub
#End Region

#Region " Engine_DAQ_RESULT "
  ''' <summary>
  ''' This wrapper has no visibility check, so it dispatches the result even while the form is
  ''' hidden.
  ''' </summary>
  Private Sub Engine_DAQ_RESULT(ByVal e As EventResult)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.DAQ_RESULT_delegate(AddressOf Engine_DAQ_RESULT_Handler), args)
  End Sub

  Private Sub Engine_DAQ_RESULT_Handler(ByVal e As EventResult)
    ' Live view is restarted only when the camera is not already grabbing continuously, so a
    ' second continuous grab is not started on top of a running one.
    If Not DriverMgr.singleton.drv_camera.GrabbingContinuously Then
      StartLiveView()
    End If
  End Sub
#End Region

#Region " Engine_DAQ_START "
  Private Sub Engine_DAQ_START(ByVal e As EventNoData)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.DAQ_START_delegate(AddressOf Engine_DAQ_START_Handler), args)
  End Sub

  Private Sub Engine_DAQ_START_Handler(ByVal e As EventNoData)
    Exit Sub

  End Sub
#End Region

#Region " Engine_ESTOP "
  Private Sub Engine_ESTOP(ByVal e As EventNoData)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.ESTOP_delegate(AddressOf Engine_ESTOP_Handler), args)
  End Sub

  ''' <summary>
  ''' Precondition: the MDI parent must be the main form, or the cast throws InvalidCastException.
  ''' The same applies to the e-stop clear handler.
  ''' </summary>
  Private Sub Engine_ESTOP_Handler(ByVal e As EventNoData)
    Dim PanelMain As frmMain = CType(Me.MdiParent, frmMain)
    PanelMain.ShowEstop()
  End Sub
#End Region

#Region " Engine_ESTOP_CLEAR "
  Private Sub Engine_ESTOP_CLEAR(ByVal e As EventNoData)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.ESTOP_CLEAR_delegate(AddressOf Engine_ESTOP_CLEAR_Handler), args)
  End Sub

  Private Sub Engine_ESTOP_CLEAR_Handler(ByVal e As EventNoData)
    Dim PanelMain As frmMain = CType(Me.MdiParent, frmMain)
    PanelMain.HideEstop()
  End Sub
#End Region

#Region " Engine_ENGINE_STATE_CHANGED "
  Private Sub Engine_ENGINE_STATE_CHANGED(ByVal e As EventEngineStateChanged)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.ENGINE_STATE_CHANGED_delegate(AddressOf Engine_ENGINE_STATE_CHANGED_Handler), args)
  End Sub

  ''' <summary>
  ''' AcquisitonStarted records that an acquisition began, so an IDLE state re-enables the controls
  ''' only after a real acquisition and not on other idle transitions.
  ''' </summary>
  Private Sub Engine_ENGINE_STATE_CHANGED_Handler(ByVal e As EventEngineStateChanged)
    Select Case e.state
      Case AnalysisEngine.State_t.ACQUIRING_DATA
        AcquisitonStarted = True
      Case AnalysisEngine.State_t.IDLE
        If AcquisitonStarted Then
          ' While the thermal profiler is running the controls stay disabled, and the profiler
          ' state handler restores them later. The flag is cleared in either case.
          If Not ThermalProfiler.singleton.IsRunning Then
            StatusStrip1.Enabled = True
            annvwrImageDisplay.Enabled = True
            AcquireToolStripMenuItem.Enabled = True
            SaveFullFieldImageToolStripMenuItem.Enabled = True
            Cursor = Cursors.Default
          End If
          AcquisitonStarted = False
        End If
    End Select
  End Sub
#End Region

#Region " Engine_FH_CAL_COMPLETE "
  Private Sub Engine_FH_CAL_COMPLETE(ByVal e As EventFHCal)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.FH_CAL_COMPLETE_delegate(AddressOf Engine_FH_CAL_COMPLETE_Handler), args)
  End Sub

  Private Sub Engine_FH_CAL_COMPLETE_Handler(ByVal e As EventFHCal)
    Dim ShutterSpeed As Integer
    ' A shutter speed of -1 is passed to the plot when the camera has no ShutterSpeed property.
    If DriverMgr.singleton.drv_camera.global_properties.exists("ShutterSpeed") Then
      ShutterSpeed = CInt(DriverMgr.singleton.drv_camera.global_properties("ShutterSpeed").val_obj)
    Else
      ShutterSpeed = -1
    End If
    Dim PanelMain As frmMain
    Dim ROI As Rectangle
    Dim Message As String
    ' CInt rounds each single-precision coordinate to the nearest integer, with halves going to
    ' the even value, so 10.5 becomes 10 and 11.5 becomes 12.
    ROI = New Rectangle(CInt(myRegionOfInterest.Location.X), _
                        CInt(myRegionOfInterest.Location.Y), _
                        CInt(myRegionOfInterest.Size.Width), _
                        CInt(myRegionOfInterest.Size.Height))
    ' The plotted point is the computed fringe height paired with the fitted curve's value at that
    ' height.
    myfrmTrackData.ShowDataPlot(New PointF(e.fringe_height, e.curve.eval(e.fringe_height)), myGrating, ShutterSpeed, ROI)
    myfrmTrackData.Focus()
    ' The keyboard hook is removed before the modal question is shown and is not restored in this
    ' handler.
    myKeyboardHook.Unhook()
    Message = "Update the DAQ Fringe Height for the " & myGrating.Frequency.val_as(units.length.inch) & _
              " lpi (S/N " & myGrating.SerialNumber & ") from " & myGrating.FringeHeight.val_as(units.length.mil) & _
              " to " & e.fringe_height & " mils?"
    If MessageBox.Show(myfrmTrackData, Message, "Change DAQ Fringe Height", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
      ' On Yes the grating gets a new id and the new fringe height in mils. The collection entry
      ' with the same serial number is replaced before Save, so the saved collection holds the new
      ' height. Then the configuration, user settings and status display are updated.
      myGrating.regen_id()
      myGrating.FringeHeight = New Single_w_length(e.fringe_height, units.length.mil)
      GratingCollection.Singleton().Item(GratingCollection.Singleton().IndexWithSerialNumber(myGrating.SerialNumber)) = New Grating(myGrating)
      ConfigMgr.singleton.Grating = myGrating
      GratingCollection.Singleton().Save()
      UserConfiguration.Singleton().CurrentGrating = myGrating
      UpdateGratingStatusInfo()
    End If
    ' The controls and main menu are re-enabled whether the user answered Yes or No.
    StatusStrip1.Enabled = True
    annvwrImageDisplay.Enabled = True
    PanelMain = CType(Me.MdiParent, frmMain)
    PanelMain.EnableMainMenu(True)
  End Sub
#End Region

#Region " Engine_FH_CAL_ERROR "
  Private Sub Engine_FH_CAL_ERROR(ByVal e As EventFHCal)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.FH_CAL_ERROR_delegate(AddressOf Engine_FH_CAL_ERROR_Handler), args)
  End Sub

  ''' <summary>
  ''' A calibration error restores the same controls and main menu as a completed calibration,
  ''' without the confirmation dialog.
  ''' </summary>
  Private Sub Engine_FH_CAL_ERROR_Handler(ByVal e As EventFHCal)
    StatusStrip1.Enabled = True
    annvwrImageDisplay.Enabled = True
    Dim PanelMain As frmMain = CType(Me.MdiParent, frmMain)
    PanelMain.EnableMainMenu(True)
  End Sub
#End Region

#Region " Engine_FH_CAL_STATUS "
  Private Sub Engine_FH_CAL_STATUS(ByVal e As EventFHCal)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.FH_CAL_STATUS_delegate(AddressOf Engine_FH_CAL_STATUS_Handler), args)
  End Sub

  ''' <summary>
  ''' Each status event plots the test height against the standard deviation and adds that step's
  ''' image, numbered img_no of img_total, labelled with its height in mils.
  ''' </summary>
  Private Sub Engine_FH_CAL_STATUS_Handler(ByVal e As EventFHCal)
    myfrmTrackData.AddPoint(New PointF(e.test_height, e.stddev))
    myfrmTrackData.AddMeasurement(e.img_no, e.img_total, e.image.make_bitmap, New Single_w_length(e.test_height, units.length.mil))
  End Sub
#End Region

#Region " Engine_FAILURE "
  Private Sub Engine_FAILURE(ByVal e As EventFailure)
    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.FAILURE_delegate(AddressOf Engine_FAILURE_Handler), args)
  End Sub

  Private Sub Engine_FAILURE_Handler(ByVal e As EventFailure)
    ' The failure message is suppressed while the engine is in e-stop, when the e-stop handler is
    ' already showing the main form's indicator.
    If Not AnalysisEngine.singleton.estop Then
      MessageBox.Show(e.Msg, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
    ' As on IDLE, the controls are only restored when the thermal profiler is not running.
    If Not ThermalProfiler.singleton.IsRunning Then
      StatusStrip1.Enabled = True
      annvwrImageDisplay.Enabled = True
      AcquireToolStripMenuItem.Enabled = True
      SaveFullFieldImageToolStripMenuItem.Enabled = True
      Cursor = Cursors.Default
    End If
  End Sub
#End Region

#Region " ThermalProfiler_STATE_CHANGED "
  Private Sub ThermalProfiler_STATE_CHANGED(ByVal e As EventProfilerStateChanged)
    If Not Visible Then Return

    Dim args(0) As Object
    args(0) = e
    Invoke(New EventMgr.PROFILER_STATE_CHANGED_delegate(AddressOf PROFILER_STATE_CHANGED_Handler), args)
  End Sub
  Private Sub PROFILER_STATE_CHANGED_Handler(ByVal e As EventProfilerStateChanged)
    ' All four controls follow the profiler state: disabled while it runs and enabled once it
    ' stops.
    StatusStrip1.Enabled = Not ThermalProfiler.singleton.IsRunning
    annvwrImageDisplay.Enabled = StatusStrip1.Enabled
    AcquireToolStripMenuItem.Enabled = StatusStrip1.Enabled
    SaveFullFieldImageToolStripMenuItem.Enabled = StatusStrip1.Enabled
  End Sub

#End Region

#End Region

  Private Sub StartLiveView()
    ' The Subscribed flag makes engine event subscription happen only once, however often live
    ' view is restarted.
    If Not Subscribed Then
      SubscribeToEngineEvents()
      Subscribed = True
    End If

    Dim cam As ICameraDriver = DriverMgr.singleton.drv_camera
    cam.DesiredFrameRate = 10

    ' Each call allocates a new 24-bit BGR image at the camera's resolution that replaces the
    ' shared image. For a 1280-pixel-wide camera each row holds at least 3840 bytes.
    Globals.Singleton.AtalasoftImage1 = New AtalaImage(cam.resolution.Width, _
                                                       cam.resolution.Height, _
                                                       Atalasoft.Imaging.PixelFormat.Pixel24bppBgr, _
                                                       Color.Transparent)
    ' The camera writes frames straight into this image's buffer, using its row stride and 24-bit
    ' depth, which fits in a Byte.
    cam.grabContinuous(Globals.Singleton.AtalasoftImage1.ImageData, _
                       Globals.Singleton.AtalasoftImage1.RowStride, _
                       CByte(Globals.Singleton.AtalasoftImage1.ColorDepth))

    ' Both viewers are pointed at the same image, so every grabbed frame appears in each of them
    ' without copying.
    annvwrImageDisplay.Image = Globals.Singleton.AtalasoftImage1
    Globals.Singleton.AnnotateViewer1.Image = Globals.Singleton.AtalasoftImage1
  End Sub

  ' HaltLiveView
  '
  ' Description : This routine calls the camera halt method
  ' ReturnValue : None
  ' Parameters  : None
  Private Sub HaltLiveView()
    ' Stops the camera grab. After this, GrabbingContinuously is what lets the result handler
    ' decide to restart live view.
    DriverMgr.singleton.drv_camera.halt()
  End Sub

#End Region

#Region " Private Members "

#Region " Variables "

#End Region

#Region " Properties "

#End Region

#End Region

#Region " Public Interface "

#Region " Constants "

#End Region

#Region " Variables "

#End Region

#Region " Properties "
#End Region

#Region " New "

#End Region

#Region " Methods "

#End Region

#End Region

End Class
#End Region
