Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.PartTracking
Imports VelmeRel.Utility
Imports ZedGraph

''' <summary>
''' Shows one camera-image tab per cycle and then plots brightness standard deviation against DAQ
''' fringe height, marking the minimum.
''' </summary>
Public Class frmBrightnessStdDev

#Region " Constructors "

    ''' <summary>
    ''' The plot tab is taken out here and put back only by ShowDataPlot or Abort, so during a run
    ''' only the per-cycle image tabs are visible.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myPane = ZedGraphControl1.GraphPane

        ' Removing the menu and disabling zoom and pan keeps the view on the axis ranges set by
        ' AxisChange.
        ZedGraphControl1.ContextMenuStrip = Nothing
        myPane.Title.IsVisible = False
        myPane.Legend.IsVisible = False
        myPane.XAxis.Title.Text = "DAQ Fringe Height (mils)"
        myPane.YAxis.Title.Text = "Brightness Standard Deviation"

        ZedGraphControl1.IsEnableZoom = False
        ZedGraphControl1.IsEnableHZoom = False
        ZedGraphControl1.IsEnableVZoom = False
        ZedGraphControl1.IsEnableHPan = False
        ZedGraphControl1.IsEnableVPan = False

        ' Get a handle to the first tab:
        DataPlotTab = TabControl1.TabPages(0)

        ' Remove the tab
        TabControl1.TabPages.Remove(DataPlotTab)

        ' Initialize the info panel
        tsslProgress.Text = String.Empty
    End Sub

#End Region

#Region " Client Interface "

    ' Abort the measurement
    Public Sub Abort()
        ' Display the data plot tab
        TabControl1.TabPages.Add(DataPlotTab)
        TabControl1.SelectedTab = DataPlotTab

        ' Update the info panel
        tsslProgress.Text = "Cancelled"

        ' Once the client aborts, OK to close the form
        AllowClose = True
    End Sub

    ' Reset the control
    Public Sub Reset()

        myPane.CurveList.Clear()
        myPane.GraphObjList.Clear()

        ' Take out the image tabs and the plot tab, as the constructor leaves them
        For Each p As TabPage In TabControl1.TabPages.Cast(Of TabPage).ToArray()
            TabControl1.TabPages.Remove(p)
            If p IsNot DataPlotTab Then p.Dispose()
        Next

        ' Put back the progress label that ShowDataPlot cleared from the status bar
        StatusStrip1.Items.Clear()
        StatusStrip1.Items.Add(tsslProgress)

        ' Initialize the info panel
        tsslProgress.Text = String.Empty

        ' Once the client resets, do not allow closure
        AllowClose = False
    End Sub

    ' Show the data plot tab
    Public Sub ShowDataPlot(ByVal Minimum As PointF, _
                            ByVal Grating As Grating, _
                            ByVal CameraIris As Integer, _
                            ByVal ROI As Rectangle)

        mMinimum = Minimum

        ' Display the data plot tab
        TabControl1.TabPages.Add(DataPlotTab)
        TabControl1.SelectedTab = DataPlotTab

        ' Update the info panel
        tsslProgress.Text = String.Empty

        ' Save the grating info
        mGrating = New Grating(Grating)

        ' Add the point of the minimum
        Dim mCurve As LineItem = myPane.AddCurve("Minimum", New PointPairList(), Color.Black, SymbolType.XCross)
        mCurve.Line.IsVisible = False
        mCurve.Symbol.IsVisible = True
        mCurve.Symbol.Size = 18
        mCurve.AddPoint(Minimum.X, Minimum.Y)

        ' Add text above the value to show exact location (x-value)
        Dim StatusText As String
        Dim Space As Single = 1.0
        ' The label shows the X value, placed Space Y-units above the point. For example, a
        ' minimum at (12.5, 3.2) is labelled "12.5" at (12.5, 4.2).
        Dim mTextObjectX As TextObj = New TextObj(CStr(Minimum.X), Minimum.X, Minimum.Y + Space)
        mTextObjectX.ZOrder = ZOrder.H_BehindAll
        mTextObjectX.FontSpec.Border.IsVisible = False
        mTextObjectX.FontSpec.Fill.IsVisible = False
        mTextObjectX.FontSpec.Fill = New ZedGraph.Fill(Color.FromArgb(100, Color.White))
        myPane.GraphObjList.Add(mTextObjectX)

        ' Recalculate the axis
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        ' Update the info panel
        Select Case (AnalysisEngine.singleton().Equipment)
            ' GP200 equipment shows the grating pitch with its own unit abbreviation; all other
            ' equipment shows the frequency in lpi.
            Case AnalysisEngine.Equipment_t.GP200
                StatusText = CStr(Grating.Pitch.val) & " " & Grating.Pitch.unit.abbr
            Case Else
                StatusText = CStr(Grating.Frequency.val) & " lpi"
        End Select

        tsslGrating = New ToolStripStatusLabel
        tsslGrating.Text = "Grating: " & StatusText
        tsslGrating.ToolTipText = "S/N: " & Grating.SerialNumber & ",  DAQ Fringe Height: " & Grating.FringeHeight.ToString
        tsslGrating.BorderSides = ToolStripStatusLabelBorderSides.Right

        If CameraIris >= 0 Then
            tsslCameraIris = New ToolStripStatusLabel
            tsslCameraIris.Text = "Camera Iris: " & CStr(CameraIris) & "%"
            tsslCameraIris.BorderSides = ToolStripStatusLabelBorderSides.Right
        End If

        tsslROI = New ToolStripStatusLabel
        tsslROI.Text = "ROI Location: " & ROI.Location.X.ToString & ", " & ROI.Location.Y.ToString & _
                        "  Size: " & ROI.Size.Width.ToString & ", " & ROI.Size.Height.ToString

        ' Reset the default status bar
        StatusStrip1.Items.Clear()
        ' Clearing the strip also removes tsslProgress, so progress text set later is not shown
        ' unless that label is added back.
        StatusStrip1.Items.Add(tsslGrating)
        ' This guard must match the one above: with a negative iris, tsslCameraIris may be Nothing
        ' or left over from an earlier call.
        If CameraIris >= 0 Then StatusStrip1.Items.Add(tsslCameraIris)
        StatusStrip1.Items.Add(tsslROI)

        ' Once the client shows the data, allow close
        AllowClose = True

    End Sub

    ' Add a measurement to the data plot
    Public Sub AddMeasurement(ByVal Index As Integer, ByVal TotalCycles As Integer, ByVal Image As Image, ByVal DAQFringeHeight As Single_w_length)

        ' Add a new tab with the applicable data
        Dim p As TabPage = New TabPage(DAQFringeHeight.ToString())
        Dim mWorkspaceViewer As Atalasoft.Imaging.WinControls.WorkspaceViewer = New Atalasoft.Imaging.WinControls.WorkspaceViewer
        mWorkspaceViewer.Dock = DockStyle.Fill
        ' CType throws InvalidCastException if Image is not a Bitmap.
        mWorkspaceViewer.Image = Atalasoft.Imaging.AtalaImage.FromBitmap(CType(Image, Bitmap))
        mWorkspaceViewer.Centered = True
        p.Controls.Add(mWorkspaceViewer)

        ' Add tab with appropriate label
        TabControl1.TabPages.Add(p)
        TabControl1.SelectedTab = p

        ' Update the Status Bar
        tsslProgress.Text = "Cycle " & Index.ToString & "/" & CStr(TotalCycles) & " (Press ESC to Abort)"

    End Sub


    ' Add a point to the plot
    Public Sub AddPoint(ByVal Point As PointF)

        Dim mCurve As LineItem
        Dim mPointListEdit As IPointListEdit

        ' Create the data curve if there is none yet
        If myPane.CurveList.Count = 0 Then
            Dim mCurveLine As LineItem = New LineItem("Data")
            myPane.CurveList.Add(mCurveLine)
        End If

        ' Get a reference to the first curve
        mCurve = myPane.CurveList(0)
        ' Points always go to CurveList(0). This is the data curve only if points are added after
        ' Reset and before ShowDataPlot appends the "Minimum" curve.
        If mCurve Is Nothing Then Return

        ' Get a reference to IPointEdit interface of the points member of the curve
        mPointListEdit = mCurve.Points
        If mPointListEdit Is Nothing Then Return

        ' Add the appropriate data point
        mPointListEdit.Add(Point.X, Point.Y)

        ' Recalculate the axis
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

#End Region

#Region " Private Implementation "

    Private myPane As GraphPane
    Private DataPlotTab As TabPage
    Private mGrating As Grating
    Private tsslGrating As ToolStripStatusLabel
    Private tsslCameraIris As ToolStripStatusLabel
    Private tsslROI As ToolStripStatusLabel
    Private mMinimum As PointF
    Private AllowClose As Boolean

    Private Sub frmBrightnessStdDev_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The form refuses to close until Abort or ShowDataPlot sets AllowClose; it starts False,
        ' and Reset sets it back to False.
        e.Cancel = Not AllowClose
    End Sub

#End Region

#Region " WndProc "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg

            ' A mouse click on an unfocused form gives it focus. The message still reaches the
            ' base handler below, so normal activation is kept.
            Case &H21 ' WM_MOUSEACTIVATE

                If Me.Focused = False Then
                    Me.Focus()
                End If

        End Select

        MyBase.WndProc(m)

    End Sub

#End Region

End Class
