Imports vtk
Imports VelmeRel.Algorithms

Namespace VelmeRel.Graphing.VTK

    ''' <summary>
    ''' The 3-D scene of a surface graph in the vtk wrappers: one quad per 2 x 2 block of unmasked pixels with the
    ''' heights as point scalars, drawn as surface or wire frame, seen from the graph's view.
    ''' </summary>
    Public Class MainWindow

        Private ReadOnly mRenderWindow As New vtkRenderWindow
        Private ReadOnly mRenderer As New vtkRenderer
        ' The wrappers' vtkActor takes no mapper; vtkLODActor is the actor that does.
        Private mActor As vtkLODActor

        Public Sub New()
            mRenderer.SetRenderWindow(mRenderWindow)
        End Sub

        ''' <summary>Replaces the scene with disp, every stepSize-th pixel along each side.</summary>
        Public Sub Display(ByVal disp As Displacement, ByVal wireFrame As Boolean, ByVal view As Util.View, ByVal stepSize As Integer)
            Dim cells As New vtkCellArray
            Dim heights As New vtkFloatArray
            Dim cols As Integer = (disp.cols - 1) \ stepSize + 1
            Dim rows As Integer = (disp.rows - 1) \ stepSize + 1
            For row As Integer = 0 To rows - 1
                For col As Integer = 0 To cols - 1
                    Dim v As Single = disp.data(row * stepSize * disp.cols + col * stepSize)
                    heights.InsertNextValue(If(Single.IsNaN(v), 0, v))
                    If row = rows - 1 OrElse col = cols - 1 Then Continue For
                    Dim corners() As Integer = {row * cols + col, row * cols + col + 1, (row + 1) * cols + col + 1, (row + 1) * cols + col}
                    If corners.Any(Function(i) Single.IsNaN(disp.data((i \ cols) * stepSize * disp.cols + (i Mod cols) * stepSize))) Then Continue For
                    cells.InsertNextCell(4)
                    For Each i As Integer In corners
                        cells.InsertCellPoint(i)
                    Next
                Next
            Next
            Dim surface As New vtkPolyData
            surface.SetPolys(cells)
            surface.GetPointData.SetScalars(heights)
            Dim mapper As New vtkPolyDataMapper
            mapper.SetInput(surface)

            If mActor IsNot Nothing Then mRenderer.RemoveActor(mActor)
            mActor = New vtkLODActor
            mActor.AddLODMapper(mapper)
            If wireFrame Then
                mActor.GetProperty.SetRepresentationToWireframe()
            Else
                mActor.GetProperty.SetRepresentationToSurface()
            End If
            mRenderer.AddActor(mActor)

            mRenderer.ResetCamera()
            Dim camera As vtkCamera = mRenderer.GetActiveCamera
            camera.Elevation(view.Altitude)
            camera.Azimuth(view.Rotation)
        End Sub

    End Class

End Namespace
