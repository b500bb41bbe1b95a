' Stand-in for the measurement camera(s), which can't be had here. It films a simulated part:
' the phase map of the camera source file chosen in the simulation settings (a .zenvetra_phase or
' .zenvetra_disp), lit by fringes that shift as the fringe stage moves (one fringe per grating
' pitch of stage travel). Without a source file the part is flat. A DIC pair sees the same part,
' the second camera from 8 pixels to the side.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.Utility

Namespace VelmeRel.Devices

    Public Class SimulatedCamera
        Implements ICameraDriver

        Private Const Background As Single = 120
        Private Const Modulation As Single = 100
        Private Const Unlit As Single = 30

        Private ReadOnly mCameras As Integer
        Private ReadOnly mResolution As New Size(640, 480)
        Private ReadOnly mProperties As New property_set
        Private mFrameRate As Single = 10
        Private mLive As Boolean
        Private mLiveThread As Thread
        Private mSourceFile As String = ""
        ' Fringe fraction (0..1) of each pixel; NaN where the part shows no fringes.
        Private mScene(,) As Single
        Private ReadOnly mRandom As New Random
        Private ReadOnly mLock As New Object
        Private ReadOnly mWriteLock As New Object

        Public Event FrameGrabbed() Implements ICameraDriver.FrameGrabbed

        Public Sub New(ByVal cameras As Integer)
            mCameras = cameras
            mProperties.name = "Camera"
            mProperties.add(New property_item(ICameraDriver.PropertyName.SimulateNoise.ToString, False))
            mProperties.add(New property_item(ICameraDriver.PropertyName.ShutterSpeed.ToString, 50))
            mProperties.add(New property_item(ICameraDriver.PropertyName.SourceFile.ToString, ""))
            ReDim mScene(mResolution.Width - 1, mResolution.Height - 1)
        End Sub

        Public ReadOnly Property resolution() As Size Implements ICameraDriver.resolution
            Get
                Return mResolution
            End Get
        End Property

        Public ReadOnly Property global_properties() As property_set Implements ICameraDriver.global_properties
            Get
                Return mProperties
            End Get
        End Property

        Public Property ShowSaturatedPixels() As Boolean Implements ICameraDriver.ShowSaturatedPixels
        Public Property ShowDarkPixels() As Boolean Implements ICameraDriver.ShowDarkPixels

        Public ReadOnly Property GrabbingContinuously() As Boolean Implements ICameraDriver.GrabbingContinuously
            Get
                Return mLive
            End Get
        End Property

        Public Property DesiredFrameRate() As Single Implements ICameraDriver.DesiredFrameRate
            Get
                Return mFrameRate
            End Get
            Set(ByVal value As Single)
                mFrameRate = Math.Max(0.5F, value)
            End Set
        End Property

        Public Sub grabContinuous(ByVal ImageData As IntPtr, ByVal rowStride As Integer, ByVal depth As Byte) Implements ICameraDriver.grabContinuous
            grabContinuous(New List(Of IntPtr) From {ImageData}, rowStride, CInt(depth))
        End Sub

        Public Sub grabContinuous(ByVal ImageData As List(Of IntPtr), ByVal rowStride As Integer, ByVal depth As Integer) Implements ICameraDriver.grabContinuous
            halt()
            mLive = True
            Dim buffers As New List(Of IntPtr)(ImageData)
            mLiveThread = New Thread(Sub() live_loop(buffers, rowStride, depth))
            mLiveThread.IsBackground = True
            mLiveThread.Start()
        End Sub

        Private Sub live_loop(ByVal buffers As List(Of IntPtr), ByVal rowStride As Integer, ByVal depth As Integer)
            Dim me_thread As Thread = Thread.CurrentThread
            While mLive AndAlso mLiveThread Is me_thread
                ' Frames are written under the lock that halt waits for, so no frame is written
                ' into a buffer after halt returns.
                SyncLock mWriteLock
                    If Not (mLive AndAlso mLiveThread Is me_thread) Then Exit While
                    For i As Integer = 0 To Math.Min(buffers.Count, mCameras) - 1
                        write_frame(frame(i), buffers(i), rowStride, depth)
                    Next
                End SyncLock
                If mLive AndAlso mLiveThread Is me_thread Then RaiseEvent FrameGrabbed()
                Thread.Sleep(CInt(1000 / mFrameRate))
            End While
        End Sub

        ''' <summary>Writes grey levels into a BGR buffer, marking saturated pixels red and dark ones blue when asked.</summary>
        Private Sub write_frame(ByVal levels(,) As Byte, ByVal buffer As IntPtr, ByVal rowStride As Integer, ByVal depth As Integer)
            Dim bytesPerPixel As Integer = Math.Max(1, depth \ 8)
            Dim row(rowStride - 1) As Byte
            For y As Integer = 0 To mResolution.Height - 1
                For x As Integer = 0 To mResolution.Width - 1
                    Dim v As Byte = levels(x, y)
                    Dim p As Integer = x * bytesPerPixel
                    If bytesPerPixel = 1 Then
                        row(p) = v
                    Else
                        row(p) = v : row(p + 1) = v : row(p + 2) = v
                        If ShowSaturatedPixels AndAlso v = 255 Then row(p) = 0 : row(p + 1) = 0
                        If ShowDarkPixels AndAlso v = 0 Then row(p) = 255
                    End If
                Next
                Marshal.Copy(row, 0, buffer + y * rowStride, Math.Min(rowStride, mResolution.Width * bytesPerPixel))
            Next
        End Sub

        Public Function grab() As List(Of IntensityByte) Implements ICameraDriver.grab
            Dim frames As New List(Of IntensityByte)
            For i As Integer = 0 To mCameras - 1
                Dim levels(,) As Byte = frame(i)
                Using bmp As New Bitmap(mResolution.Width, mResolution.Height, PixelFormat.Format24bppRgb)
                    Dim bits As BitmapData = bmp.LockBits(New Rectangle(Point.Empty, mResolution), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
                    write_frame(levels, bits.Scan0, bits.Stride, 24)
                    bmp.UnlockBits(bits)
                    frames.Add(New IntensityByte(bmp))
                End Using
            Next
            Return frames
        End Function

        Public Sub halt() Implements ICameraDriver.halt
            mLive = False
            mLiveThread = Nothing
            SyncLock mWriteLock
            End SyncLock
        End Sub

        ''' <summary>One frame of camera i: the part's fringes at the fringe stage's present position.</summary>
        Private Function frame(ByVal camera As Integer) As Byte(,)
            load_scene()
            Dim shift As Double = 0
            Dim stage As IMotionDriver = DriverMgr.singleton.drv_fringe_motion
            Dim grating As Grating = ConfigMgr.singleton.Grating
            If stage IsNot Nothing AndAlso grating IsNot Nothing Then
                Dim pitch As Single = grating.Pitch.val_as(units.length.mil)
                If pitch > 0 Then shift = stage.abs_pos.val_as(units.length.mil) / pitch
            End If
            Dim noise As Boolean = CBool(mProperties(ICameraDriver.PropertyName.SimulateNoise).val_obj)
            Dim gain As Single = CSng(Val(mProperties(ICameraDriver.PropertyName.ShutterSpeed).val)) / 50.0F
            Dim dx As Integer = camera * 8
            Dim levels(mResolution.Width - 1, mResolution.Height - 1) As Byte
            SyncLock mLock
                For y As Integer = 0 To mResolution.Height - 1
                    For x As Integer = 0 To mResolution.Width - 1
                        Dim sx As Integer = Math.Min(mResolution.Width - 1, x + dx)
                        Dim f As Single = mScene(sx, y)
                        Dim v As Double = If(Single.IsNaN(f), Unlit, Background + Modulation * Math.Cos(2 * Math.PI * (f + shift)))
                        v *= gain
                        If noise Then v += mRandom.Next(-4, 5)
                        levels(x, y) = CByte(Math.Max(0, Math.Min(255, v)))
                    Next
                Next
            End SyncLock
            Return levels
        End Function

        ''' <summary>Reads the source file again when the simulation settings name another one.</summary>
        Private Sub load_scene()
            Dim file As String = mProperties(ICameraDriver.PropertyName.SourceFile).val
            If file = mSourceFile Then Return
            Dim scene(mResolution.Width - 1, mResolution.Height - 1) As Single
            If file <> "" Then
                For x As Integer = 0 To mResolution.Width - 1
                    For y As Integer = 0 To mResolution.Height - 1
                        scene(x, y) = Single.NaN
                    Next
                Next
                Dim source As zenvetra_phase = If(IO.Path.GetExtension(file).ToLower = ".zenvetra_disp", New zenvetra_disp(file), New zenvetra_phase(file))
                ' The phase picture's grey levels are the phase levels: 0 masked, else fraction (level - 1) / 255.
                Using bmp As Bitmap = source.phase.make_bitmap
                    Dim bits As BitmapData = bmp.LockBits(New Rectangle(Point.Empty, bmp.Size), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
                    Dim raw(bits.Stride * bmp.Height - 1) As Byte
                    Marshal.Copy(bits.Scan0, raw, 0, raw.Length)
                    bmp.UnlockBits(bits)
                    For y As Integer = 0 To bmp.Height - 1
                        For x As Integer = 0 To bmp.Width - 1
                            Dim cx As Integer = x + source.phase.offset.X
                            Dim cy As Integer = y + source.phase.offset.Y
                            If cx < 0 OrElse cy < 0 OrElse cx >= mResolution.Width OrElse cy >= mResolution.Height Then Continue For
                            Dim level As Byte = raw(y * bits.Stride + x * 3)
                            If level <> 0 Then scene(cx, cy) = CSng((level - 1) / 255)
                        Next
                    Next
                End Using
            End If
            SyncLock mLock
                mScene = scene
                mSourceFile = file
            End SyncLock
        End Sub
    End Class

End Namespace
