Imports System.Reflection
Imports System.Windows.Forms
Imports VelmeRel.Algorithms
Imports VelmeRel.Graphing
Imports VelmeRel.Utility

''' <summary>The surface and chord graph windows, created as SurfaceAnalysis and SurfaceMeasurement create them.</summary>
Public Class GraphWindowsTests

    ''' <summary>A surface in mils whose heights are the given values, row by row.</summary>
    Private Shared Function Surface(ByVal values(,) As Single) As Displacement
        ' Displacement takes the column count first and the row count second, so a 2-by-4 array
        ' gives a surface four wide and two high.
        Dim d As New Displacement(values.GetLength(1), values.GetLength(0))
        Dim data(values.Length - 1) As Single
        For row As Integer = 0 To values.GetLength(0) - 1
            For col As Integer = 0 To values.GetLength(1) - 1
                ' Values are packed row-major, so row r and column c land at index r times the
                ' column count plus c; in the first test, the NaN at row 1, column 3 of a
                ' four-column array goes to index 7.
                data(row * values.GetLength(1) + col) = values(row, col)
            Next
        Next
        ' The packed heights are written straight into the private data field declared on
        ' MatrixFloat, which the Displacement inherits, instead of being set point by point.
        GetType(MatrixFloat).GetField("data", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(d, data)
        Return d
    End Function

    ''' <summary>
    ''' The surface windows take a list of zenvetra_disp records, so the surface is wrapped as the
    ''' only record's disp.
    ''' </summary>
    Private Shared Function SurfaceData(ByVal values(,) As Single) As List(Of zenvetra_disp)
        Return New List(Of zenvetra_disp) From {New zenvetra_disp With {.disp = Surface(values)}}
    End Function

    Private Shared Sub Invoke(ByVal target As Object, ByVal handler As String, ByVal sender As Object, Optional ByVal e As EventArgs = Nothing)
        ' The private event handler is found by name and called the way the form would call it,
        ' with EventArgs.Empty when no arguments are given.
        target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {sender, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function MenuItem(ByVal target As Object, ByVal field As String) As ToolStripMenuItem
        ' Menu items are private fields of the form, so they are read by reflection in order to
        ' check their Available or Checked state.
        Return CType(target.GetType.GetField(field, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target), ToolStripMenuItem)
    End Function

    <Fact>
    Public Sub SurfaceWindowWritesDataImageAndLegendFiles()
        ' A folder with a fresh GUID name keeps the files written here apart from other runs, and
        ' the whole folder is deleted at the end.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)).FullName
        Using graph As New frmVTK3DDisplay(FormBorderStyle.SizableToolWindow, FormStartPosition.Manual, 0)
            graph.Data = SurfaceData(New Single(,) {{0, 1, 2, 3}, {1, 2, 3, Single.NaN}})
            graph.GraphSize = New Size(300, 200)
            graph.HeaderText = "part1"
            graph.FooterText = "Max - Min = 3"
            graph.Populate()

            graph.SaveData(IO.Path.Combine(folder, "part1.dat"))
            ' SaveData writes one tab-separated line per row with no header, and a NaN height is
            ' written as the text NaN.
            Assert.Equal(New String() {"0" & vbTab & "1" & vbTab & "2" & vbTab & "3", "1" & vbTab & "2" & vbTab & "3" & vbTab & "NaN"}, IO.File.ReadAllLines(IO.Path.Combine(folder, "part1.dat")))

            graph.SaveImage(IO.Path.Combine(folder, "part1_3D.png"))
            Using image As Image = Image.FromFile(IO.Path.Combine(folder, "part1_3D.png"))
                Assert.Equal(New Size(300, 200), image.Size)
            End Using

            Dim legendFile As String = IO.Path.Combine(folder, "3D Legend.png")
            ' SaveLegend is shared rather than per window, so the range from -2 to 3 mils and the
            ' window's Legend are passed in, and the bitmap is the size given.
            frmVTK3DDisplay.SaveLegend(legendFile, New Size(80, 250), Color.White, New Single_w_unit(-2, units.length.mil), New Single_w_unit(3, units.length.mil), 1, graph.Legend, "mils")
            Using legend As New Bitmap(legendFile)
                Assert.Equal(New Size(80, 250), legend.Size)
                ' Both samples sit in column 8, one near the top and one near the bottom, and the
                ' checks expect red at the top of the range and blue at the bottom.
                Dim top As Color = legend.GetPixel(8, 40), bottom As Color = legend.GetPixel(8, 235)
                Assert.True(top.R > 200 AndAlso top.B < 60, "the highest value is red")
                Assert.True(bottom.B > 200 AndAlso bottom.R < 60, "the lowest value is blue")
            End Using
        End Using
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>The native layer is a stand-in that keeps nothing, so the scene is read from the calls that build it.</summary>
    <Fact>
    Public Sub SurfaceSceneGivesItsActorTheMapper()
        Dim display As MethodInfo = GetType(Global.VelmeRel.Graphing.VTK.MainWindow).GetMethod("Display")
        ' The body of Display is scanned for the methods it calls, because the scene can't be read
        ' back once it is built.
        Dim il() As Byte = display.GetMethodBody.GetILAsByteArray
        Dim called As New List(Of String)
        ' The scan stops five bytes from the end so that each four-byte token after a matched
        ' opcode byte stays inside the array.
        For i As Integer = 0 To il.Length - 5
            Try
                ' Any byte can match by chance, and ResolveMethod throws ArgumentException for a
                ' token that isn't a method, so those hits are dropped by the empty Catch.
                If il(i) = &H28 OrElse il(i) = &H6F Then called.Add(display.Module.ResolveMethod(BitConverter.ToInt32(il, i + 1)).Name)
            Catch ex As ArgumentException
            End Try
        Next
        Assert.Contains("AddLODMapper", called)
    End Sub

    <Fact>
    Public Sub SurfaceConfigurationRoundTripsAndItsStyleReachesDataSetLater()
        Dim file As String = IO.Path.GetTempFileName
        Using source As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
            source.Data = SurfaceData(New Single(,) {{0, 1}, {2, 3}})
            source.DataAppearance(0).Style = SurfaceAppearance.StyleValue.WireFrame
            source.View.Altitude = 20
            source.View.Rotation = 60
            source.GraphSize = New Size(320, 240)
            source.UseDefaultZMaximum = False
            source.CustomZMaximum = New Single_w_unit(5, units.length.micron)
            source.SaveConfiguration(file)
        End Using
        Using loaded As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
            loaded.LoadConfiguration(file)
            ' The data is set after LoadConfiguration, so the saved wire-frame style has to reach
            ' a surface that arrives later.
            loaded.Data = SurfaceData(New Single(,) {{0, 1}, {2, 3}})
            Assert.Equal(SurfaceAppearance.StyleValue.WireFrame, loaded.DataAppearance(0).Style)
            Assert.Equal(20.0F, loaded.View.Altitude)
            Assert.Equal(60.0F, loaded.View.Rotation)
            Assert.Equal(New Size(320, 240), loaded.GraphSize)
            Assert.False(loaded.UseDefaultZMaximum)
            Assert.Equal(5.0F, loaded.CustomZMaximum.val_as(units.length.micron), 3)
            Dim low, high As Single
            ' ZRange reports in the surface's own unit of mils, so the custom maximum of 5 microns
            ' comes back as 5 / 25.4, about 0.197, while the low end is the data minimum of 0.
            loaded.ZRange(low, high)
            Assert.Equal(0.0F, low)
            Assert.Equal(5 / 25.4F, high, 4)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SurfaceUnitChangeReportsTheDataInTheNewUnitAndTheFooterFollows()
        Using graph As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
            graph.Data = SurfaceData(New Single(,) {{0, 1}, {2, 3}})
            Dim reported As Displacement = Nothing
            ' The handler gets the data already converted to the new unit, and the footer it sets
            ' is what the window then shows.
            AddHandler graph.ZUnitsChanged, Sub(sender As Ifrm3DDisplay, previous As units.length, current As units.length, data As Displacement)
                                                Assert.True(previous = units.length.mil AndAlso current = units.length.micron)
                                                reported = data
                                                sender.Footer = "Max = " & data.max
                                            End Sub
            Dim micron As New ToolStripMenuItem With {.Tag = units.length.micron}
            Invoke(graph, "ZUnit_Click", micron)
            ' A maximum of 3 mils is reported as 76.2 microns, while the window's own Data stays
            ' in mils with a maximum of 3.
            Assert.Equal(3 * 25.4F, reported.max, 3)
            Assert.Equal(3.0F, graph.Data(0).disp.max)
            Assert.True(graph.zUnit = units.length.micron)
            Assert.Equal("Max = " & reported.max, graph.FooterText)
        End Using
    End Sub

    <Fact>
    Public Sub ContextMenuFilterShowsOnlyTheChosenEntries()
        Using graph As New frmVTK3DDisplay(FormBorderStyle.Sizable, FormStartPosition.CenterParent, 0)
            ' The filter is a bit mask of menu entries; with 6, Save Image stays available while
            ' the Z units and wire-frame entries are hidden.
            graph.ContextMenuFilter = 6
            ' Availability is applied in the Opening handler, so the handler has to run after each
            ' filter change before the items are checked.
            Invoke(graph, "Menu_Opening", graph.ContextMenuStrip, New System.ComponentModel.CancelEventArgs)
            Assert.True(MenuItem(graph, "mnuSaveImage").Available)
            Assert.False(MenuItem(graph, "mnuZUnits").Available)
            Assert.False(MenuItem(graph, "mnuWireFrame").Available)

            ' 31 with the ShowAsWireFrame bit cleared brings back the Z units entry but still
            ' hides the wire-frame entry.
            graph.ContextMenuFilter = 31 And Not CInt(Ifrm3DDisplay.ContextMenuItemsValue.ShowAsWireFrame)
            Invoke(graph, "Menu_Opening", graph.ContextMenuStrip, New System.ComponentModel.CancelEventArgs)
            Assert.True(MenuItem(graph, "mnuZUnits").Available)
            Assert.False(MenuItem(graph, "mnuWireFrame").Available)
        End Using
    End Sub

    Private Shared Function Chords() As List(Of Displacement)
        ' One chord with five heights 0.5 inch apart spans positions 0 to 2 inches, from height 1
        ' at one end to 3 at the other.
        Dim chord As Displacement = Surface(New Single(,) {{1, 2, 5, 2, 3}})
        chord.lres = New SizeF_w_length(0.5F, 0.5F, units.length.inch)
        chord.Tag = "Diagonal"
        Return New List(Of Displacement) From {chord}
    End Function

    <Fact>
    Public Sub ChordDataFilesHoldTheChordsAsPlotted()
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)).FullName
        Using graph As New frmZedGraph2DDisplay(FormBorderStyle.None, FormStartPosition.Manual, 0)
            Dim chartWindow As Ifrm2DDisplay = graph
            chartWindow.Data = Chords()
            chartWindow.Normalized = True
            chartWindow.Header = "part1"
            chartWindow.Footer = "Min = -0.5"
            chartWindow.Populate()

            chartWindow.SaveData(IO.Path.Combine(folder, "part1_crd.txt"))
            Dim lines() As String = IO.File.ReadAllLines(IO.Path.Combine(folder, "part1_crd.txt"))
            ' The text file starts with a header line built from the chord's Tag and its units,
            ' and each point then takes one line, so point i is on line i + 1.
            Assert.Equal("Diagonal Position (inches)" & vbTab & "Diagonal Displacement (mils)", lines(0))
            ' Normalizing subtracts the straight line through the chord's end points, which is 1 +
            ' x here, so 5 at 1 inch becomes 3, 2 at 1.5 becomes -0.5 and 3 at 2 becomes 0.
            Assert.Equal("1" & vbTab & "3", lines(3))
            Assert.Equal("1.5" & vbTab & "-0.5", lines(4))
            Assert.Equal("2" & vbTab & "0", lines(5))

            chartWindow.SaveData(IO.Path.Combine(folder, "part1_crd.dat"))
            ' The .dat file holds the same lines as the .txt file but without the header.
            Assert.Equal(lines.Skip(1), IO.File.ReadAllLines(IO.Path.Combine(folder, "part1_crd.dat")))

            chartWindow.SaveImage(IO.Path.Combine(folder, "part1_crd.png"))
            Using image As Image = Image.FromFile(IO.Path.Combine(folder, "part1_crd.png"))
                Assert.Equal(graph.GraphSize, image.Size)
            End Using
            ' The footer is drawn as the pane's only text object.
            Assert.Equal("Min = -0.5", graph.Graph.GraphPane.GraphObjList.OfType(Of ZedGraph.TextObj).Single.Text)
        End Using
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub ChordConfigurationColoursReachChordsSetLater()
        Dim file As String = IO.Path.GetTempFileName
        Using source As New frmZedGraph2DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
            source.Data = Chords()
            source.DataAppearance(0).LineColor = Color.Blue
            source.DataAppearance(0).LineWidth = 3
            source.UseDefaultYMinimum = False
            source.CustomYMinimum = New Single_w_unit(-2, units.length.mil)
            source.GraphSize = New Size(500, 300)
            source.SaveConfiguration(file)
        End Using
        Using loaded As New frmZedGraph2DDisplay(FormBorderStyle.None, FormStartPosition.Manual, 0)
            loaded.LoadConfiguration(file)
            loaded.Data = Chords()
            loaded.Populate()
            Assert.Equal(Color.Blue.ToArgb, loaded.DataAppearance(0).LineColor.ToArgb)
            Assert.Equal(3.0F, loaded.DataAppearance(0).LineWidth)
            Assert.Equal(New Size(500, 300), loaded.GraphSize)
            ' The custom Y minimum of -2 mils, loaded from the file, sets the axis scale once the
            ' chords are populated.
            Assert.Equal(-2.0, loaded.Graph.GraphPane.YAxis.Scale.Min)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ChordUnitAndNormalizingChangesReportTheChordsAsPlotted()
        Using graph As New frmZedGraph2DDisplay(FormBorderStyle.Sizable, FormStartPosition.WindowsDefaultLocation, 1)
            graph.Data = Chords()
            Dim reported As List(Of Displacement) = Nothing
            AddHandler graph.NormalizedChanged, Sub(sender As Ifrm2DDisplay, shown As List(Of Displacement)) reported = shown
            AddHandler graph.YUnitsChanged, Sub(sender As Ifrm2DDisplay, previous As units.length, current As units.length, shown As List(Of Displacement)) reported = shown

            ' The checked state is set before the click handler runs, and the handler turns
            ' Normalized on.
            MenuItem(graph, "mnuNormalized").Checked = True
            Invoke(graph, "Normalized_Click", Nothing)
            Assert.True(graph.Normalized)
            ' The event reports the normalized chord, whose peak is 3, while the window's Data
            ' keeps the raw peak of 5.
            Assert.Equal(3.0F, reported(0).max)
            Assert.Equal(5.0F, graph.Data(0).max)

            Invoke(graph, "YUnit_Click", New ToolStripMenuItem With {.Tag = units.length.micron})
            ' Unlike the surface window, a Y unit change converts the window's own chords, and the
            ' reported normalized peak of 3 mils becomes 76.2 microns.
            Assert.True(graph.Data(0).unit = units.length.micron)
            Assert.Equal(3 * 25.4F, reported(0).max, 3)
        End Using
    End Sub

End Class
