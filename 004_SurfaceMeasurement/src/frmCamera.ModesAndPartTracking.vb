' Handles the camera form's grating calibration results, grating selection, region-of-interest
' appearance and part-tracking hooks into the image viewer. When the MP10 calibration wizard
' reports a fringe value, the grating is updated and stored, and a filtered reference is written
' to a shared data folder. The ROI's pen or brush depends on mMode, mROIDisplayMode and whether
' part tracking is enabled, so ResetROIAppearance and the enabled-changed handler must pick the
' same pens and brushes. RegisterPartTrackingEvents sets up myPartTrackingForm, the context-menu
' items, TrackedPartsLayer and tsslPartTracking; later part-tracking handlers use these.
Imports System.Threading
Imports VelmeRel.Timing
Imports VelmeRel.Engine
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports zenvetra_formats = VelmeRel.Algorithms.zenvetra_formats
Imports VelmeRel.ThermalProfile
Imports System.IO
Imports Directory = System.IO.Directory
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.AtalaDisplay

Partial Public Class frmCamera
    Inherits System.Windows.Forms.Form

#Region "Delegates"
    Public Delegate Sub MessageBoxHandlerDelegate()
#End Region

#Region "Enumerations"
    ''' <summary>
    ''' Idle is an alias of Standard and shares its value, so a Select Case on Standard also matches
    ''' Idle.
    ''' </summary>
    Enum ModeValue
        Standard
        AccuracyCheck
        AcquireMP10ReferencePlane
        CalibrateMP10FringeValue
        CalibrateDAQFringeHeight
        CalibrateFringeValue
        Idle = Standard
    End Enum

    Enum ROIDisplayModeValue
        Fill
        Outline
    End Enum

    ''' <summary>
    ''' AllAlgorithms has the same value as TrackParts, so the two cannot be told apart at run time.
    ''' </summary>
    Enum SpecializedPartTrackingFunctionValue
        DoNothing
        TrackParts
        AcquireImageModel
        AcquireRectangleModel
        AllAlgorithms = TrackParts
    End Enum
#End Region

#Region "General Variables"

    'Reference plane acquisition correction
    'Part Tracking features
    'Camera

#End Region

#Region "Properties"
#End Region

#Region "Grating Calibration Routine"
    ''' <summary>
    ''' Applies a calibrated fringe value in the order grating, stored collection, then reference.
    ''' The reference is scaled in mils from myReferencePhase, then filtered, kept in MP10Reference
    ''' and saved to disk.
    ''' </summary>
    Private Sub myMP10CalibrationWizard_UpdateFringeValue(ByVal CalibratedFringeValue As VelmeRel.Utility.Single_w_length) Handles myMP10CalibrationWizard.UpdateFringeValue
        ' Regenerates the grating id before the fringe value changes, so the changed grating gets
        ' a new id.
        myGrating.regen_id()
        myGrating.FringeValue = New Single_w_length(CalibratedFringeValue)
        UpdateGratingStatusInfo()
        ' Stores a new copy under the index matched by serial number, so the collection entry and
        ' myGrating are separate objects after this line.
        GratingCollection.Singleton.Item(GratingCollection.Singleton.IndexWithSerialNumber(myGrating.SerialNumber)) = New Grating(myGrating)
        GratingCollection.Singleton.Save()
        Dim reference As New Displacement(myReferencePhase, CalibratedFringeValue.val_as(units.length.mil))
        Dim mvga As New MovingAverage(31, 1, 1)
        ' The filter runs on the reference before it is stored, wrapped and written, so the file
        ' holds the filtered reference.
        CType(mvga, IFilter).apply(reference)
        MP10Reference.ReferenceData = reference
        Dim dmptct As New zenvetra_disp
        dmptct.disp = MP10Reference.ReferenceData
        ' Each folder level is created only if missing, so an existing folder and its files are
        ' left in place.
        Dim ReferenceFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Velmerel"
        If Not Directory.Exists(ReferenceFolder) Then
            Directory.CreateDirectory(ReferenceFolder)
        End If
        ReferenceFolder = ReferenceFolder & "\MP10 Surface Measurement"
        If Not Directory.Exists(ReferenceFolder) Then
            Directory.CreateDirectory(ReferenceFolder)
        End If
        ' Each calibration writes to the same file under CommonApplicationData\Velmerel\MP10
        ' Surface Measurement.
        dmptct.save(ReferenceFolder & "\Reference.zenvetra_disp")
    End Sub
