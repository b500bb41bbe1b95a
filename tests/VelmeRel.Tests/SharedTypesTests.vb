Imports VelmeRel.Algorithms
Imports VelmeRel.Utility

Public Class SharedTypesTests

    <Fact>
    Public Sub UnitsConvertByNameAndOnUnitChange()
        ' At 1000 mils per inch and 25.4 mm per inch, 2 inches is 2000 mils or 50.8 mm, and
        ' changing the unit converts the value to 50800 microns.
        Dim v As New Single_w_length(2, units.length.inch)
        Assert.Equal(2000.0F, v.val_as(New units.length("mils")), 2)
        Assert.Equal(50.8F, v.val_as(units.factory.create("mm")), 3)
        v.unit = units.length.micron
        Assert.Equal(50800.0F, v.val, 1)
        Assert.True(New units.length("um") = units.length.micron)
        ' Times compare across units, so 1500 ms is greater than 1 s.
        Assert.True(New Single_w_time(1500, units.time.millisecond) > New Single_w_time(1, units.time.second))
    End Sub

    <Fact>
    Public Sub PropertySetXmlRoundTripKeepsTypes()
        Dim file As String = IO.Path.GetTempFileName
        Dim ps As New property_set With {.name = "Settings"}
        ps.add(New property_item("Step", New Single_w_time(2.5F, units.time.second)))
        ps.add(New property_item("Units", Misc.ApplicationZunits.um))
        ps.add(New property_item("Area", New SizeF_w_length(1.5F, 2, units.length.millimeter)))
        property_set.to_xml_file(New List(Of property_set) From {ps}, file)

        ' The template fixes each item's name and type, and its starting values differ from the
        ' saved ones, so the asserts show that the values came from the file.
        Dim template As New property_set
        template.add(New property_item("Step", New Single_w_time(1, units.time.second)))
        template.add(New property_item("Units", Misc.ApplicationZunits.mils))
        template.add(New property_item("Area", New SizeF_w_length(0, 0, units.length.inch)))
        Assert.Equal("Settings", property_set.xml_file_contents(file)(0).name)
        ' Only the set named Settings is read, and its values are written into the matching items
        ' of the template.
        property_set.from_xml_file(file, template, "Settings")
        Assert.Equal(2.5F, DirectCast(template("Step").val_obj, Single_w_time).val_as(units.time.second))
        Assert.Equal(Misc.ApplicationZunits.um, template.item(template("Units").name).val_obj)
        Assert.Equal(New SizeF(1.5F, 2), DirectCast(template("Area").val_obj, SizeF_w_length).val_as(units.length.millimeter))
        IO.File.Delete(file)
    End Sub

    ''' <summary>Four frames of a tilted plane, 2.5 fringes across: phase, unwrapped surface, file round trip.</summary>
    <Fact>
    Public Sub PhaseUnwrapsAndRoundTripsThroughFiles()
        Dim frames As New List(Of IntensityByte)
        For k As Integer = 0 To 3
            Using bmp As New Bitmap(40, 10)
                For x As Integer = 0 To 39
                    ' Each column gets a cosine grey level with 2.5 periods across 40 pixels, and
                    ' each frame k is shifted by a quarter period.
                    Dim grey As Integer = CInt(128 + 100 * Math.Cos(2 * Math.PI * (2.5 * x / 40) + k * Math.PI / 2))
                    For y As Integer = 0 To 9
                        bmp.SetPixel(x, y, Color.FromArgb(grey, grey, grey))
                    Next
                Next
                frames.Add(New IntensityByte(bmp))
            End Using
        Next
        Dim phase As New PhaseByte(frames, Nothing, 10)
        phase.fringevalue = 4
        Dim data As New zenvetra_disp With {.phase = phase, .intensity = frames, .disp = New Displacement(phase)}
        Assert.InRange(data.disp.max - data.disp.min, 9.7F, 9.8F) ' 4 × 2.5 × 39/40 fringes
        ' A grating defined by a frequency of 100 per inch is expected to come back from the file
        ' with a pitch of 0.01 inch.
        data.grating = New Grating("G1", Grating.GratingDefinition.FREQUENCY, New Single_w_length(100, units.length.inch), New SizeF_w_length(5, 5, units.length.inch))

        Dim file As String = IO.Path.GetTempFileName
        data.save(file)
        Dim loaded As New zenvetra_disp(file)
        Assert.Equal(data.disp.max, loaded.disp.max)
        Assert.Same(units.length.mil, loaded.disp.unit)
        Assert.Equal(4, loaded.intensity.Count)
        Assert.Equal(0.01F, loaded.grating.Pitch.val, 4)
        ' A pixel of the phase bitmap is compared after reading the same file back as a
        ' zenvetra_phase.
        Assert.Equal(phase.make_bitmap.GetPixel(7, 3), New zenvetra_phase(file).phase.make_bitmap.GetPixel(7, 3))
        IO.File.Delete(file)
    End Sub

    ''' <summary>The grating's compensation surface, read back from the file, is subtracted at each pixel's place.</summary>
    <Fact>
    Public Sub GratingCompensationSurfaceIsSubtractedInTheSurfaceUnit()
        ' The surface starts at zero everywhere, so after the subtraction each height is just the
        ' negated compensation.
        Dim data As New zenvetra_disp With {.phase = New PhaseByte(3, 2), .disp = New Displacement(3, 2)}
        data.disp.lres = New SizeF_w_length(0.5F, 0.5F, units.length.inch)
        data.grating = New Grating("G2", Grating.GratingDefinition.PITCH, New Single_w_length(0.01F, units.length.inch), New SizeF_w_length(5, 5, units.length.inch))
        ' The coefficients are in microinches with positions in inches, so 1000 is 1 mil and 2000
        ' is 2 mils per inch; with a spacing of 0.5 inch, the three columns sit at 0, 0.5 and 1
        ' inch.
        data.grating.CompensationSurface = New polysurf3d(New List(Of Single) From {1000, 2000, 0, 0, 0, 0}, units.length.inch, units.length.microinch)

        Dim file As String = IO.Path.GetTempFileName
        data.save(file)
        Dim loaded As New zenvetra_disp(file)
        IO.File.Delete(file)
        loaded.disp.subtract_polysurf(loaded.grating.CompensationSurface)
        Assert.Equal(-3.0F, loaded.disp.min, 4) ' 1 + 2 mils per inch × 1 inch at the last column
        ' At the first column only the 1 mil constant is subtracted, which gives the maximum of
        ' -1.
        Assert.Equal(-1.0F, loaded.disp.max, 4)
    End Sub

    ''' <summary>The README example: phaseHelper keeps a copy of Reference, but shares Header and Mask.</summary>
    <Fact>
    Public Sub PhaseHelperCopiesReferenceAndSharesHeaderAndMask()
        Dim helper As New VelmeRel.Essence.phaseHelper
        Dim reference As New Displacement(4, 4)
        Dim mask As New MatrixByte(4, 4, 255)
        Dim header As New LegacyTIFheader
        helper.Reference = reference
        helper.Mask = mask
        helper.Header = header

        reference.subtract(1.0F)
        ' The reference was emptied by one after it was assigned, and the helper still reports 0,
        ' so the assignment stored a copy.
        Assert.Equal(0.0F, helper.Reference.max)
        ' Each read of Reference gives a separate object.
        Assert.NotSame(helper.Reference, helper.Reference)
        Assert.Same(mask, helper.Mask)
        Assert.Same(header, helper.Header)
    End Sub

End Class
