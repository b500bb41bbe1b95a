' Shows live thermocouple temperatures from the temperature controller driver as a rolling
' ZedGraph plot and as a read-only property grid embedded in this form. The constructor creates
' one property item and one curve per thermocouple, places the property form beside the graph and
' starts a 250 ms timer. Each tick reads the thermocouples, writes rounded values to the property
' set, appends a point to each curve and slides the 30-second window. Colors given through
' SeriesColor are applied when the form is shown.
Imports ZedGraph
Imports VelmeRel.Controls
Imports VelmeRel.Engine
Imports VelmeRel.Utility

Public Class frmThermocoupleMonitor

    Dim mSeriesColor As New List(Of Color)
    Public Property SeriesColor() As List(Of Color)
        Get
            Return mSeriesColor
        End Get
        Set(ByVal value As List(Of Color))
            ' The setter copies the list, so later changes to the caller's list do not reach this
            ' form.
            mSeriesColor = New List(Of Color)(value)
        End Set
    End Property

    Private mPropertySet As New property_set
    Private WithEvents myPropertyForm As frmProperties
    Private mySet As List(Of property_set)
    Private WithEvents myTimer As Timer
    Private TickStart As Integer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Dim tmp As property_item
        For i As Integer = 0 To DriverMgr.singleton.drv_temperature_controller.tc_count - 1
            tmp = New VelmeRel.Utility.property_item("Thermocouple" & i.ToString, 0)
            tmp.gui_category = "Temperature (°C)"
            tmp.gui_displayname = "Thermocouple " & (i + 1).ToString
            mPropertySet.add(tmp)
            ' Every curve starts black; the Shown handler recolors it from mSeriesColor, which a
            ' caller may have replaced by then.
            mSeriesColor.Add(Color.Black)
            ' RollingPointPairList(120) keeps only the latest 120 points, which at one point per
            ' 250 ms tick is 30 seconds, the width of the X window.
            ZedGraphControl1.GraphPane.AddCurve("Thermocouple " & (i + 1).ToString, New RollingPointPairList(120), mSeriesColor(i), SymbolType.None)
        Next

        myPropertyForm = New frmProperties
        myPropertyForm.AutoAdjustHeight = False
        myPropertyForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        myPropertyForm.DialogButtons = frmProperties.DialogButtonsValue.Undo
        mySet = New List(Of property_set)
        mySet.Add(mPropertySet)
        myPropertyForm.PropertySet = mySet

        ' TopLevel must be False before the form can be added to Controls as a child.
        myPropertyForm.TopLevel = False
        myPropertyForm.PropertyGridEnabled = False
        myPropertyForm.Size = New System.Drawing.Size(220, 500)
        Me.Controls.Add(myPropertyForm)
        myPropertyForm.Show()
        ' The graph takes the grid's height, and the client area is widened to fit the graph and
        ' the 220-pixel property panel side by side.
        ZedGraphControl1.Height = myPropertyForm.PropertyGridHeight
        myPropertyForm.Location = New System.Drawing.Point(ZedGraphControl1.Width, 0)
        Me.ClientSize = New System.Drawing.Size(ZedGraphControl1.Width + myPropertyForm.Size.Width, myPropertyForm.Size.Height)

        'Setup ZedGraph
        ZedGraphControl1.GraphPane.XAxis.Title.IsVisible = False
        ZedGraphControl1.GraphPane.XAxis.Scale.IsVisible = False
        ZedGraphControl1.GraphPane.YAxis.Title.Text = "Temperature (°C)"
        ZedGraphControl1.GraphPane.Title.IsVisible = False

        ' The fixed time axis. 30 second fixed window.
        ZedGraphControl1.GraphPane.XAxis.Scale.Min = 0
        ZedGraphControl1.GraphPane.XAxis.Scale.Max = 30
        ZedGraphControl1.GraphPane.XAxis.Scale.MinorStep = 1
        ZedGraphControl1.GraphPane.XAxis.Scale.MajorStep = 5

        'Temp axes
        ZedGraphControl1.GraphPane.YAxis.Scale.MinorStep = 1
        ZedGraphControl1.GraphPane.YAxis.Scale.MaxAuto = True
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = 0

        ZedGraphControl1.GraphPane.Legend.Border.IsVisible = False
        ZedGraphControl1.GraphPane.Legend.Position = LegendPos.BottomCenter

        ZedGraphControl1.IsShowHScrollBar = False
        ZedGraphControl1.IsEnableZoom = False
        ZedGraphControl1.IsEnableVZoom = False
        ZedGraphControl1.IsEnableHPan = False
        ZedGraphControl1.IsEnableVPan = False

        myTimer = New Timer()
        myTimer.Interval = 250
        myTimer.Enabled = True

        TickStart = System.Environment.TickCount
    End Sub

    ''' <summary>
    ''' Closing the embedded form stops the timer and closes this monitor too.
    ''' </summary>
    Private Sub myPropertyForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myPropertyForm.FormClosed
        myTimer.Enabled = False
        Me.Close()
    End Sub

    Private Sub myTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTimer.Tick
        'Read Thermocouples -- get thermocouple measurements from phoinix controller as single type
        'Set Property values to be read
        Dim templist As List(Of Single_w_temperature) = DriverMgr.singleton.drv_temperature_controller.read_tc
        ' Elapsed seconds since construction; for example, 2750 ms of ticks gives x = 2.75.
        Dim x As Double = (System.Environment.TickCount - TickStart) / 1000

        For i As Integer = 0 To DriverMgr.singleton.drv_temperature_controller.tc_count - 1
            ' Expects read_tc to return at least tc_count readings, in the same order as the items
            ' created in the constructor; F0 shows whole degrees.
            mPropertySet.item("Thermocouple" & i.ToString).set((templist(i)).val_as(units.temperature.celsius).ToString("F0"))

            'Add vals to graph
            'Accurate time by using # of timer ticks
            Dim curve As LineItem
            curve = ZedGraphControl1.GraphPane.CurveList(i)

            If curve Is Nothing Then Continue For
            Dim list As IPointListEdit = curve.Points

            If list Is Nothing Then Continue For
            ' CInt rounds the Celsius reading, so the graph also holds whole degrees.
            list.Add(x, CInt(templist(i).val_as(units.temperature.celsius)))
        Next
        myPropertyForm.PropertySet = mySet

        Dim xScale As ZedGraph.Scale = ZedGraphControl1.GraphPane.XAxis.Scale
        ' Once x passes Max minus MajorStep, the window moves forward and stays 30 s wide: at x =
        ' 25.25 with Max 30 and step 5, Max becomes 30.25 and Min 0.25.
        If (x > xScale.Max - xScale.MajorStep) Then
            xScale.Max = (x + xScale.MajorStep)
            xScale.Min = xScale.Max - 30
        End If

        ' Make sure the Y axis is rescaled to accomodate actual data
        ZedGraphControl1.AxisChange()

        ' Force a redraw
        ZedGraphControl1.Invalidate()

    End Sub

    Private Sub frmThermocoupleMonitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myTimer.Enabled = False
    End Sub

    Private Sub frmThermocoupleValues_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim ctr As Integer = 0
        'Changes color from black to assigned color
        For ctr = 0 To ZedGraphControl1.GraphPane.CurveList.Count() - 1
            ' A SeriesColor list shorter than the curve count leaves the remaining curves black.
            If mSeriesColor.Count > ctr Then
                Dim tmpla As LineItem = CType(ZedGraphControl1.GraphPane.CurveList(ctr), LineItem)
                tmpla.Line.Color = mSeriesColor(ctr)
            End If
        Next

        ' Anchoring is set only after the constructor's layout, so resizing stretches both
        ' controls from that starting size.
        ZedGraphControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        myPropertyForm.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

    End Sub

End Class