#End Region

#Region "ROI Routines"
    ''' <summary>
    ''' Turns itself off first, so each enabling of DelayTimer leads to one ResetROIAppearance call.
    ''' </summary>
    Private Sub DelayTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DelayTimer.Tick
        DelayTimer.Enabled = False
        ResetROIAppearance()
    End Sub

    ''' <summary>
    ''' Only Standard (and Idle) mode sets ROI colours. In Fill mode the brush is set and the pen
    ''' cleared; in Outline mode it is the other way round. In any other mode only the brush is
    ''' cleared and the pen stays as it was.
    ''' </summary>
    Private Sub ResetROIAppearance()
        Select Case mMode
            Case frmCamera.ModeValue.Standard
                Dim ROIPen As System.Drawing.Pen
                Dim ROIBrush As System.Drawing.Brush
                ' myPartTrackingForm stays Nothing until RegisterPartTrackingEvents runs, so this
                ' check falls back to the standard colours.
                If Not myPartTrackingForm Is Nothing AndAlso myPartTrackingForm.PartTrackingEnabled Then
                    ROIPen = PartTrackingSearchAreaPen
                    ROIBrush = PartTrackingSearchAreaBrush
                Else
                    ROIPen = StandardPen
                    ROIBrush = StandardBrush
                End If
                Select Case mROIDisplayMode
                    Case ROIDisplayModeValue.Fill
                        myRegionOfInterest.Brush = ROIBrush
                        myRegionOfInterest.Pen = Nothing
                    Case ROIDisplayModeValue.Outline
                        myRegionOfInterest.Brush = Nothing
                        myRegionOfInterest.Pen = ROIPen
                End Select
            Case Else
                myRegionOfInterest.Brush = Nothing
        End Select
    End Sub
#End Region

