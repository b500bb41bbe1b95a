Namespace VelmeRel.Controls

    ''' <summary>The splash and About window the programs show: application name, version, copyright and a status line.</summary>
    Public Interface IfrmSplash
        Property Application() As String
        Property Version() As String
        Property Copyright() As String
        Property Status() As String
        ''' <summary>
        ''' Icon, ShowInTaskbar and TopMost map onto the form's own properties of those names.
        ''' </summary>
        Property Icon() As Icon
        Property ShowInTaskbar() As Boolean
        Property TopMost() As Boolean
        Sub Show()
        Function ShowDialog() As DialogResult
        Sub Close()
    End Interface

    Public Class frmSplash
        Inherits Form
        Implements IfrmSplash

        Private ReadOnly lblApplication As New Label
        Private ReadOnly lblVersion As New Label
        Private ReadOnly lblCopyright As New Label
        Private ReadOnly lblStatus As New Label
        Private ReadOnly picIcon As New PictureBox
        ''' <summary>
        ''' A Windows Forms timer, since it has a Tick event, so the fade runs on the UI thread.
        ''' </summary>
        Private WithEvents tmrFade As New Timer
        ''' <summary>
        ''' When the fade began; each tick measures opacity from it rather than counting ticks, so
        ''' late ticks do not slow the fade.
        ''' </summary>
        Private mFadeStart As Date
        Private mFadeTime As Integer

        ''' <summary>
        ''' Gives a splash centred on the screen, with nothing that closes it on a click.
        ''' </summary>
        Public Sub New(ByVal BorderStyle As FormBorderStyle)
            Me.FormBorderStyle = BorderStyle
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ClientSize = New Size(380, 170)
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.BackColor = Color.White
            picIcon.SetBounds(16, 16, 48, 48)
            picIcon.SizeMode = PictureBoxSizeMode.Zoom
            lblApplication.SetBounds(80, 16, 290, 30)
            lblApplication.Font = New Font(Me.Font.FontFamily, 14, FontStyle.Bold)
            lblVersion.SetBounds(80, 52, 290, 20)
            lblCopyright.SetBounds(80, 76, 290, 40)
            lblStatus.SetBounds(16, 136, 354, 20)
            ' The About constructor hooks the clicks of exactly these five controls.
            Me.Controls.AddRange(New Control() {picIcon, lblApplication, lblVersion, lblCopyright, lblStatus})
        End Sub

        ''' <summary>An About window: centred on its owner, closed by a click or a key.</summary>
        Public Sub New(ByVal BorderStyle As FormBorderStyle, ByVal owner As Form)
            Me.New(BorderStyle)
            ' Owner gives CenterParent a window to centre on.
            Me.Owner = owner
            Me.StartPosition = FormStartPosition.CenterParent
            ' KeyPreview lets the form's KeyDown fire for a key pressed while any child has focus.
            Me.KeyPreview = True
            For Each c As Control In Me.Controls
                ' Clicks on a label or the picture go to that control, not to the form, so each
                ' gets the handler too.
                AddHandler c.Click, AddressOf CloseOnClick
            Next
            AddHandler Me.Click, AddressOf CloseOnClick
            AddHandler Me.KeyDown, AddressOf CloseOnClick
        End Sub

        Private Sub CloseOnClick(ByVal sender As Object, ByVal e As EventArgs)
            Me.Close()
        End Sub

        ''' <summary>Milliseconds over which the window fades in when shown; 0 shows it at once.</summary>
        Public Property FadeTime() As Integer
            Get
                Return mFadeTime
            End Get
            Set(ByVal value As Integer)
                ' Read only in OnShown, so it must be set before the window is shown.
                mFadeTime = value
            End Set
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            If mFadeTime > 0 Then
                ' Starts fully transparent; each 20 ms tick then raises the opacity.
                Me.Opacity = 0
                mFadeStart = Now
                tmrFade.Interval = 20
                tmrFade.Start()
            End If
        End Sub

        Private Sub tmrFade_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrFade.Tick
            ' Fraction of FadeTime elapsed: with 500 ms, a tick 250 ms after showing sets opacity
            ' 0.5; the first tick at or past 500 ms sets 1 and stops the timer.
            Dim fraction As Double = (Now - mFadeStart).TotalMilliseconds / mFadeTime
            If fraction >= 1 Then
                tmrFade.Stop()
                fraction = 1
            End If
            Me.Opacity = fraction
        End Sub

        Public Property Application() As String Implements IfrmSplash.Application
            Get
                Return lblApplication.Text
            End Get
            Set(ByVal value As String)
                lblApplication.Text = value
                ' The application name also becomes the window caption.
                Me.Text = value
            End Set
        End Property

        Public Property Version() As String Implements IfrmSplash.Version
            Get
                Return lblVersion.Text
            End Get
            Set(ByVal value As String)
                lblVersion.Text = value
            End Set
        End Property

        Public Property Copyright() As String Implements IfrmSplash.Copyright
            Get
                Return lblCopyright.Text
            End Get
            Set(ByVal value As String)
                lblCopyright.Text = value
            End Set
        End Property

        ''' <summary>The current start-up step; the window repaints at once.</summary>
        Public Property Status() As String Implements IfrmSplash.Status
            Get
                Return lblStatus.Text
            End Get
            Set(ByVal value As String)
                lblStatus.Text = value
                ' Refresh paints the label now, so the text shows even while the UI thread is busy
                ' with start-up work and not painting.
                lblStatus.Refresh()
            End Set
        End Property

        ''' <summary>
        ''' Private implementations route the interface members to the form's own properties; the
        ''' icon setter also fills the picture box, or empties it for Nothing.
        ''' </summary>
        Private Property IfrmSplash_Icon() As Icon Implements IfrmSplash.Icon
            Get
                Return Me.Icon
            End Get
            Set(ByVal value As Icon)
                Me.Icon = value
                picIcon.Image = If(value Is Nothing, Nothing, value.ToBitmap())
            End Set
        End Property

        Private Property IfrmSplash_ShowInTaskbar() As Boolean Implements IfrmSplash.ShowInTaskbar
            Get
                Return Me.ShowInTaskbar
            End Get
            Set(ByVal value As Boolean)
                Me.ShowInTaskbar = value
            End Set
        End Property

        Private Property IfrmSplash_TopMost() As Boolean Implements IfrmSplash.TopMost
            Get
                Return Me.TopMost
            End Get
            Set(ByVal value As Boolean)
                Me.TopMost = value
            End Set
        End Property

        Private Sub IfrmSplash_Show() Implements IfrmSplash.Show
            Me.Show()
            ' Painted at once for the same reason as Status.
            Me.Refresh()
        End Sub

        Private Function IfrmSplash_ShowDialog() As DialogResult Implements IfrmSplash.ShowDialog
            ' Modal; with the owner constructor, a click or key closes it.
            Return Me.ShowDialog()
        End Function

        Private Sub IfrmSplash_Close() Implements IfrmSplash.Close
            Me.Close()
        End Sub
    End Class

End Namespace
