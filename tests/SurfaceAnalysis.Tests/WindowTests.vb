Imports SurfaceAnalysis
Imports VelmeRel.Algorithms
Imports VelmeRel.AtalasoftSupport

''' <summary>
''' The program's jobs, run through frmMain's, frmImage's and the dialogs' own handlers, with
''' frmMain made as the application framework makes it (behind the licence check, which refuses).
''' </summary>
<Collection("Windows")>
Public Class WindowTests

    ''' <summary>A main window, as the start makes it; a missing configuration is created with defaults.</summary>
    Private Shared Function Start() As frmMain
        Dim main As frmMain = Nothing
        WithDialogs(Sub() main = New frmMain())
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Private Shared ReadOnly Property Sample() As String
        Get
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Velmerel", "Surface Analysis", "Results", "Sample.zenvetra_phase")
        End Get
    End Property

    ''' <summary>Opens the sample phase file in a new image window.</summary>
    Private Shared Function OpenSample(ByVal main As frmMain) As frmImage
        Dim copy As String = IO.Path.Combine(SettingsFolder, Guid.NewGuid.ToString & ".zenvetra_phase")
        IO.Directory.CreateDirectory(SettingsFolder)
        IO.File.Copy(Sample, copy)
        WithDialogs(Sub() main.OpenFile(copy))
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of frmImage).Last
    End Function

    Private Shared Function PhaseOf(ByVal image As frmImage) As zenvetra_phase
        Return Member(Of zenvetra_phase)(image, "mZenvetraPhase")
    End Function

    Private Shared Function DisplacementOf(ByVal image As frmImage) As Displacement
        Return Member(Of zenvetra_disp)(image, "mZenvetraDisplacement").disp
    End Function

    <Fact>
    Public Sub Start_WritesDefaultConfigurationAndCopiesTheSample()
        IO.File.Delete(Globals.Singleton.UserConfigurationFilename)
        Dim main As frmMain = Start()
        Try
            Assert.True(IO.File.Exists(Globals.Singleton.UserConfigurationFilename))
            Assert.True(IO.File.Exists(Sample))
            Dim phase As New zenvetra_phase(Sample)
            Assert.Equal(New Size(80, 60), phase.phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpenPhaseFile_ThenAnalyze_GivesLevelledDisplacement()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Assert.Equal(80, PhaseOf(image).phase.cols)
            Dim rotation = image.Rotation
            WithDialogs(Sub() Run(image, "AnalyzePhase", False))
            Dim d As Displacement = DisplacementOf(image)
            Assert.Equal(80 * 60, d.count_unmasked)
            Assert.Equal(UserConfiguration.Singleton.DisplacementUnit, d.unit)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RotationMenu_LSFLow0_PutsTheLowestPointAtZero()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim item As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "LSFLow0RotationToolStripMenuItem")
            item.PerformClick()
            Assert.Equal(VelmeRel.Utility.Misc.AvailableRotation.LSF_Low0, image.Rotation)
            Run(image, "AnalyzePhase", False)
            Assert.Equal(0, DisplacementOf(image).min, 4)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MaskTool_MaskedAreaIsLeftOutOfTheAnalysis()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim mask As MaskTool = Member(Of MaskTool)(image, "myMaskTool")
            mask.AddMask(VelmeRel.Partitioning.RegionOfInterest.ShapeValue.Rectangular, New Rectangle(0, 0, 10, 60))
            Run(image, "AnalyzePhase", False)
            Assert.Equal(70 * 60, DisplacementOf(image).count_unmasked)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CropTool_CropsThePhaseAndListsTheUndo()
        Dim main As frmMain = Start()
        Try
            Dim image As frmImage = OpenSample(main)
            Dim crop As CropTool = Member(Of CropTool)(image, "myCropTool")
            crop.InitializeSelection(New Rectangle(10, 5, 40, 30))
            crop.ContextMenuStripItem.DropDownItems(1).PerformClick()
            Assert.Equal(New Size(40, 30), PhaseOf(image).phase.size)
            Dim undo As ToolStripMenuItem = Member(Of ToolStripMenuItem)(image, "UndoToolStripMenuItem")
            Assert.Equal("Crop Area", undo.DropDownItems(0).Text)
            undo.DropDownItems(0).PerformClick()
            Assert.Equal(New Size(80, 60), PhaseOf(image).phase.size)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ShiftDialog_OkTakesTheShift()
        Dim dialog As New frmShiftImage(50, 40)
        Member(Of NumericUpDown)(dialog, "nudShiftX").Value = -7
        Member(Of NumericUpDown)(dialog, "nudShiftY").Value = 3
        Click(dialog, "OK_Button_Click")
        Assert.Equal(New Point(-7, 3), dialog.Shift)
        Assert.Equal(DialogResult.OK, dialog.DialogResult)
    End Sub

    <Fact>
    Public Sub PhysicalSizeDialog_SizeAndResolutionFollowEachOther()
        Dim dialog As New frmPhysicalSize(New Size(100, 50), New VelmeRel.Utility.SizeF_w_length(0.01F, 0.02F, VelmeRel.Utility.units.length.inch), VelmeRel.Utility.units.length.inch)
        Dim size As IPhysicalSize = dialog
        Assert.Equal(1.0F, size.PhysicalSize.val.Width, 4)
        Assert.Equal(1.0F, size.PhysicalSize.val.Height, 4)
        dialog.Controls.OfType(Of NumericUpDown).First.Value = 2
        Assert.Equal(0.02F, size.LateralResolution.val.Width, 4)
    End Sub

    <Fact>
    Public Sub OptionsDialog_OkSavesTheConfiguration()
        Dim main As frmMain = Start()
        Try
            IO.File.Delete(Globals.Singleton.UserConfigurationFilename)
            WithDialogs(Sub() Run(main, "LaunchOptionsDialog"), Sub(f) If TypeOf f Is frmPreferences Then Member(Of Button)(f, "OK_Button").PerformClick())
            Assert.True(IO.File.Exists(Globals.Singleton.UserConfigurationFilename))
        Finally
            main.Dispose()
        End Try
    End Sub

End Class

