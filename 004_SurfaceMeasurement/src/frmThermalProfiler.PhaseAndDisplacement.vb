' Shows the phase image and 3D displacement view for the acquisition tab selected in TabControl1,
' and handles a few menu commands. A tab can be selected directly, or by left-clicking a point on
' the temperature curve. Either way, the matching graph point is highlighted, a saved
' .zenvetra_disp or .zenvetra_phase file is loaded, and a shared control is docked onto the
' selected page. The phase/displacement tab control, save progress bar, waiting and no-parts
' controls are single instances moved between pages. LastSelectedTabIndex decides whether the
' previously docked one must first be removed. With part tracking on, file paths come from
' zenvetraPhaseFileLookup and BackgroundSaveQueue decides whether results are still pending.
Imports System.IO
Imports Path = System.IO.Path
Imports System.Text.RegularExpressions
Imports VelmeRel
Imports VelmeRel.Utility
Imports VelmeRel.Utility.iniFile
Imports VelmeRel.Utility.Misc
Imports VelmeRel.Engine
Imports VelmeRel.Engine.SessionLog
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.WinControls
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.PartTracking
Imports System.Drawing
Imports System.Windows.Forms
Imports VelmeRel.Controls
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

#Region "Variables and Enumerations"
    Enum OrganizeSavedFiles
        AllTogether
        ByTemperature
        ByTrackedRegionID
    End Enum
    Enum IncludeTrackedPartName
        BeforePrefixName
        AtEndOfFilename
    End Enum
    ''' <summary>
    ''' Immutable pair of a point and a name; the constructor rejects a null or empty name by
    ''' throwing ArgumentNullException.
    ''' </summary>
    Private Class LocationAndName
        Public Sub New(ByVal Location As PointF, ByVal Name As String)
            If String.IsNullOrEmpty(Name) = True Then
                Throw New ArgumentNullException("Name cannot be null.")
            End If
            mLocation = Location
            mName = Name
        End Sub
        Private mLocation As PointF
        Private mName As String
        Public ReadOnly Property Location() As PointF
            Get
                Return mLocation
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property
    End Class
    Private Delegate Sub Delegate4()
    Private Delegate Sub Delegate3(ByVal TotalElapsedTime As Single)
    Private Delegate Sub SaveQueueAddedEventHandler(ByVal ID As Integer, ByVal QueueItemCount As Integer)
    Private Delegate Sub SaveQueueFinishedEventHandler()
    Private Delegate Sub SaveQueueStartedEventHandler()
    Private Delegate Sub WorkingSaveQueueFileSavedEventHandler(ByVal QueueItemIndex As Integer)
