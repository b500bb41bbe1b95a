Imports System.Reflection
Imports SurfaceMeasurement
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports VelmeRel.Utility

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The program as a user drives it: one main window, opened once, with the simulated camera.</summary>
Public Class Program
    Private Shared mMain As frmMain

    ''' <summary>The main window with its camera window, and a grating to measure with.</summary>
    Public Shared Function Main() As frmMain
        If mMain Is Nothing Then
            mMain = New frmMain
            If GratingCollection.Singleton.Count = 0 Then
                GratingCollection.Singleton.Add(New Grating("T100", Grating.GratingDefinition.FREQUENCY, New Single_w_length(100, units.length.inch), New SizeF_w_length(New SizeF(8, 8), units.length.inch)))
            End If
            mMain.Show()
            Pump(500)
        End If
        Return mMain
    End Function

    Public Shared Function Camera() As frmCamera
        Return Main.MdiChildren.OfType(Of frmCamera).First
    End Function

    ''' <summary>Runs the message loop until done returns True or the time runs out.</summary>
    Public Shared Function Pump(ByVal milliseconds As Integer, Optional ByVal done As Func(Of Boolean) = Nothing) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(10)
        End While
        Return done Is Nothing
    End Function

    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function
End Class

Public Class Jobs

    <Fact>
    Public Sub Acquire_OpensPhaseCompositeAndSurfaceWindows()
        Dim main As frmMain = Program.Main
        Program.Camera.Acquire()
        Dim shown As Func(Of Boolean) = Function() main.MdiChildren.OfType(Of frmImage).Count >= 2 _
                                                   AndAlso main.MdiChildren.Any(Function(f) TypeOf f Is VelmeRel.Graphing.frmVTK3DDisplay)
        Assert.True(Program.Pump(30000, shown))
        Dim surface As VelmeRel.Graphing.frmVTK3DDisplay = main.MdiChildren.OfType(Of VelmeRel.Graphing.frmVTK3DDisplay).First
        Assert.StartsWith("Max - Min = ", surface.FooterText)
    End Sub

End Class
