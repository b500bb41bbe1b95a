' Drives measurement acquisition and region-of-interest editing for the camera form. Acquire
' checks MP10 calibration and resets form state such as engine subscription, sibling windows,
' tracked-part overlays and the stored phase. It then picks a filter list and capture rectangle
' from mMode, configures the measurement through ConfigMgr, locks the UI and starts the engine;
' any mode outside the listed measurement modes instead opens a brightness window and starts
' fringe-height calibration. ROI edits from the annotation events, the ROI dialog or squaring are
' written to UserConfiguration and pushed to the part tracker's first search area, and changes
' that alter what was measured call ClearPhase. Saving the full field halts the camera, burns
' overlay layers into the image, saves by extension and restarts live view.
Option Explicit On
Option Strict Off

Imports VelmeRel.Utility
Imports VelmeRel.Engine
Imports Velmerel.StudioControls

Imports System.Windows.Forms
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.dotAnnotateExtensions
Imports Atalasoft.Imaging.WinControls
Imports Atalasoft.Imaging

Partial Public Class frmCamera
    Inherits System.Windows.Forms.Form

#Region "Fields"
#Region "Part Tracking"
#End Region

#Region "Fill Non-Selected"
#End Region

#Region "Calibration Variables"
#End Region

#Region "Form Child/Parent Tracking"
#End Region

#Region "Calibration Planes"
#End Region

#Region "Selection Groups"
#End Region

#End Region