#Region "Grating"
    ''' <summary>
    ''' Throws if the serial number is not in the collection. Otherwise it works on a copy of the
    ''' stored grating and shares that one copy with ConfigMgr and UserConfiguration.
    ''' </summary>
    Public Sub SetCurrentGrating(ByVal SerialNumber As String)
        Dim containerGrating As Grating
        containerGrating = GratingCollection.Singleton(SerialNumber)
        If containerGrating Is Nothing Then Throw New System.Exception("A grating with serial number " & SerialNumber & " does not exist.")
        myGrating = New Grating(containerGrating)
        ConfigMgr.singleton.Grating = myGrating
        UserConfiguration.Singleton().CurrentGrating = myGrating
        UpdateGratingStatusInfo()
        If PhaseInMemory Then
            'This routine should only clear the phase in memory (not any or all acquired data)
            ClearPhase()
        End If
        ' Saves the serial number so the chosen grating is kept in the user configuration.
        UserConfiguration.Singleton.Grating = myGrating.SerialNumber
        UserConfiguration.Singleton.Save()
        ' On MP10 the stored reference is cleared, because it was made with the previous grating's
        ' fringe value.
        If AnalysisEngine.singleton.Equipment() = AnalysisEngine.Equipment_t.MP10 Then
            ClearMP10Reference()
            If MessageBox.Show("This grating requires calibration before it can be used for acquisition." & vbCr & _
                "Launch calibration wizard?", _
                "MP10 Surface Measurement", _
                MessageBoxButtons.OKCancel, _
                MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                ' Opens the calibration wizard through the menu item's own click handler, so the
                ' same path runs as a user click.
                CalibrateMP10GratingToolStripMenuItem.PerformClick()
            End If
        End If
    End Sub
#End Region

#Region "Part Tracking"
    ''' <summary>
    ''' Each call adds two handlers, three menu items, a layer and a status label, so it should run
    ''' once per form.
    ''' </summary>
    Public Sub RegisterPartTrackingEvents()

        Dim myMainForm As frmMain = Me.MdiParent

        myPartTrackingForm = Globals.Singleton.PartTrackingForm

        'Update search area on camera form when part tracking is enabled or disabled
        AddHandler myPartTrackingForm.PartTrackingEnabledChanged, AddressOf myPartTrackingForm_PartTrackingEnabledChanged
        AddHandler myPartTrackingForm.SearchAreaChanged, AddressOf myPartTrackingForm_SearchAreaChanged

        'Add an item for update model to the ROI context menu
        EnableDisablePartTrackingContextMenuItem = New ToolStripMenuItem("", Nothing, AddressOf EnableDisablePartTrackingContextMenuItem_Click)
        ' Items go in at positions 1 to 3, after the first existing item, in the order
        ' enable/disable, rectangle model, track parts.
        ctxmnuAnnotateViewer.Items.Insert(1, EnableDisablePartTrackingContextMenuItem)
        AcquireModelContextMenuItem = New ToolStripMenuItem("Assign Rectangle Model", Nothing, AddressOf AcquireRectangleModelContextMenuItem_Click)
        ctxmnuAnnotateViewer.Items.Insert(2, AcquireModelContextMenuItem)
        TrackPartsContextMenuItem = New ToolStripMenuItem("Track Parts", Nothing, AddressOf TrackPartsContextMenuItem_Click)
        ctxmnuAnnotateViewer.Items.Insert(3, TrackPartsContextMenuItem)

        'Configure the tracked parts layer
        TrackedPartsLayer = New Atalasoft.Imaging.Annotate.Layer("TrackedParts")
        annvwrImageDisplay.Annotations.Layers.Add(TrackedPartsLayer)
        ' Moves the layer to the bottom of the stack, so tracked-part marks are drawn beneath the
        ' other annotation layers.
        annvwrImageDisplay.Annotations.Layers.ChangeStackOrder(TrackedPartsLayer, Atalasoft.Imaging.Annotate.StackOrderMethod.Bottom)

        'Add part tracking information to the status bar
        tsslPartTracking = New System.Windows.Forms.ToolStripStatusLabel
        tsslPartTracking.BorderSides = ToolStripStatusLabelBorderSides.Left
        ' Reads OFF until the first enabled-changed event, which replaces it with Enabled or
        ' Disabled.
        tsslPartTracking.Text = "Part Tracking: OFF"
        StatusStrip1.Items.Add(tsslPartTracking)
    End Sub

    ''' <summary>
    ''' Each context-menu handler passes its part-tracking function to Acquire.
    ''' </summary>
    Private Sub AcquireImageModelContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Acquire(SpecializedPartTrackingFunctionValue.AcquireImageModel)
    End Sub

    Private Sub AcquireRectangleModelContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Acquire(SpecializedPartTrackingFunctionValue.AcquireRectangleModel)
    End Sub

    Private Sub TrackPartsContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Acquire(SpecializedPartTrackingFunctionValue.TrackParts)
    End Sub

    Private Sub EnableDisablePartTrackingContextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Toggles tracking. When tracking is turned on, the tracking form is shown if hidden and
        ' focused if already visible.
        myPartTrackingForm.PartTrackingEnabled = Not myPartTrackingForm.PartTrackingEnabled
        If myPartTrackingForm.PartTrackingEnabled Then
            If Not Globals.Singleton.PartTrackingForm.Visible Then
                Globals.Singleton.PartTrackingForm.Show()
            Else
                Globals.Singleton.PartTrackingForm.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The two branches cover both values of Enabled, so ROIPen and ROIBrush are always set before
    ''' the display switch below.
    ''' </summary>
    Private Sub myPartTrackingForm_PartTrackingEnabledChanged(ByVal sender As Object, ByVal Enabled As Boolean)

        Dim ROIBrush As System.Drawing.Brush
        Dim ROIPen As System.Drawing.Pen

        If Not Enabled Then
            tsslPartTracking.Text = "Part Tracking: Disabled"
            'Remove all search area highlighting
            If Not TrackedPartsLayer Is Nothing AndAlso TrackedPartsLayer.Count > 0 Then TrackedPartsLayer.Clear()
            'Set the search area display in the camera form/image display to standard
            ROIPen = StandardPen
            ROIBrush = StandardBrush
        ElseIf Enabled = True Then
            tsslPartTracking.Text = "Part Tracking: Enabled"
            'Change the display of the search area on the camera form
            ROIPen = PartTrackingSearchAreaPen
            ROIBrush = PartTrackingSearchAreaBrush
            ' Refreshes the search area only when tracking is turned on.
            UpdateSearchArea()
        End If

        'Apply appearance changes
        Select Case mROIDisplayMode
            Case ROIDisplayModeValue.Fill
                myRegionOfInterest.Brush = ROIBrush
                myRegionOfInterest.Pen = Nothing
            Case ROIDisplayModeValue.Outline
                myRegionOfInterest.Brush = Nothing
                myRegionOfInterest.Pen = ROIPen
        End Select

    End Sub

    ''' <summary>
    ''' Ignored while tracking is off. It uses the first search area from PartTracker (index 0),
    ''' turned from percentage bounds into pixels with myCameraResolution.
    ''' </summary>
    Private Sub myPartTrackingForm_SearchAreaChanged(ByVal sender As Object, ByVal Bounds As RectangleF)
        If Not myPartTrackingForm.PartTrackingEnabled Then Exit Sub
        Dim SearchAreaBounds As Rectangle
        SearchAreaBounds = VelmeRel.PartTracking.frmPartTracker.PercentageBoundsToAbsolutePixels(myCameraResolution, myPartTrackingForm.PartTracker.SearchAreaBounds(0))
        ' Shrinks the ROI to 1x1 before moving it and then applies the full size. This is the same
        ' order as the ROIbounds setter, so keep the two alike.
        myRegionOfInterest.Size = New SizeF(1, 1)
        myRegionOfInterest.Location = SearchAreaBounds.Location
        myRegionOfInterest.Size = SearchAreaBounds.Size
    End Sub
#End Region

#Region "Image Display"
    Private Sub annvwrImageDisplay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles annvwrImageDisplay.MouseDown
        'Make sure that the form has focus
        If Not Me.Focused Then Me.Focus()
    End Sub
#End Region

#Region "User Interface"
    Private Sub tssbGrating_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbGrating.DropDownOpening
        ' True only when the tracking form exists and tracking is enabled.
        Dim PartTrackingEnabled As Boolean = If(myPartTrackingForm Is Nothing OrElse Not myPartTrackingForm.PartTrackingEnabled, False, True)
        ' Calibration items need an administrator and are disabled while part tracking is on.
        If Not CalibrateMP10GratingToolStripMenuItem Is Nothing Then CalibrateMP10GratingToolStripMenuItem.Enabled = AdministratorUser And Not PartTrackingEnabled
        If Not CalibrateDAQFringeHeightToolStripMenuItem Is Nothing Then
            Dim IsDaq As Boolean
            ' IsDaq depends only on the first licensed equipment. For example, an administrator on
            ' MP8 with tracking off still gets the DAQ fringe-height item disabled.
            If AnalysisEngine.Licensed_Equipment(0).Equipment() = AnalysisEngine.Equipment_t.MP8 Then IsDaq = True
            CalibrateDAQFringeHeightToolStripMenuItem.Enabled = AdministratorUser And Not IsDaq And Not PartTrackingEnabled
        End If

        If Not Me.CalibrateFringeValueToolStripMenuItem Is Nothing Then Me.CalibrateFringeValueToolStripMenuItem.Enabled = AdministratorUser And Not PartTrackingEnabled

    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' The getter builds the rectangle from the ROI's location and size, converted to integers.
    ''' </summary>
    Public Property ROIbounds() As System.Drawing.Rectangle
        Get
            Return New Rectangle(myRegionOfInterest.Location.X, myRegionOfInterest.Location.Y, myRegionOfInterest.Size.Width, myRegionOfInterest.Size.Height)
        End Get
        Set(ByVal Value As System.Drawing.Rectangle)
            myRegionOfInterest.Size = New SizeF(1, 1)
            myRegionOfInterest.Location = Value.Location
            myRegionOfInterest.Size = Value.Size
            ' Unlike the search-area handler, each set is also saved to the user configuration.
            UserConfiguration.Singleton.RegionOfInterest = Value
            UserConfiguration.Singleton.Save()
        End Set
    End Property

#End Region

End Class
