' A jog panel that drives one of two motion axes, fringe or part, chosen at construction, and
' shows that axis's position. Holding the Far or Near button starts a jog at the speed picked in
' the combo box, and releasing it stops the jog. A timer polls the driver for the absolute or
' relative position and formats it into a label. The position mode is read from and saved to
' UserConfiguration, and absolute mode is offered only when the axis has been homed. Init starts
' the timer and enables the controls panel, ShutDown reverses that, and engine state and failure
' events are marshalled onto the UI thread with Invoke to enable or disable the form.
Imports System.Runtime.InteropServices
Imports VelmeRel.Engine
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units.length

Public Class frmMotionControl
    Implements IfrmMotionControl

    Private mAbsolutePositionAvailable As Boolean 'Is absolute position available in the current jog mode?
    Private mFarAboveNear As Boolean 'Is far button above near button?
    Private mHideOnClose As Boolean 'Should we hide or close this window when user closes it?
    ''' <summary>
    ''' Chooses which driver, drv_fringe_motion or drv_part_motion, receives every jog, reset and
    ''' position read in this form.
    ''' </summary>
    Public Enum ControlSourceValue
        FringeMotion
        PartMotion
    End Enum
    ''' <summary>
    ''' The integer value of the selected speed becomes a Single_w_length in mils that is passed to
    ''' start_jog_farther or start_jog_nearer, so Medium sends 30 mils. The combo box holds the
    ''' names, which are parsed back with Enum.Parse.
    ''' </summary>
    Public Enum JogSpeedValue As Integer
        Fast = 160
        Slow = 5
        Medium = 30
    End Enum
    ''' <summary>
    ''' Set once in the constructor and never changed afterwards.
    ''' </summary>
    Private mControlSource As ControlSourceValue
    ''' <summary>
    ''' Polls the position through UpdateLabel. It is enabled by Init, by an idle engine state and
    ''' by a failure event, and disabled by ShutDown and by any non-idle state.
    ''' </summary>
    Private WithEvents mTimer As System.Windows.Forms.Timer
    Private mPositionUpdateInterval As Single_w_time
    ''' <summary>
    ''' Unit used to display the position, mils by default. It is changed through PositionUnit.
    ''' </summary>
    Private mPositionUnit As units.length
    ''' <summary>
    ''' Stored per axis in UserConfiguration, and decides whether UpdateLabel reads abs_pos or
    ''' rel_pos.
    ''' </summary>
    Public Enum PositionModeValue
        Absolute
        Relative
    End Enum
    Public Sub New(ByVal FarAboveNear As Boolean, ByVal ControlSource As ControlSourceValue, ByVal HideOnClose As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        mHideOnClose = HideOnClose
        mControlSource = ControlSource

        ' The designer places Far above Near, so the two locations are swapped only when the
        ' caller wants Near on top.
        If Not FarAboveNear Then
            'We begin with the "Far" button above the "Near" button.
            'Swap the buttons to make the "Near" button above the "Far" button instead.
            Dim temp_point As Point = btnJogNear.Location
            btnJogNear.Location = btnJogFar.Location
            btnJogFar.Location = temp_point
        End If

        ' Items are added as enum names in Fast, Medium, Slow order. Selecting Medium gives the
        ' MouseDown handlers a SelectedItem to parse.
        cmbJogSpeed.Items.Add(JogSpeedValue.Fast.ToString())
        cmbJogSpeed.Items.Add(JogSpeedValue.Medium.ToString())
        cmbJogSpeed.Items.Add(JogSpeedValue.Slow.ToString())
        cmbJogSpeed.SelectedItem = JogSpeedValue.Medium.ToString()

        ' Setting Checked on a radio button here raises its CheckedChanged handler if the state
        ' changes. For Relative, that handler calls reset_rel_pos and saves the configuration.
        Select Case mControlSource
            Case ControlSourceValue.PartMotion
                If VelmeRel.Engine.DriverMgr.singleton().drv_part_motion.homed() Then
                    'Motion has been homed.  Set position mode based on user configuration.
                    If UserConfiguration.Singleton().SamplePositionMode = PositionModeValue.Absolute Then
                        rbtAbsolute.Checked = True
                    Else
                        rbtRelative.Checked = True
                    End If
                Else
                    'Motion hasn't been homed yet.  Disable absolute positions.
                    rbtAbsolute.Enabled = False
                    ' An unhomed axis is forced into relative mode whatever mode the user
                    ' configuration asked for.
                    rbtRelative.Checked = True
                End If
            Case ControlSourceValue.FringeMotion
                If VelmeRel.Engine.DriverMgr.singleton().drv_fringe_motion.homed() Then
                    'Motion has been homed.  Set position mode based on user configuration.
                    If UserConfiguration.Singleton().GratingPositionMode = PositionModeValue.Absolute Then
                        rbtAbsolute.Checked = True
                    Else
                        rbtRelative.Checked = True
                    End If
                Else
                    'Motion hasn't been homed yet.  Disable absolute positions.
                    rbtAbsolute.Enabled = False
                    rbtRelative.Checked = True
                End If
        End Select

        ' The default interval is 250 ms and can be changed through PositionUpdateInterval. The
        ' timer stays off until Init is called.
        mTimer = New System.Windows.Forms.Timer
        mTimer.Interval = 250 'milliseconds

        mPositionUnit = VelmeRel.Utility.units.length.mil
        lblPosition.Text = "Position (" & mPositionUnit.plural_name.ToLower & ")"

        ' The handlers are attached to the event manager singleton. They are removed in the
        ' Disposed handler so the singleton does not keep calling into a disposed form.
        AddHandler EventMgr.singleton().ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED
        AddHandler EventMgr.singleton().FAILURE, AddressOf Engine_FAILURE

        ' The jog controls stay disabled until Init is called.
        Panel1.Enabled = False
    End Sub

    'Ignore double clicks on the caption so the form can't be maximized that way,
    'and take the focus when the mouse activates the form.
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Security", "CA2116:AptcaMethodsShouldOnlyCallAptcaMethods")> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_MOUSEACTIVATE As Integer = &H21 'WM_MOUSEACTIVATE message (0x21)
        Const WM_NCLBUTTONDBLCLK As Integer = &HA3
        Select Case m.Msg
            Case WM_NCLBUTTONDBLCLK
                ' Hit-test value 2 (HTCAPTION) marks the title bar. Returning without calling the
                ' base swallows the caption double-click.
                If m.WParam.ToInt32 = 2 Then
                    Exit Sub
                End If
            Case WM_MOUSEACTIVATE
                ' The form takes the focus, and the message still continues to the base WndProc
                ' below.
                If MyBase.Focused = False Then MyBase.Focus()
        End Select
        MyBase.WndProc(m)
        'Call the original WndProc()
    End Sub 'WndProc

    ''' <summary>
    ''' The getter reports only the combo box's visibility, while the setter shows or hides both the
    ''' label and the combo box.
    ''' </summary>
    Public Property SpeedVisible() As Boolean Implements IfrmMotionControl.SpeedVisible
        Get
            Return cmbJogSpeed.Visible
        End Get
        Set(ByVal value As Boolean)
            lblJogSpeed.Visible = value
            cmbJogSpeed.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' The timer interval is exposed as a time in milliseconds. CInt rounds to the nearest integer,
    ''' so 12.6 ms becomes 13.
    ''' </summary>
    Public Property PositionUpdateInterval() As VelmeRel.Utility.Single_w_time Implements IfrmMotionControl.PositionUpdateInterval
        Get
            Return New VelmeRel.Utility.Single_w_time( _
                    CSng(mTimer.Interval), _
                    VelmeRel.Utility.units.time.millisecond)
        End Get
        Set(ByVal value As VelmeRel.Utility.Single_w_time)
            mTimer.Interval = CInt(value.val_as(VelmeRel.Utility.units.time.millisecond))
        End Set
    End Property
    ''' <summary>
    ''' These wrappers expose Form members through IfrmMotionControl, so code holding only the
    ''' interface can position, size and show this form.
    ''' </summary>
    Public Overloads Property FormBorderStyle() As System.Windows.Forms.FormBorderStyle Implements IfrmMotionControl.FormBorderStyle
        Get
            Return MyBase.FormBorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.FormBorderStyle)
            MyBase.FormBorderStyle = value
        End Set
    End Property
    Public Property FarMotion() As String Implements IfrmMotionControl.FarMotion
        Get
            Return btnJogFar.Text
        End Get
        Set(ByVal value As String)
            btnJogFar.Text = value
        End Set
    End Property
    Public Property NearMotion() As String Implements IfrmMotionControl.NearMotion
        Get
            Return btnJogNear.Text
        End Get
        Set(ByVal value As String)
            btnJogNear.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Starts position polling and enables the panel that holds the jog controls.
    ''' </summary>
    Public Sub Init() Implements IfrmMotionControl.Init
        mTimer.Enabled = True
        Panel1.Enabled = True
    End Sub

    Public Sub ShutDown() Implements IfrmMotionControl.ShutDown
        mTimer.Enabled = False
        ' Blocks the calling thread for two timer intervals, which is 500 ms at the default 250,
        ' before disabling the panel.
        Threading.Thread.Sleep(mTimer.Interval * 2)
        Panel1.Enabled = False
    End Sub

    Public Shadows Sub Show() Implements IfrmMotionControl.Show
        MyBase.Show()
    End Sub
    Public Shadows Sub Hide() Implements IfrmMotionControl.Hide
        MyBase.Hide()
    End Sub
    Public Shadows Sub Focus() Implements IfrmMotionControl.Focus
        MyBase.Focus()
    End Sub
    Public Shadows Property TopLevel() As Boolean Implements IfrmMotionControl.TopLevel
        Get
            Return MyBase.TopLevel
        End Get
        Set(ByVal value As Boolean)
            MyBase.TopLevel = value
        End Set
    End Property
    Public Shadows Property Location() As System.Drawing.Point Implements IfrmMotionControl.Location
        Get
            Return MyBase.Location
        End Get
        Set(ByVal value As System.Drawing.Point)
            MyBase.Location = value
        End Set
    End Property
    Public Shadows Property MdiParent() As System.Windows.Forms.Form Implements IfrmMotionControl.MdiParent
        Get
            Return MyBase.MdiParent
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            MyBase.MdiParent = value
        End Set
    End Property
    Public Shadows Property Size() As System.Drawing.Size Implements IfrmMotionControl.Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal value As System.Drawing.Size)
            MyBase.Size = value
        End Set
    End Property
    Public Property Title() As String Implements IfrmMotionControl.Title
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property
    Public Shadows ReadOnly Property Focused() As Boolean Implements IfrmMotionControl.Focused
        Get
            Return MyBase.Focused
        End Get
    End Property
    Public Shadows Property Visible() As Boolean Implements IfrmMotionControl.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads the Absolute radio button's Enabled state directly, so no separate field
    ''' tracks availability.
    ''' </summary>
    Public Property AbsolutePositionAvailable() As Boolean Implements IfrmMotionControl.AbsolutePositionAvailable
        Get
            Return rbtAbsolute.Enabled
        End Get
        Set(ByVal value As Boolean)
            rbtAbsolute.Enabled = value
            ' Disabling absolute mode while it is selected falls back to Relative. That raises
            ' rbtRelative_CheckedChanged, which resets the relative position and saves Relative as
            ' the mode.
            If Not rbtAbsolute.Enabled AndAlso rbtAbsolute.Checked Then
                rbtRelative.Checked = True
            End If
        End Set
    End Property
    Private mPositionDecimalPlaces As Integer
    Public Property PositionDecimalPlaces() As Integer Implements IfrmMotionControl.PositionDecimalPlaces
        Get
            Return mPositionDecimalPlaces
        End Get
        Set(ByVal value As Integer)
            ' Only negative values are rejected, so zero is accepted and shows whole numbers.
            If value < 0 Then
                Throw New Exception("PositionDecimalPlaces must be greater than zero.")
            End If
            ' The value becomes the digit count of an "F" format string. With 2, a position of
            ' 12.3456 is shown as "12.35".
            mPositionDecimalPlaces = value
        End Set
    End Property
    Public Property PositionUnit() As VelmeRel.Utility.units.length Implements IfrmMotionControl.PositionUnit
        Get
            Return mPositionUnit
        End Get
        Set(ByVal value As VelmeRel.Utility.units.length)
            mPositionUnit = value
            lblPosition.Text = "Position (" & mPositionUnit.plural_name.ToLower & ")"
            ' Redraws the position right away in the new unit instead of waiting for the next
            ' timer tick.
            UpdateLabel()
        End Set
    End Property
    Public Property PositionMode() As frmMotionControl.PositionModeValue Implements IfrmMotionControl.PositionMode
        Get
        End Get
        Set(ByVal Value As PositionModeValue)
        End Set
    End Property

    Private Sub btnJogFar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJogFar.MouseDown
        ' Reads the speed at the moment of the press, so changing the combo box mid-jog has no
        ' effect until the next press.
        Dim Speed As JogSpeedValue = CType([Enum].Parse(GetType(JogSpeedValue), cmbJogSpeed.SelectedItem.ToString), JogSpeedValue)

        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                ' The jog continues until btnJogFar_MouseUp calls stop_jog.
                DriverMgr.singleton.drv_fringe_motion.start_jog_farther(New Single_w_length(CInt(Speed), units.length.mil))
            Case ControlSourceValue.PartMotion
                DriverMgr.singleton.drv_part_motion.start_jog_farther(New Single_w_length(CInt(Speed), units.length.mil))
        End Select
    End Sub
    ''' <summary>
    ''' Releasing the button ends the jog that MouseDown started on the same axis.
    ''' </summary>
    Private Sub btnJogFar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJogFar.MouseUp
        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                DriverMgr.singleton.drv_fringe_motion.stop_jog()
            Case ControlSourceValue.PartMotion
                DriverMgr.singleton.drv_part_motion.stop_jog()
        End Select
    End Sub
    Private Sub btnJogNear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJogNear.MouseDown
        ' Mirrors the Far handler, but jogs nearer at the speed parsed from the combo box.
        Dim Speed As JogSpeedValue = CType([Enum].Parse(GetType(JogSpeedValue), cmbJogSpeed.SelectedItem.ToString), JogSpeedValue)

        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_fringe_motion().start_jog_nearer(New Single_w_length(CInt(Speed), units.length.mil))
            Case ControlSourceValue.PartMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_part_motion().start_jog_nearer(New Single_w_length(CInt(Speed), units.length.mil))
        End Select
    End Sub
    Private Sub btnJogNear_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJogNear.MouseUp
        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_fringe_motion().stop_jog()
            Case ControlSourceValue.PartMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_part_motion().stop_jog()
        End Select
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both the button being unchecked and the one being checked, so only
    ''' the newly checked button acts.
    ''' </summary>
    Private Sub rbtAbsolute_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtAbsolute.CheckedChanged
        If rbtAbsolute.Checked Then
            Select Case mControlSource
                Case ControlSourceValue.FringeMotion
                    UserConfiguration.Singleton().GratingPositionMode = PositionModeValue.Absolute
                Case ControlSourceValue.PartMotion
                    UserConfiguration.Singleton().SamplePositionMode = PositionModeValue.Absolute
            End Select
            ' Reset to zero works on the relative position, so it is offered only in relative
            ' mode.
            btnResetToZero.Enabled = False
            ' Saves the configuration so the chosen mode is used the next time this form is
            ' constructed.
            UserConfiguration.Singleton().Save()
        End If
    End Sub
    ''' <summary>
    ''' Each time relative mode is entered, reset_rel_pos is called before the mode is stored and
    ''' saved.
    ''' </summary>
    Private Sub rbtRelative_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtRelative.CheckedChanged
        If rbtRelative.Checked Then
            Select Case mControlSource
                Case ControlSourceValue.FringeMotion
                    VelmeRel.Engine.DriverMgr.singleton().drv_fringe_motion().reset_rel_pos()
                    UserConfiguration.Singleton().GratingPositionMode = PositionModeValue.Relative
                Case ControlSourceValue.PartMotion
                    VelmeRel.Engine.DriverMgr.singleton().drv_part_motion().reset_rel_pos()
                    UserConfiguration.Singleton().SamplePositionMode = PositionModeValue.Relative
            End Select
            btnResetToZero.Enabled = True
            UserConfiguration.Singleton().Save()
        End If
    End Sub
    ''' <summary>
    ''' Calls reset_rel_pos on the selected axis. The button is enabled only while relative mode is
    ''' selected.
    ''' </summary>
    Private Sub btnResetToZero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetToZero.Click
        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_fringe_motion().reset_rel_pos()
            Case ControlSourceValue.PartMotion
                VelmeRel.Engine.DriverMgr.singleton().drv_part_motion().reset_rel_pos()
        End Select
    End Sub

    ''' <summary>
    ''' Border style of the panel that holds the controls.
    ''' </summary>
    ''' <value></value>
    ''' <returns>Returns the BorderStyle.</returns>
    Public Property BorderStyle() As System.Windows.Forms.BorderStyle Implements IfrmMotionControl.BorderStyle
        Get
            Return Panel1.BorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.BorderStyle)
            Panel1.BorderStyle = value
        End Set
    End Property

    ''' <summary>
    ''' The position is refreshed on every tick, 250 ms by default.
    ''' </summary>
    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTimer.Tick
        UpdateLabel()
    End Sub
    ''' <summary>
    ''' The mode is read from UserConfiguration on each call rather than from the radio buttons. The
    ''' reading is converted to mPositionUnit and formatted with mPositionDecimalPlaces digits.
    ''' </summary>
    Private Sub UpdateLabel()
        Dim Position As Single_w_length
        Select Case mControlSource
            Case ControlSourceValue.FringeMotion
                Select Case UserConfiguration.Singleton().GratingPositionMode
                    Case PositionModeValue.Absolute
                        Position = DriverMgr.singleton().drv_fringe_motion().abs_pos()
                    Case PositionModeValue.Relative
                        Position = DriverMgr.singleton().drv_fringe_motion().rel_pos()
                End Select
            Case ControlSourceValue.PartMotion
                Select Case UserConfiguration.Singleton().SamplePositionMode
                    Case PositionModeValue.Absolute
                        Position = DriverMgr.singleton().drv_part_motion().abs_pos()
                    Case PositionModeValue.Relative
                        Position = DriverMgr.singleton().drv_part_motion().rel_pos()
                End Select
        End Select
        lblCurrentPosition.Text = Position.val_as(mPositionUnit).ToString("F" & mPositionDecimalPlaces)
        ' Refresh repaints the label immediately instead of waiting for the next paint cycle.
        lblCurrentPosition.Refresh()

    End Sub
    ''' <summary> Handle when a new engine state is reported </summary>
    Private Sub Engine_ENGINE_STATE_CHANGED(ByVal e As VelmeRel.Engine.EventEngineStateChanged)
        ' While the form is hidden it skips the update, so no Invoke is made.
        If Not Visible Then Exit Sub 'no need to update our staus if not displaying status
        Dim p(0) As Object
        p(0) = e
        ' Invoke runs the handler on the form's UI thread and waits until it finishes.
        Me.Invoke(New EventMgr.ENGINE_STATE_CHANGED_delegate(AddressOf Engine_ENGINE_STATE_CHANGED_Handler), p)
    End Sub
    ''' <summary> Handle new engine state on UI thread </summary>
    Private Sub Engine_ENGINE_STATE_CHANGED_Handler(ByVal e As VelmeRel.Engine.EventEngineStateChanged)
        ' Only the idle state re-enables the form and polling. Any other state disables both,
        ' which also blocks jogging.
        If (e.state = AnalysisEngine.State_t.idle) Then
            Me.Enabled = True
            mTimer.Enabled = True
        Else
            Me.Enabled = False
            mTimer.Enabled = False
        End If
    End Sub

    Private Sub Engine_FAILURE(ByVal e As VelmeRel.Engine.EventFailure)
        If Not Visible Then Exit Sub 'no need to update our staus if not displaying status
        Dim p(0) As Object
        p(0) = e
        Me.Invoke(New EventMgr.FAILURE_delegate(AddressOf Engine_FAILURE_Handler), p)
    End Sub
    ''' <summary> Handle engine failure on UI thread </summary>
    Private Sub Engine_FAILURE_Handler(ByVal e As VelmeRel.Engine.EventFailure)
        ' A failure re-enables the form and polling that a non-idle state had disabled.
        Me.Enabled = True
        mTimer.Enabled = True
    End Sub

    Private Sub frmMotionControl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user is handled here. With mHideOnClose set, the close is cancelled
        ' and the form is hidden. Otherwise the close proceeds and the Disposed handler detaches
        ' the engine events.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = mHideOnClose
            ' The current location is kept in Tag before hiding.
            Me.Tag = Location
            Hide()
            ' DoEvents processes pending messages so the hide takes effect before ShutDown blocks
            ' the thread.
            System.Windows.Forms.Application.DoEvents()
            Me.ShutDown()
        End If
    End Sub

    ''' <summary>
    ''' Detaches the same handlers that the constructor attached to the event manager singleton.
    ''' </summary>
    Private Sub frmMotionControl_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler EventMgr.singleton().ENGINE_STATE_CHANGED, AddressOf Engine_ENGINE_STATE_CHANGED
        RemoveHandler EventMgr.singleton().FAILURE, AddressOf Engine_FAILURE
    End Sub

    Private Sub frmMotionControl_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Don't let this form be maximized.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
        End If
    End Sub
End Class