#End Region
    ''' <summary>
    ''' Refreshes the ROI viewer and both annotate viewers so they redraw; the event data itself is
    ''' not read.
    ''' </summary>
    Private Sub Engine_CAMERA_IMAGE_Handler(ByVal e As EventCameraImage)
        Globals.Singleton.ROIViewer.Refresh()
        Globals.Singleton.AnnotateViewer1.Refresh()
        Globals.Singleton.AnnotateViewer2.Refresh()
    End Sub
    ''' <summary>
    ''' The phase matrix always becomes the PhaseDisplay image. The 3D view is built only when the
    ''' displacement grid is wider and taller than one cell. Otherwise, or if populating or
    ''' rendering throws, DisplacementDisplay is hidden and DisplacementNotAvailable shown. The
    ''' caller keeps ownership of the object passed in.
    ''' </summary>
    Private Sub ShowPhaseAndDisplacement(ByVal zenvetraDisplacement As zenvetra_disp)
        PhaseDisplay.Image = AtalaImage.FromBitmap(CType(CType(zenvetraDisplacement.phase, MatrixByte).make_bitmap, Bitmap))
        ' A grid one cell thick in either direction, such as 1 x 200, has no surface to draw and
        ' goes to the not-available branch.
        If zenvetraDisplacement.disp.size.Width > 1 And zenvetraDisplacement.disp.size.Height > 1 Then
            ' The scene settings take a list of displacements, so the single one is wrapped in a
            ' one-item list.
            Dim mDisps As New List(Of zenvetra_disp)
            mDisps.Add(zenvetraDisplacement)
            Me.myOpenGL_SceneSettings.ShowLateralAxesInPixels = True
            Me.myOpenGL_SceneSettings.Altitude = 45
            Me.myOpenGL_SceneSettings.Rotation = 30
            Me.myOpenGL_SceneSettings.Data = mDisps
            Me.myOpenGL_SceneSettings.zUnit = zenvetraDisplacement.disp.unit.ToString
            ' Micrometres are shown as whole numbers and mils with one decimal; for any other unit
            ' zDecimalPlaces keeps its previous value.
            Select Case zenvetraDisplacement.disp.unit.plural_name.ToLower
                Case ApplicationZunits.MicroMeters.ToString.ToLower
                    Me.myOpenGL_SceneSettings.zDecimalPlaces = 0
                Case ApplicationZunits.mils.ToString
                    Me.myOpenGL_SceneSettings.zDecimalPlaces = 1
            End Select

            ' Peak-to-valley range using the chosen decimals; e.g. max 12.4 and min 3.1 with one
            ' place gives "Max - Min = 9.3" followed by the unit's plural name.
            Me.myOpenGL_SceneSettings.FooterText = ("Max - Min = " & (zenvetraDisplacement.disp.max - zenvetraDisplacement.disp.min).ToString("F" & myOpenGL_SceneSettings.zDecimalPlaces) & " " & zenvetraDisplacement.disp.unit.plural_name)
            ' The renderer must get the settings before populate, and populate must succeed before
            ' the scene is rendered.
            Me.mySingleDisplacementRenderer.settings = Me.myOpenGL_SceneSettings
            Try
                mySingleDisplacementRenderer.populate()
            Catch e As Exception
                DisplacementDisplay.Visible = False
                DisplacementNotAvailable.Visible = True
                Exit Sub
            End Try
            Try
                ' The render size is fixed at 845 by 468 pixels whatever the size of the display
                ' control.
                DisplacementDisplay.Image = AtalaImage.FromBitmap(CType(myOpenGL_Scene.render(845, 468), Bitmap))
            Catch ex As Exception
                DisplacementDisplay.Visible = False
                DisplacementNotAvailable.Visible = True
                Exit Sub
            End Try
            ' Reached only when both populate and render succeeded.
            DisplacementDisplay.Visible = True
            DisplacementNotAvailable.Visible = False
        Else
            DisplacementDisplay.Visible = False
            DisplacementNotAvailable.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Locking on the form's Type object serialises this with any other code locking the same
    ''' object, across all form instances. A phase file is converted to displacement here from its
    ''' fringe value, given the configured surface units and passed through LSFRotate. A
    ''' displacement file is shown as saved. The displacement is disposed once the display overload
    ''' returns.
    ''' </summary>
    Private Sub ShowPhaseAndDisplacement(ByVal zenvetraObjectFilename As String)
        SyncLock GetType(frmThermalProfiler)
            Dim zenvetraDisplacement As New zenvetra_disp
            Dim zenvetraPhase As zenvetra_phase
            Dim rotate As Filters.IFilter
            ' The extension is lower-cased first, so ".ZENVETRA_DISP" matches too. Any other
            ' extension throws.
            Select Case Path.GetExtension(zenvetraObjectFilename).ToLower
                Case ".zenvetra_phase"
                    zenvetraPhase = New zenvetra_phase(zenvetraObjectFilename)
                    zenvetraDisplacement.phase = zenvetraPhase.phase
                    zenvetraDisplacement.disp = New Displacement(zenvetraPhase.phase, zenvetraPhase.phase.fringeValue)
                    zenvetraDisplacement.disp.unit = New units.length(UserConfiguration.Singleton.SurfaceUnits.ToString)
                    rotate = New LSFRotate
                    ' The rotation filter works on the displacement in place before it is
                    ' displayed.
                    rotate.apply(zenvetraDisplacement.disp)
                Case ".zenvetra_disp"
                    zenvetraDisplacement = New zenvetra_disp(zenvetraObjectFilename)
                Case Else
                    Throw New Exception("Unknown file extension")
            End Select
            Me.ShowPhaseAndDisplacement(zenvetraDisplacement)
            zenvetraDisplacement.Dispose()
        End SyncLock
    End Sub
    ''' <summary>
    ''' Keeps every copy of the inner phase/displacement tab control on the same page as the one the
    ''' user just switched. Each TabPage of TabControl1 is searched, in page order, for a control
    ''' named tabDisplacementAndPhase0, tabDisplacementAndPhase1 and so on. Because the counter
    ''' starts at 0, page n must hold the control with suffix n.
    ''' </summary>
    Private Sub tabDisplacementAndPhase_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim CurrentTabIndex As Integer
        Dim TabControlFoundAtThisLevel As Integer
        Dim ctlOriginator As Control
        Dim ctlFound As Control
        Dim tabctlIndex As TabControl
        Dim tabctl As TabControl
        Dim tabPageCtl As TabPage
        ctlOriginator = CType(sender, Control)
        tabctl = CType(ctlOriginator, TabControl)

        CurrentTabIndex = tabctl.SelectedIndex

        ' Match the index of the TabControl on every other TabPage    
        For Each tabPageCtl In Me.TabControl1.TabPages
            ctlFound = GetControlByName(tabPageCtl, "tabDisplacementAndPhase" & TabControlFoundAtThisLevel.ToString)
            tabctlIndex = CType(ctlFound, TabControl)
            tabctlIndex.SelectedIndex = CurrentTabIndex
            TabControlFoundAtThisLevel = TabControlFoundAtThisLevel + 1
        Next


    End Sub
    ''' <summary>
    ''' Does nothing while the profiler is running, and the function always returns False.
    ''' </summary>
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles ZedGraphControl1.MouseDownEvent
        Dim mIndex As Integer
        Dim curve As CurveItem
        Dim mRawLoadCellCurve As LineItem
        If ThermalProfiler.singleton.IsRunning Then
            Exit Function
        End If

        'Determine the current mouse location
        Dim mouseLoc As PointF = New PointF(e.X, e.Y)
        Select Case e.Button
            Case MouseButtons.Left
                mRawLoadCellCurve = CType(myPane.CurveList(InputProfileAction.ActionValue.Temperature.ToString), LineItem)

                ' A left click near a point on the temperature curve selects the tab with that
                ' point's index. That fires TabControl1_SelectedIndexChanged, which loads the
                ' acquisition.
                If myPane.FindNearestPoint(mouseLoc, mRawLoadCellCurve, curve, mIndex) Then
                    If TypeOf (curve.Points) Is PointPairList Then
                        ' Only points on the primary Y axis count, and only when a tab exists for
                        ' that index; e.g. the fourth point (index 3) selects the fourth tab if
                        ' there are at least four.
                        If curve.YAxisIndex = 0 AndAlso TabControl1.TabPages.Count > mIndex Then
                            TabControl1.SelectedIndex = mIndex
                        End If
                    End If
                End If
        End Select
    End Function
    ''' <summary>
    ''' Highlights the point first, stops if the tab has no acquisition yet, removes the previously
    ''' docked control, then docks the view that fits the tracking and save-queue state.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim phaseFilename As String
        Dim tp As TabPage

        ' With no selection or no pages, -1 is stored so the next selection skips the removal
        ' step.
        If TabControl1.SelectedIndex < 0 Or TabControl1.TabCount < 1 Then
            Me.LastSelectedTabIndex = -1
            Exit Sub
        End If



        'Now when the tab is selected, adjust the active acquisition point
        Me.HighlightMeasurementPoint(TabControl1.SelectedIndex)


        ' Tab indices are 0-based, so one is added before comparing with AcquisitionCounter; e.g.
        ' index 4 with a counter of 4 gives 5 > 4 and stops here. The index is still recorded so
        ' the next selection removes any docked control.
        If TabControl1.SelectedIndex + 1 > Me.AcquisitionCounter Then
            Me.LastSelectedTabIndex = TabControl1.SelectedIndex
            Exit Sub  'Trying to select a tab that is not showing yet.
        End If
        ' Shared controls sit alone on a page, so the first page with exactly one child is taken
        ' as the holder of the previously docked control. That control is removed and the search
        ' stops.
        If Me.LastSelectedTabIndex > -1 Then
            'Remove the existing controls and add new ones
            For Each tp In TabControl1.TabPages
                If tp.Controls.Count = 1 Then
                    tp.Controls.RemoveAt(0)
                    Exit For
                End If
            Next
        End If

        Me.LastSelectedTabIndex = TabControl1.SelectedIndex
        If PartTrackingAvailable = False OrElse Globals.Singleton.PartTrackingForm.PartTrackingEnabled = False Then
            'Default behavior,show the whole phase field.
            'To show the displacement, the phase file must be completely written and processed  
            'so the zenvetra_disp file can be written. This prevents the use of an indexing filter.
            phaseFilename = Me.TemporaryResultFolder & "\" & (TabControl1.SelectedIndex + 1).ToString & ".zenvetra_disp"
            If Not File.Exists(phaseFilename) Then Exit Sub
            ShowPhaseAndDisplacement(phaseFilename)

            ' Add the phase and displacement tab control on the selected tab
            TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(Me.DisplacementAndPhaseImageTabControl)
        Else 'Use the tracked object to select the phase and displacement properties

            ' With tracking on but no tracked ROI data, nothing is shown.
            If TrackedROIs Is Nothing Then
            ElseIf TrackedROIs.Count = 0 Then
            Else

                ' The ROI viewer gets this acquisition's tracked regions before any other check.
                Globals.Singleton.ROIViewer.ROIData = CType(TrackedROIs(TabControl1.SelectedIndex), SortedDictionary(Of String, Velmerel.StudioControls.ROIViewer.ROI))
                If TrackedROIs(TabControl1.SelectedIndex).Count > 0 Then
                    ' The head item's X is the acquisition number at the front of the save queue.
                    ' The selected tab shows the progress bar if it is that acquisition, or the
                    ' waiting control if it falls after it up to NewestQueueThreadID. E.g. head 3
                    ' and newest 5: tab 3 shows progress, tabs 4 and 5 wait, and other tabs carry
                    ' on to the file lookup.
                    If BackgroundSaveQueue.Count <> 0 Then
                        If TabControl1.SelectedIndex + 1 = BackgroundSaveQueue.Peek.X Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(Me.SaveProgressBar)
                            Exit Sub
                        ElseIf TabControl1.SelectedIndex + 1 > BackgroundSaveQueue.Peek.X And TabControl1.SelectedIndex + 1 <= NewestQueueThreadID Then
                            TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(Me.WaitingToSaveResults)
                            Exit Sub
                        End If
                    End If
                    ' The key is the acquisition number and the selected ROI joined by a comma,
                    ' e.g. "3," followed by mSelectedROI.
                    phaseFilename = zenvetraPhaseFileLookup.Item((TabControl1.SelectedIndex + 1).ToString & "," & mSelectedROI)
                    If Not File.Exists(phaseFilename) Then Exit Sub
                    ShowPhaseAndDisplacement(phaseFilename)

                    ' Add the phase and displacement tab control on the selected tab
                    TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(Me.DisplacementAndPhaseImageTabControl)
                Else
                    ' No tracked regions for this acquisition, so the NoPartsFound control is
                    ' docked instead of results.
                    TabControl1.TabPages(TabControl1.SelectedIndex).Controls.Add(Me.NoPartsFound)
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Moves the single-point "Highlight" curve to the temperature-curve point at the given index;
    ''' an out-of-range index such as -1 just clears it. This method redraws the graph only when the
    ''' profiler state is paused_by_measurement.
    ''' </summary>
    Private Sub HighlightMeasurementPoint(ByVal AcquisitionPointIndex As Integer)
        Dim rawLoadCellCurve As LineItem
        Dim cursorCurve As LineItem
        Dim pointOnCurve As PointPair
        cursorCurve = CType(ZedGraphControl1.GraphPane.CurveList("Highlight"), LineItem)
        cursorCurve.Clear()
        rawLoadCellCurve = CType(ZedGraphControl1.GraphPane.CurveList(InputProfileAction.ActionValue.Temperature.ToString), LineItem)
        If AcquisitionPointIndex >= 0 And AcquisitionPointIndex < rawLoadCellCurve.NPts Then
            pointOnCurve = rawLoadCellCurve.Points.Item(AcquisitionPointIndex)
            cursorCurve.AddPoint(pointOnCurve)
        End If
        If Engine.ThermalProfiler.singleton.state = ThermalProfiler.State_t.paused_by_measurement Then
            Me.ZedGraphControl1.AxisChange()
            Me.ZedGraphControl1.Invalidate()
        End If
    End Sub
    Private Sub frmThermalProfiler_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        OpenAboutWindow()
    End Sub
    ''' <summary>
    ''' Shows the splash form modally as an About box with the executing assembly's version. It then
    ''' disposes it through IDisposable, because the variable is typed as the IfrmSplash interface.
    ''' </summary>
    Private Sub OpenAboutWindow()
        Dim frm As IfrmSplash = New frmSplash(FormBorderStyle.FixedDialog, Me)
        Dim f As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly().GetName()
        Dim v As System.Version = f.Version
        Dim ApplicationName As String = "Thermal Profiler"

        frm.Application = ApplicationName
        frm.Version = "Version " & v.ToString.Replace(",", ".")
        frm.Copyright = My.Application.Info.Copyright
        frm.Icon = Me.Icon
        frm.TopMost = True
        frm.ShowDialog()
        CType(frm, IDisposable).Dispose()
    End Sub
    ''' <summary>
    ''' Shared, so it can be called without a form instance; the monitor is given the shared series
    ''' colour and shown modally.
    ''' </summary>
    Public Shared Sub LaunchThermocoupleMonitor()
        Dim frm As New frmThermocoupleMonitor
        frm.SeriesColor = mSeriesColor
        frm.ShowDialog()
    End Sub
    Private Sub ThermocoupleMonitorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThermocoupleMonitorToolStripMenuItem.Click
        LaunchThermocoupleMonitor()
    End Sub
    ''' <summary>
    ''' Opens the manual from a fixed path under Program Files in a WebBrowser docked into a
    ''' non-modal tool window; a message box reports a missing file.
    ''' </summary>
    Private Sub UserManualToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserManualToolStripMenuItem.Click
        Dim UserManualFilename As String
        UserManualFilename = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Velmerel\User Manuals\Thermal Profiler User Manual.pdf"
        If File.Exists(UserManualFilename) Then
            Dim f As New Form
            f.FormBorderStyle = FormBorderStyle.SizableToolWindow
            f.Size = New Size(650, 844)
            f.Text = "Thermal Profiler User Manual"
            Dim wb As New WebBrowser()
            wb.Dock = DockStyle.Fill
            wb.Navigate(UserManualFilename)
            f.Controls.Add(wb)
            f.Show()
        Else
            MessageBox.Show("User Manual PDF document not found.", "Help Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LaunchOptionsDialog()
    End Sub
    ''' <summary>
    ''' Edits the temperature controller driver's global properties in a property dialog; values are
    ''' imported back only on OK, so Cancel leaves the driver as it was.
    ''' </summary>
    Private Sub LaunchOptionsDialog()
        Dim frm As New frmProperties

        frm.AutoAdjustHeight = False
        frm.DialogButtons = frmProperties.DialogButtonsValue.OkCancel
        frm.HelpVisible = True
        frm.Text = "Simulation Options"
        frm.Size = New Global.System.Drawing.Size(350, 450)
        Dim p As New List(Of property_set)
        p.Add(DriverMgr.singleton.drv_temperature_controller.global_properties)
        frm.PropertySet = p
        If frm.ShowDialog = DialogResult.OK Then
            DriverMgr.singleton.drv_temperature_controller.global_properties.import(frm.PropertySet.Item(0))
        End If
        frm.Dispose()

    End Sub


End Class