#Region "IMaging Commands"


    ''' <summary>
    ''' The capture rectangle depends on mMode. Standard mode uses the ROI, or a 1x1 rectangle at
    ''' the origin when part tracking is active. The reference-plane mode uses the ROI.
    ''' Accuracy-check and fringe-calibration modes use the combined calibration-plane bounds. The
    ''' controls disabled before cmdAcquire are not re-enabled anywhere in this method.
    ''' </summary>
    Public Sub Acquire(Optional ByVal SpecializedPartTrackingFunction As SpecializedPartTrackingFunctionValue = SpecializedPartTrackingFunctionValue.DoNothing)
        ' SurfaceMeasurement is the application used to acquire measurements
        ' this command can be invoked from the event handlers in the MdiChildForm with the menu
        ' bar, the toolstrip, or context menus.

        If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10 Then
            ' With no MP10 reference data, only the reference-plane and MP10 fringe-calibration
            ' modes may continue. Every other mode shows the error and returns before any form
            ' state is touched.
            If MP10Reference.ReferenceData Is Nothing Then
                'MP10 requires a reference plane
                Select Case mMode
                    Case ModeValue.AcquireMP10ReferencePlane
                        'do nothing
                    Case ModeValue.CalibrateMP10FringeValue
                        'do nothing
                    Case Else
                        MessageBox.Show( _
                            "Acquistion cannot be performed - the grating has not been calibrated.", _
                            "MP10 Surface Measurement", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
                        Exit Sub
                End Select
            End If
        End If

        ' The Subscribed flag keeps SubscribeToEngineEvents to one call per form; the flag is set
        ' only after the call returns.
        If Not Subscribed Then
            SubscribeToEngineEvents()
            Subscribed = True
        End If

        ' Reference-plane acquisition closes sibling windows whatever the user's
        ' CloseAllWindowsOnAcquire setting is.
        If UserConfiguration.Singleton.CloseAllWindowsOnAcquire Or mMode = ModeValue.AcquireMP10ReferencePlane Then
            CloseAllSiblings()
        End If

        myRegionOfInterest.Selected = False

        Dim FilterList As List(Of Filters.IFilter)

        Select Case mMode
            Case ModeValue.Standard, _
                    ModeValue.AccuracyCheck, _
                    ModeValue.AcquireMP10ReferencePlane, _
                    ModeValue.CalibrateMP10FringeValue, _
                    ModeValue.CalibrateFringeValue

                ' Overlays from the previous tracking run are cleared and unlocked before a new
                ' acquisition fills them again.
                If TrackedPartsLayer IsNot Nothing Then
                    TrackedPartsLayer.Clear()
                    TrackedPartsLayer.Unlock()
                End If

                ' Any stored phase result is detached from the annotations now, because a new
                ' measurement replaces it.
                If PhaseInMemory Then
                    ClearPhase()
                End If

                Me.Cursor = Cursors.WaitCursor

                FilterList = New List(Of VelmeRel.Algorithms.Filters.IFilter)

                ' LSFRotate is added only for non-MP10 equipment in Standard mode. Accuracy-check,
                ' reference-plane and calibration modes get an empty filter list.
                If AnalysisEngine.singleton.Equipment <> AnalysisEngine.Equipment_t.MP10 And mMode = ModeValue.Standard Then
                    FilterList.Add(New VelmeRel.Algorithms.Filters.LSFRotate)
                End If

                Dim roi As Rectangle

                ' Worked case: in Standard mode with no part tracking form and an ROI at (40, 30)
                ' sized 200x150, roi becomes (40, 30, 200, 150).
                Select Case mMode
                    Case ModeValue.Standard
                        If myPartTrackingForm IsNot Nothing Then
                            Select Case SpecializedPartTrackingFunction
                                ' This branch returns without acquiring. The model takes the
                                ' current ROI size, so a 200x150 ROI gives a 200x150 rectangle
                                ' model. The first model is selected and the search area is
                                ' refreshed.
                                Case SpecializedPartTrackingFunctionValue.AcquireRectangleModel
                                    ' The acquisition of a sample model for the Part Tracking Sysyem is being specialized 
                                    ' in this case to acquire only a part tracking model.
                                    myPartTrackingForm.SetRectangleModel(New Size(myRegionOfInterest.Size.Width, myRegionOfInterest.Size.Height))
                                    myPartTrackingForm.SelectedModelIndex = 0 ' default to the first model
                                    UpdateSearchArea()
                                    myPartTrackingForm.Focus()
                                    Exit Sub
                                ' This case has no statements, so control leaves the Select and
                                ' takes the full ROI rectangle assigned below.
                                Case SpecializedPartTrackingFunctionValue.AcquireImageModel
                                    'not implemented
                                Case SpecializedPartTrackingFunctionValue.TrackParts
                                    ' Here we specialize the acquisition to be a part alignment function.  
                                    ' Although we acquire a standard measurement, 
                                    ' the only analysis step performed is to adjust the position of the 
                                    ' regions of interest
                                    roi = New Rectangle(0, 0, 1, 1)
                                    ' GoTo skips the full-ROI assignment, so the measurement is
                                    ' set up with the 1x1 rectangle.
                                    GoTo Acquire
                                Case SpecializedPartTrackingFunctionValue.DoNothing
                                    ' With part tracking disabled, DoNothing falls through to the
                                    ' full ROI rectangle below.
                                    If myPartTrackingForm.PartTrackingEnabled Then
                                        roi = New Rectangle(0, 0, 1, 1)
                                        GoTo Acquire
                                    End If
                                Case Else
                                    ' Here roi has not been assigned. Rectangle is a structure, so
                                    ' it holds its default of zero location and zero size.
                                    GoTo Acquire
                            End Select
                        End If
                        roi = New Rectangle(myRegionOfInterest.Location.X, _
                                            myRegionOfInterest.Location.Y, _
                                            myRegionOfInterest.Size.Width, _
                                            myRegionOfInterest.Size.Height)
                    Case ModeValue.AcquireMP10ReferencePlane
                        ' The wizard's reference plane is reset before the new reference is
                        ' captured.
                        myMP10CalibrationWizard.ResetReferencePlane()
                        roi = New Rectangle(myRegionOfInterest.Location.X, _
                                            myRegionOfInterest.Location.Y, _
                                            myRegionOfInterest.Size.Width, _
                                            myRegionOfInterest.Size.Height)
                    Case ModeValue.AccuracyCheck, ModeValue.CalibrateMP10FringeValue, ModeValue.CalibrateFringeValue
                        ' calUpperAndLowerPlanes is the bounding rectangle laid out by
                        ' PositionAccuracyCheckPlanes.
                        roi = New Rectangle(calUpperAndLowerPlanes.Location.X, _
                                            calUpperAndLowerPlanes.Location.Y, _
                                            calUpperAndLowerPlanes.Size.Width, _
                                            calUpperAndLowerPlanes.Size.Height)
                End Select
' Every Standard-mode branch that does not return, including the GoTo jumps, joins the other
' measurement modes here.
Acquire:
                ' The user's amplitude threshold is applied only in Standard mode with
                ' PhaseAmplitude on. Every other case passes a threshold of 0.
                If UserConfiguration.Singleton.PhaseAmplitude And mMode = ModeValue.Standard Then
                    ConfigMgr.singleton.setup_measurement("DAQ", roi, UserConfiguration.Singleton.PhaseAmplitudeThreshold, FilterList, Nothing, UserConfiguration.Singleton.PhaseAlgorithm)
                Else
                    ConfigMgr.singleton.setup_measurement("DAQ", roi, 0, FilterList, Nothing, UserConfiguration.Singleton.PhaseAlgorithm)
                End If

                'disallow concurrent changes to measurement parameters
                StatusStrip1.Enabled = False
                annvwrImageDisplay.Enabled = False
                AcquireToolStripMenuItem.Enabled = False 'Locks out user from acquiring data; done in case GUI subscription fails
                SaveFullFieldImageToolStripMenuItem.Enabled = False
                ' setup_measurement must come before cmdAcquire so the command runs with the
                ' rectangle, filters and threshold chosen above.
                AnalysisEngine.singleton.cmdAcquire()

                ' The requested specialization is recorded only after the command is issued, for
                ' code that reads mSpecializedPartTrackingFunction afterwards.
                mSpecializedPartTrackingFunction = SpecializedPartTrackingFunction

            Case Else
                ' This branch serves every mode not listed above. It hooks the keyboard only if it
                ' is not already hooked, then runs fringe-height calibration instead of a
                ' measurement.
                If Not myKeyboardHook.Hooked Then myKeyboardHook.Hook()

                'open new window and renane it brightness
                myfrmTrackData = New frmBrightnessStdDev()
                myfrmTrackData.MdiParent = Me.MdiParent
                ' The escaped h, m and s are literal unit letters, so the time part of the title
                ' has no colons.
                myfrmTrackData.Text = myfrmTrackData.Text + " " + Date.Now.ToString("yyyy-MM-dd HH\hmm\mss\s")
                myfrmTrackData.Show()
                Me.Focus()

                ' The theoretical fringe height copies the grating pitch's value and unit.
                TheorecticalFringeHeight = New Single_w_length(myGrating.Pitch.val, myGrating.Pitch.unit)

                Dim roi As New Rectangle(myRegionOfInterest.Location.X, _
                                    myRegionOfInterest.Location.Y, _
                                    myRegionOfInterest.Size.Width, _
                                    myRegionOfInterest.Size.Height)

                annvwrImageDisplay.Enabled = False
                StatusStrip1.Enabled = False

                ' MdiParent is treated as frmMain, and its main menu stays disabled while
                ' calibration runs.
                Dim mdi As frmMain = Me.MdiParent

                mdi.EnableMainMenu(False)

                ' The calibration is given the ROI rectangle as its area.
                AnalysisEngine.singleton.cmdFHCal(TheorecticalFringeHeight, 50, 11, roi)

        End Select
        ' Configuration is saved on every path that reaches this point. The early returns for the
        ' MP10 error and the rectangle model skip it.
        UserConfiguration.Singleton.Save()
    End Sub


#End Region

    ''' <summary>
    ''' Detaches the phase image from the ROI annotation and, when it exists, from the
    ''' calibration-plane annotation. Resetting PhaseInMemory lets callers check it before calling
    ''' again.
    ''' </summary>
    Private Sub ClearPhase()
        If calUpperAndLowerPlanes IsNot Nothing Then CType(calUpperAndLowerPlanes, IAnnotation).image = Nothing
        CType(myRegionOfInterest, IAnnotation).image = Nothing
        PhaseInMemory = False
    End Sub

    ''' <summary>
    ''' The dialog filter is built from the type list, for example "Bitmap Files (*.bmp)|*.bmp|JPEG
    ''' Files (*.jpg)|*.jpg" once the trailing separator is removed.
    ''' </summary>
    Private Sub LaunchSaveFullFieldImageDialog()
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.ShowHelp = False
        SaveFileDialog.Title = "Save Full Field Image"
        SaveFileDialog.OverwritePrompt = True

        ' Used for initialization
        SaveFileDialog.InitialDirectory = mSaveImagePath
        SaveFileDialog.FileName = ""

        Dim filter As String
        Dim fileTypes As New List(Of FileType)
        With fileTypes
            .Add(New FileType("bmp", "Bitmap"))
            .Add(New FileType("jpg", "JPEG"))
        End With
        For Each ft As FileType In fileTypes
            filter &= String.Format("{0} Files (*.{1})|*.{1}|", ft.Description, ft.Extension)
        Next
        'Be certain to remove the last | (seperator) character
        filter = filter.Remove(filter.Length - 1, 1)
        SaveFileDialog.Filter = filter
        ' FilterIndex is 1-based, so a stored format of "jpg" matches list index 1 and preselects
        ' filter 2.
        Dim previous_format As String = UserConfiguration.Singleton.ExportImageFileFormat.ToLower
        Dim i As Integer
        For i = 0 To fileTypes.Count - 1
            If fileTypes(i).Extension.ToLower.Contains(previous_format) Then
                SaveFileDialog.FilterIndex = i + 1
                Exit For
            End If
        Next
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim FullyQualifiedFilename As String
            FullyQualifiedFilename = SaveFileDialog.FileName
            ' The typed extension must match the selected filter. For example, "scan.bmp" saved
            ' with the JPEG filter selected is rejected, even though bmp is supported.
            If System.IO.Path.GetExtension(FullyQualifiedFilename).ToLower <> "." & fileTypes(SaveFileDialog.FilterIndex - 1).Extension.ToLower Then
                MessageBox.Show( _
                    "The file cannot be saved." & vbCr & _
                        "Invalid filename specified.", _
                    "Save Full Field", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Exit Sub
            End If
            Try
                SaveFullFieldImage(FullyQualifiedFilename)
            Catch ex As Exception
                MessageBox.Show( _
                    "The file cannot be saved." & vbCr & _
                        ex.Message, _
                    "Save Full Field", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The folder and format are stored only after the save succeeds, so a failed save
            ' leaves the previous preferences intact.
            UserConfiguration.Singleton.SaveImagePath = IO.Path.GetDirectoryName(FullyQualifiedFilename)

            ' Store the extension without the leading "."
            Dim user_extension As String = System.IO.Path.GetExtension(FullyQualifiedFilename)
            ' GetExtension returns the dot with the extension, so ".bmp" is stored as "bmp". That
            ' form matches the comparison used to preselect the filter next time.
            If user_extension.StartsWith(".") Then user_extension = user_extension.Substring(1)
            UserConfiguration.Singleton.ExportImageFileFormat = user_extension
            UserConfiguration.Singleton.Save()
        End If
    End Sub


    ''' <summary>
    ''' The camera is halted so the displayed image stays fixed while the annotation layers are
    ''' burned into it and the file is written.
    ''' </summary>
    Private Sub SaveFullFieldImage(ByVal Filename As String)
        DriverMgr.singleton.drv_camera.halt()
        Try
        ' Burn Annotations
        annvwrImageDisplay.Burn(ROISearchAreaLayer)
        ' The tracked-parts layer is burned only when it exists and holds at least one annotation.
        If TrackedPartsLayer IsNot Nothing AndAlso TrackedPartsLayer.Count > 0 Then annvwrImageDisplay.Burn(TrackedPartsLayer)
        ' Save the File, picking the format from the file extension

        Dim ImageType As Atalasoft.Imaging.Codec.ImageType
        Dim myProgressEventHandler As ProgressEventHandler

        ' The codec is chosen from the lowercase extension, so "Scan.JPG" is saved as JPEG.
        Select Case IO.Path.GetExtension(Filename).ToLower
            Case ".bmp"
                ImageType = Atalasoft.Imaging.Codec.ImageType.Bmp
            Case ".jpg"
                ImageType = Atalasoft.Imaging.Codec.ImageType.Jpeg
            ' An unsupported extension throws after the camera has been halted; StartLiveView
            ' still runs in the Finally block. The same holds if Save throws.
            Case Else
                Throw New System.Exception("The specified image file format is not currently supported.")
        End Select
        annvwrImageDisplay.Image.Save(Filename, ImageType, myProgressEventHandler)
        Finally
            ' Restart Live-View.  
            StartLiveView()
        End Try
    End Sub

    ''' <summary>
    ''' Squares the ROI to its shorter side while keeping its location. A 300x200 ROI becomes
    ''' 200x200.
    ''' </summary>
    Private Sub SquareROIBounds()

        'Resize the ROI to be a square
        If myRegionOfInterest.Size.Width <= myRegionOfInterest.Size.Height Then
            myRegionOfInterest.Size = New Drawing.SizeF(myRegionOfInterest.Size.Width, myRegionOfInterest.Size.Width)
        Else
            myRegionOfInterest.Size = New Drawing.SizeF(myRegionOfInterest.Size.Height, myRegionOfInterest.Size.Height)
        End If
        myRegionOfInterest.Refresh()        ' Refresh annotation
        annvwrImageDisplay.Refresh()        ' Refresh viewer

        ' Update thing accoriding to new geometry
        myRegionOfInterest_Change(New Object, New EventArgs)
        UserConfiguration.Singleton.RegionOfInterest = New Rectangle(myRegionOfInterest.Location.X, _
                                                                     myRegionOfInterest.Location.Y, _
                                                                     myRegionOfInterest.Size.Width, _
                                                                     myRegionOfInterest.Size.Height)
    End Sub

    ''' <summary>
    ''' Has an effect only when the part tracking form exists and tracking is enabled. The ROI pixel
    ''' bounds are converted to percentages of the camera resolution and replace search area 0.
    ''' </summary>
    Private Sub UpdateSearchArea()
        If myPartTrackingForm Is Nothing Then Exit Sub
        If Not myPartTrackingForm.PartTrackingEnabled Then Exit Sub

        Dim searchArea As RectangleF = VelmeRel.PartTracking.frmPartTracker.AbsolutePixelsToPercentageBounds(New Rectangle(myRegionOfInterest.Location.X, myRegionOfInterest.Location.Y, myRegionOfInterest.Size.Width, myRegionOfInterest.Size.Height), myCameraResolution)
        myPartTrackingForm.PartTracker.SearchArea(0) = New VelmeRel.PartTracking.PartTracker.SearchAreaSettings(searchArea)

    End Sub

#Region "ROI Modifications"
    Private Sub myRegionOfInterest_Moved(ByVal Sender As Object, ByVal e As System.Drawing.RectangleF) Handles myRegionOfInterest.Moved
        ' The moved bounds arrive as floating-point values and are rounded to whole pixels before
        ' being stored, so an X of 10.6 is saved as 11.
        UserConfiguration.Singleton.RegionOfInterest = Rectangle.Round(e)
        UpdateSearchArea()
    End Sub
    ''' <summary>
    ''' One handler serves both Move and Resize. Any geometry change invalidates the stored phase
    ''' and rewrites the ROI status label.
    ''' </summary>
    Private Sub myRegionOfInterest_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles myRegionOfInterest.Move, myRegionOfInterest.Resize
        If PhaseInMemory Then ClearPhase()
        tsslROI.Text = "ROI Location: " & myRegionOfInterest.Location.X.ToString & ", " & myRegionOfInterest.Location.Y.ToString & "  Size: " & myRegionOfInterest.Size.Width.ToString & ", " & myRegionOfInterest.Size.Height.ToString
    End Sub
    Private Sub myRegionOfInterest_Resized(ByVal Sender As Object, ByVal e As System.Drawing.RectangleF) Handles myRegionOfInterest.Resized
        UserConfiguration.Singleton.RegionOfInterest = Rectangle.Round(e)
        UpdateSearchArea()
    End Sub
#End Region
#Region "Phase Amplitude Threshold Selection"
    ''' <summary>
    ''' The dialog starts with the saved enable flag and threshold. Only OK applies them, refreshes
    ''' the status info, clears any stored phase and saves the configuration.
    ''' </summary>
    Private Sub tsslPhaseAmplitude_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsslPhaseAmplitude.Click
        Dim frmPhaseAmplitude As IfrmPhaseAmplitude = New frmPhaseAmplitude
        frmPhaseAmplitude.Enabled = UserConfiguration.Singleton.PhaseAmplitude
        frmPhaseAmplitude.Threshold = UserConfiguration.Singleton.PhaseAmplitudeThreshold
        If frmPhaseAmplitude.ShowDialog = Windows.Forms.DialogResult.OK Then
            UserConfiguration.Singleton.PhaseAmplitude = frmPhaseAmplitude.Enabled
            UserConfiguration.Singleton.PhaseAmplitudeThreshold = frmPhaseAmplitude.Threshold
            UpdatePhaseAmplitudeStatusInfo()
            If PhaseInMemory Then ClearPhase()
            UserConfiguration.Singleton.Save()
        End If
    End Sub
#End Region

#Region "Toolstrip"
    ''' <summary>
    ''' The ROI dialog is refused in the MP10 reference-plane and MP10 fringe-calibration modes.
    ''' When a selection group exists, the dialog edits the group's bounds instead of the ROI's.
    ''' </summary>
    Private Sub tsslROI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsslROI.Click
        ' Launch the ROI GUI and Modify
        Select Case mMode
            Case ModeValue.AcquireMP10ReferencePlane, ModeValue.CalibrateMP10FringeValue
                Exit Sub
        End Select
        Dim frm As IfrmROI
        frm = New frmRegionOfInterest
        If myGroup IsNot Nothing Then
            frm.Location = Point.Round(myGroup.Location)
            frm.Size = Size.Round(myGroup.Size)
        Else
            frm.Location = Point.Round(myRegionOfInterest.Location)
            frm.Size = Size.Round(myRegionOfInterest.Size)
        End If
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If myGroup IsNot Nothing Then
                myGroup.Location = frm.Location
                myGroup.Size = frm.Size
            Else
                ' The size is set to 1x1 first, then the location, then the final size. This way
                ' the rectangle at the new location is minimal until the dialog's size is applied.
                myRegionOfInterest.Size = New SizeF(1, 1)
                myRegionOfInterest.Location = frm.Location
                myRegionOfInterest.Size = frm.Size
            End If
            If PhaseInMemory Then ClearPhase()

            ' The dialog's values are stored whether they were applied to the group or to the ROI.
            UserConfiguration.Singleton.RegionOfInterest = New Rectangle(frm.Location, frm.Size)
            UserConfiguration.Singleton.Save()

            UpdateSearchArea()
        End If
    End Sub

    ''' <summary>
    ''' Works only in Standard mode, and ignores clicks on the drop-down arrow. A chooser appears
    ''' only when at least two gratings share the equipment's definition type.
    ''' </summary>
    Private Sub tssbGrating_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbGrating.Click
        If mMode <> ModeValue.Standard Then Exit Sub
        If tssbGrating.DropDownButtonPressed Then Exit Sub

        Dim definedby As Grating.GratingDefinition
        Select Case AnalysisEngine.singleton.Equipment
            Case AnalysisEngine.Equipment_t.MP10
                definedby = Grating.GratingDefinition.MP10Precalibrated
            Case Else
                definedby = Grating.GratingDefinition.FringeSpaces
        End Select

        Dim gratings As List(Of Grating) = GratingCollection.Singleton.FindAllDefinedBy(definedby)
        If gratings.Count < 2 Then Exit Sub

        Dim frm As New frmGrating
        With frm
            .Gratings = GratingCollection.Singleton
            .SelectedGrating = myGrating
            .DefineBy = definedby
        End With

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Selecting the grating already in use changes nothing and saves nothing.
            If myGrating.SerialNumber = frm.SelectedGrating.SerialNumber Then
                Exit Sub
            End If

            ' A new Grating is built from the selection and the same object is given to ConfigMgr
            ' and to UserConfiguration.CurrentGrating.
            myGrating = New Grating(frm.SelectedGrating)
            ConfigMgr.singleton.Grating = myGrating
            UserConfiguration.Singleton.CurrentGrating = myGrating
            UpdateGratingStatusInfo()
            If PhaseInMemory Then ClearPhase()

            UserConfiguration.Singleton.Grating = myGrating.SerialNumber
            UserConfiguration.Singleton.Save()

            ' On MP10 equipment, changing the grating clears the MP10 reference and offers to run
            ' the calibration wizard through its menu item.
            If AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10 Then
                ClearMP10Reference()
                If MessageBox.Show( _
                    "This grating requires calibration before it can be used for acquisition." & vbCr & "Launch calibration wizard?", _
                    "MP10 Surface Measurement", _
                    MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                    CalibrateMP10GratingToolStripMenuItem.PerformClick()
                End If

            End If

        End If
    End Sub
#End Region

#Region "Context Menu"
#Region "Context Menu - Fill Style"
    ''' <summary>
    ''' The Checked state chooses between fill and outline. Fill sets a brush with no pen, and
    ''' outline sets a pen with no brush. The part-tracking colours are used while tracking is
    ''' enabled.
    ''' </summary>
    Private Sub FillROIContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not FillROIContextMenuItem.Enabled Then Exit Sub

        Dim br As Brush
        Dim pen As Pen

        If myPartTrackingForm IsNot Nothing AndAlso myPartTrackingForm.PartTrackingEnabled Then
            pen = PartTrackingSearchAreaPen
            br = PartTrackingSearchAreaBrush
        Else
            pen = StandardPen
            br = StandardBrush
        End If

        If FillROIContextMenuItem.Checked Then
            mROIDisplayMode = ROIDisplayModeValue.Fill
            myRegionOfInterest.Brush = br
            myRegionOfInterest.Pen = Nothing
        Else
            mROIDisplayMode = ROIDisplayModeValue.Outline
            myRegionOfInterest.Brush = Nothing
            myRegionOfInterest.Pen = pen
        End If

        myRegionOfInterest.Refresh()
        annvwrImageDisplay.Refresh()
    End Sub
#End Region
#Region "Context Menu - Zoom Item"
    Private Sub ShrinkToFitContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When the item is unchecked, the view returns to zoom 1 and the client area is sized to
        ' the camera resolution plus the status strip. A 640x480 camera with a 22-pixel strip
        ' gives 640x502.
        If ShrinkToFitContextMenuItem.Checked Then
            annvwrImageDisplay.AutoZoom = 2
        Else
            annvwrImageDisplay.AutoZoom = 0
            annvwrImageDisplay.Zoom = 1
            Me.ClientSize = New Size( _
                myCameraResolution.Width, _
                myCameraResolution.Height + StatusStrip1.Height)
        End If
        annvwrImageDisplay.Refresh()
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Splits a rectangle into an upper and a lower plane and sets the combined bounds. For a
    ''' rectangle (0, 0, 100, 200): the upper plane is (10, 20, 80, 60) and the lower plane is (10,
    ''' 120, 80, 60). The combined rectangle starts at (10, 20) and is 80 wide by 180 − 20 = 160
    ''' high.
    ''' </summary>
    Private Sub PositionAccuracyCheckPlanes(ByVal Rectangle As RectangleF)
        Dim newLoc As RectangleF
        Dim newSize As RectangleF
        newSize = New RectangleF
        newSize.X = 0.1 * Rectangle.Size.Width + Rectangle.Location.X
        newSize.Y = 0.1 * Rectangle.Size.Height + Rectangle.Location.Y
        newSize.Width = 0.8 * Rectangle.Size.Width
        newSize.Height = 0.3 * Rectangle.Size.Height

        ' The lower plane copies the upper one and differs only in its Y, which sits at 60% of the
        ' height.
        newLoc = newSize
        newLoc.Y = 0.6 * Rectangle.Size.Height + Rectangle.Location.Y
        calUpperPlane.Location = newSize.Location
        calUpperPlane.Size = newSize.Size
        calLowerPlane.Location = newLoc.Location
        calLowerPlane.Size = newLoc.Size
        calUpperAndLowerPlanes.Location = calUpperPlane.Location
        calUpperAndLowerPlanes.Size = New SizeF(calUpperPlane.Size.Width, calLowerPlane.GetBounds.Bottom - calUpperPlane.GetBounds.Top)
    End Sub

End Class
