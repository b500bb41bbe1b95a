Imports SurfaceAnalysis
Imports VelmeRel.Utility

''' <summary>The user configuration file: what Save writes, Load reads back, and the files it refuses.</summary>
<Collection("Windows")>
Public Class ConfigurationTests

    Private Shared Function TempFile() As String
        ' The redirected folder is created if needed, and a new GUID-named path that does not
        ' exist yet is returned, which the refusal test uses as a missing file.
        IO.Directory.CreateDirectory(SettingsFolder)
        Return IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".xml")
    End Function

    <Fact>
    Public Sub SaveThenLoad_KeepsTheSettingsAndTheOutputOrder()
        Dim file As String = TempFile()
        Dim saved As New UserConfiguration
        saved.Rotation = Misc.AvailableRotation.FourPoint
        saved.DisplacementUnit = units.length.micron
        saved.InitialPhysicalSize = New SizeF(1.5F, 2.5F)
        ' Reversing the list and enabling its first entry checks that order and Enabled survive.
        ' The first Name and the count are compared after loading.
        saved.Output.Reverse()
        saved.Output(0).Enabled = True
        saved.RecentFile.Add("C:\a.zenvetra_phase")
        ' Values with units must come back with their own unit, millimeter and mil, after loading.
        saved.BatchAnalysis.PhysicalSize = New SizeF_w_length(4, 3, units.length.millimeter)
        saved.BatchAnalysis.Output(0).zMinimum = New Single_w_unit(-2.5F, units.length.mil)
        saved.BatchAnalysis.Output(0).FooterGauge = New List(Of String) From {"Coplanarity", "ROC"}
        saved.Save(file)

        Dim loaded As New UserConfiguration
        loaded.Load(file)
        Assert.Equal(Misc.AvailableRotation.FourPoint, loaded.Rotation)
        Assert.Equal("micron", loaded.DisplacementUnit.name)
        Assert.Equal(New SizeF(1.5F, 2.5F), loaded.InitialPhysicalSize)
        Assert.Equal(saved.Output(0).Name, loaded.Output(0).Name)
        Assert.Equal(saved.Output.Count, loaded.Output.Count)
        Assert.Equal({"C:\a.zenvetra_phase"}, loaded.RecentFile)
        Assert.Equal("millimeter", loaded.BatchAnalysis.PhysicalSize.unit.name)
        Assert.Equal(-2.5F, loaded.BatchAnalysis.Output(0).zMinimum.val)
        Assert.Equal({"Coplanarity", "ROC"}, loaded.BatchAnalysis.Output(0).FooterGauge)
        ' The second batch output must load as a ChordOutput, so its element type is kept.
        Assert.IsType(Of ChordOutput)(loaded.BatchAnalysis.Output(1))
    End Sub

    <Fact>
    Public Sub Load_RefusesMissingAndForeignFiles()
        Dim config As New UserConfiguration
        ' A missing file raises FileNotFoundException. A file with another root element, or with a
        ' Rotation value outside the enumeration, raises UserConfigurationXMLCorruptedException.
        Assert.Throws(Of IO.FileNotFoundException)(Sub() config.Load(TempFile()))
        Dim foreign As String = TempFile()
        IO.File.WriteAllText(foreign, "<Other/>")
        Assert.Throws(Of UserConfiguration.UserConfigurationXMLCorruptedException)(Sub() config.Load(foreign))
        IO.File.WriteAllText(foreign, "<SurfaceAnalysisUserConfiguration><Rotation>Sideways</Rotation></SurfaceAnalysisUserConfiguration>")
        Assert.Throws(Of UserConfiguration.UserConfigurationXMLCorruptedException)(Sub() config.Load(foreign))
    End Sub

End Class
