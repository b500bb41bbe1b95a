Imports SurfaceAnalysis
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports VelmeRel.Algorithms.Gauges
Imports VelmeRel.AtalasoftSupport
Imports VelmeRel.Utility

''' <summary>The rules the analysis rests on: levelling, fits, gauges, chords and the tools' records.</summary>
Public Class AnalysisRuleTests

    Private Shared ReadOnly DataField As Reflection.FieldInfo = GetType(MatrixFloat).GetField("data", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    ''' <summary>A surface of cols x rows whose height at (col, row) is f(col, row) (NaN: masked), in mils, 0.01 inch a pixel.</summary>
    Private Shared Function Surface(ByVal cols As Integer, ByVal rows As Integer, ByVal f As Func(Of Double, Double, Double)) As Displacement
        Dim d As New Displacement(cols, rows)
        Dim z(cols * rows - 1) As Single
        For r As Integer = 0 To rows - 1
            For c As Integer = 0 To cols - 1
                z(r * cols + c) = CSng(f(c, r))
            Next
        Next
        DataField.SetValue(d, z)
        d.lres = New SizeF_w_length(0.01F, 0.01F, units.length.inch)
        Return d
    End Function

    Private Shared Function Heights(ByVal d As Displacement) As Single()
        Return CType(DataField.GetValue(d), Single())
    End Function

    Private Shared ReadOnly Tilted As Func(Of Double, Double, Double) = Function(x, y) 3 + 0.2 * x - 0.1 * y

    <Fact>
    Public Sub Levelling_EveryMethodFlattensATiltedPlane()
        For Each filter As IFilter In New IFilter() {New LSFRotate, New ThreePointRotate, New FourPointRotate}
            Dim d As Displacement = Surface(40, 30, Tilted)
            filter.apply(d)
            Assert.InRange(d.max - d.min, 0, 0.001)
            Assert.InRange(Math.Abs(d.max), 0, 0.001)
        Next
    End Sub

    <Fact>
    Public Sub PointLevelling_FailsWhenACornerHasNoData()
        Dim d As Displacement = Surface(40, 30, Function(x, y) If(x < 10 AndAlso y < 10, Double.NaN, 1))
        Assert.ThrowsAny(Of Exception)(Sub() CType(New ThreePointRotate, IFilter).apply(d))
        Assert.ThrowsAny(Of Exception)(Sub() CType(New FourPointRotate, IFilter).apply(d))
    End Sub

    <Fact>
    Public Sub FitPlaneFilter_RecoversAQuadraticAndKeepsOrFillsMaskedPoints()
        Dim quadratic As Func(Of Double, Double, Double) = Function(x, y) If(x = 5 AndAlso y = 5, Double.NaN, 1 + 0.1 * x + 0.02 * x * y - 0.03 * y * y)
        Dim kept As Displacement = Surface(20, 15, quadratic)
        CType(New FitPlaneFilter(2) With {.keep_mask_points = True}, IFilter).apply(kept)
        Assert.True(Single.IsNaN(Heights(kept)(5 * 20 + 5)))
        Assert.Equal(CSng(1 + 0.1 * 10 + 0.02 * 10 * 3 - 0.03 * 9), Heights(kept)(3 * 20 + 10), 3)
        Dim filled As Displacement = Surface(20, 15, quadratic)
        CType(New FitPlaneFilter(2) With {.keep_mask_points = False}, IFilter).apply(filled)
        Assert.Equal(CSng(1 + 0.5 + 0.5 - 0.75), Heights(filled)(5 * 20 + 5), 3)
        Dim plane As Displacement = Surface(20, 15, quadratic)
        CType(New FitPlaneFilter(1), IFilter).apply(plane)
        Assert.NotEqual(Heights(filled)(0), Heights(plane)(0))
    End Sub

    <Fact>
    Public Sub ROC_IsTheRadiusOfTheBestSphereInMeters()
        ' A cap of radius 100 inches (100000 mils) over a 0.4 x 0.3 inch area.
        Const R As Double = 100000
        Dim cap As Displacement = Surface(40, 30, Function(x, y) Math.Sqrt(R * R - ((x - 20) * 10) ^ 2 - ((y - 15) * 10) ^ 2) - R)
        Dim roc As Single_w_unit = New IGauge("ROC").calc(cap)
        Assert.Equal(units.length.meter, roc.unit)
        Assert.InRange(roc.val, -2.54 * 1.01, -2.54 * 0.99)
        Dim flat As Displacement = Surface(40, 30, Function(x, y) 0)
        Assert.ThrowsAny(Of Exception)(Function() New IGauge("ROC").calc(flat))
    End Sub

    <Fact>
    Public Sub GaugeResultsText_PutsTheResultAfterROCOnItsOwnLine()
        Const R As Double = 100000
        Dim cap As Displacement = Surface(40, 30, Function(x, y) Math.Sqrt(R * R - ((x - 20) * 10) ^ 2 - ((y - 15) * 10) ^ 2) - R)
        Dim results As List(Of GaugeValue) = Utility.CalculateSurfaceGauges(cap, New List(Of String) From {"ROC", "Max"})
        Dim lines() As String = Utility.GaugeResultsToString(results, Orientation.Vertical).Split(CChar(vbLf))
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("Max = ", lines(1))
    End Sub

    <Fact>
    Public Sub SurfaceGauges_CoplanarityIgnoresTiltWhileMinAndMaxDoNot()
        Dim bump As Func(Of Double, Double, Double) = Function(x, y) Tilted(x, y) + If(x = 20 AndAlso y = 15, 2, 0)
        Dim d As Displacement = Surface(40, 30, bump)
        Assert.InRange(New IGauge("Coplanarity").calc(d).val, 1.9, 2.1)
        Assert.Equal(d.max, New IGauge("Max").calc(d).val)
        Assert.Equal(d.min, New IGauge("Min").calc(d).val)
        Dim results As List(Of GaugeValue) = Utility.CalculateSurfaceGauges(d, New List(Of String) From {"Min", "NoSuchGauge", "ChordMin"})
        Assert.Equal(2, results.Count)
        Assert.Null(results(0).GaugeCalculationError)
        Assert.NotNull(results(1).GaugeCalculationError)
    End Sub

    <Fact>
    Public Sub ChordGauges_MeasureTheNamedChordAndNormalizeByItsEnds()
        Dim d As Displacement = Surface(40, 30, Function(x, y) 0.5 * x + If(y = 0 AndAlso x = 20, 3, 0))
        Assert.Equal(19.5F + 0.0F, New IGauge("TopEdgeMax").calc(d).val, 3)
        Assert.Equal(0.0F, New IGauge("Edge_Horizontal_UpperMin").calc(d).val, 3)
        Dim normalized As New IGauge("TopEdgeMax")
        normalized.properties("Normalize").set(True)
        Assert.Equal(3.0F, normalized.calc(d).val, 3)
        Assert.Contains("DownwardDiagonalMin", IGauge.gauge_list)
        Assert.False(New IGauge("Coplanarity").properties.exists("Normalize"))
    End Sub

    <Fact>
    Public Sub AKMPhase_SmoothsAcrossTheWrapWithoutBlurringIt()
        Dim phase As New PhaseByte(9, 3)
        Dim levels() As Byte = {240, 250, 255, 5, 15, 25, 35, 45, 55}
        Using bmp As New Bitmap(9, 3)
            For r As Integer = 0 To 2
                For c As Integer = 0 To 8
                    Dim v As Integer = If(r = 2 AndAlso c = 8, 0, levels(c))
                    bmp.SetPixel(c, r, Color.FromArgb(v, v, v))
                Next
            Next
            phase.load(bmp)
        End Using
        CType(New AKMPhase, IFilter).apply(phase)
        Using bmp As Bitmap = phase.make_bitmap
            Assert.True(bmp.GetPixel(2, 1).R >= 250 OrElse bmp.GetPixel(2, 1).R <= 5)
            Assert.InRange(CInt(bmp.GetPixel(6, 1).R), 33, 37)
            Assert.Equal(0, CInt(bmp.GetPixel(8, 2).R))
        End Using
    End Sub

    <Fact>
    Public Sub ChordTool_RecognisesThePredefinedChordsEitherWayRound()
        Dim size As New Size(101, 51)
        Assert.Equal(ChordTool.PredefinedChordValue.MajorDiagonal, ChordTool.ChordType(size, New ChordTool.ChordInfo("", New Point(100, 50), New Point(0, 0))))
        Assert.Equal(ChordTool.PredefinedChordValue.Horizontal, ChordTool.ChordType(size, New ChordTool.ChordInfo("", New Point(0, 25), New Point(100, 25))))
        Assert.Equal(ChordTool.PredefinedChordValue.Right, ChordTool.ChordType(size, New ChordTool.ChordInfo("", New Point(100, 0), New Point(99, 50))))
        Assert.Equal(ChordTool.PredefinedChordValue.Custom, ChordTool.ChordType(size, New ChordTool.ChordInfo("", New Point(10, 10), New Point(60, 40))))
    End Sub

    <Fact>
    Public Sub UndoDescriptions_GiveBackTheirRegions()
        Dim area = CropTool.GetCropAreaFromUndoDescription("Crop: Area,Elliptical,3,4,50,60")
        Assert.Equal(New Rectangle(3, 4, 50, 60), area.Bounds)
        Assert.Equal(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Elliptical, area.Shape)
        Dim masks = MaskTool.GetMaskRegionsFromUndoDescription("Burn All: Mask 1,Rectangular,0,0,5,5;Mask 2,Elliptical,1,2,3,4")
        Assert.Equal(2, masks.Count)
        Assert.Equal("Mask 2", masks(1).Name)
    End Sub

    <Fact>
    Public Sub InscribeShape_PaintsOutsideTheEllipseOnly()
        Using picture As New Bitmap(40, 20)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.White)
            End Using
            Using result As Bitmap = CropTool.InscribeShape(picture, VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Elliptical, Color.Black)
                Assert.Equal(Color.Black.ToArgb, result.GetPixel(0, 0).ToArgb)
                Assert.Equal(Color.White.ToArgb, result.GetPixel(20, 10).ToArgb)
            End Using
        End Using
    End Sub

End Class
