' Crops phase images against the regions of a partition file, either in place or into new files
' named and foldered by the chosen options. The inherited Go finds the *.zenvetra_phase files and
' hands them to Modify, which checks the option combination, loads the partition and walks every
' file. In Overwrite mode only the partition's first region is applied, and the result is saved
' back over the source. Otherwise every region yields its own cropped copy. Existing outputs are
' handled through the shared overwrite dialog state, whose Yes-to-all or No-to-all answer holds
' for the rest of the run. Progress is raised after each file, and Completed is raised once at the
' end with the files or regions that failed.
Imports VelmeRel.Algorithms
Imports VelmeRel.Partitioning

Public Class BatchCrop
    Inherits SurfaceAnalysis.BatchModify

#Region " Delegates, Enumerators and Events "

    ''' <summary>
    ''' These delegates and events redeclare the base class's, so a handler attached through a
    ''' BatchCrop reference binds here. Modify therefore raises both these events and, through
    ''' OnProgress and OnCompleted, the base ones.
    ''' </summary>
    Public Delegate Sub CompletedEventHandler(ByVal Unprocessed As List(Of UnprocessedFile))
    Public Delegate Sub ProgressEventHandler(ByVal PercentComplete As Integer)

    Public Event Completed As CompletedEventHandler
    Public Event Progress As ProgressEventHandler

    ''' <summary>
    ''' Source and ROI naming are rejected by Modify unless Subfolder is something other than None.
    ''' </summary>
    Public Enum FilenameOptionValue As Integer
        ' Output filenames
        PrependROI = 0  ' ROI_sourceImageName.zenvetra_phase
        AppendROI       ' sourceImageName_ROI.zenvetra_phase
        Source          ' sourceImageName.zenvetra_phase
        ROI             ' ROI.zenvetra_phase
    End Enum

    ''' <summary>
    ''' Each chosen folder is created on demand under Destination, or under the source file's own
    ''' folder when Destination is empty. ROI cannot be combined with IncludeSubfolders.
    ''' </summary>
    Public Enum SubfolderValue As Integer
        ' Output subfolder(s)
        None = 0
        Cropped         ' [Destination]\Cropped
        PhaseImage      ' [Destination]\sourceImageName
        ROI             ' [Destination]\ROI
    End Enum

#End Region

#Region " Member Variables "

    ' Member variables
    Private mPartition As String
    Private mFilenameOption As FilenameOptionValue
    Private mSubfolder As SubfolderValue
    ''' <summary>
    ''' When True, FilenameOption, Subfolder and Destination are ignored, and each source file is
    ''' replaced by its crop to the partition's first region.
    ''' </summary>
    Private mOverwrite As Boolean

#End Region

#Region " Properties "

    Public Property FilenameOption() As FilenameOptionValue
        Get
            Return (Me.mFilenameOption)
        End Get
        Set(ByVal Value As FilenameOptionValue)
            Me.mFilenameOption = (Value)
        End Set
    End Property

    Public Property Subfolder() As SubfolderValue
        Get
            Return (Me.mSubfolder)
        End Get
        Set(ByVal Value As SubfolderValue)
            Me.mSubfolder = (Value)
        End Set
    End Property

    Public Property Overwrite() As Boolean
        Get
            Return (Me.mOverwrite)
        End Get
        Set(ByVal Value As Boolean)
            Me.mOverwrite = (Value)
        End Set
    End Property

    ''' <summary>
    ''' The path of the partition file whose regions drive the crop. Its existence is checked in
    ''' Modify, not in Go.
    ''' </summary>
    Public Property Partition() As String
        Get
            Return (Me.mPartition)
        End Get
        Set(ByVal Value As String)
            Me.mPartition = (Value)
        End Set
    End Property


#End Region


#Region " Methods "

    ''' <summary>
    ''' The base constructor already creates a dialog. This one replaces it with another fresh
    ''' YesNoToAllDialog and resets the answer to NotAssigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.myOverwriteFileDialog = New VelmeRel.Controls.YesNoToAllDialog
        Me.myOverwriteDialogResult = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned

    End Sub

    ''' <summary>
    ''' Checks run in this order: source set, source exists, at least one *.zenvetra_phase file found
    ''' (searching subfolders when IncludeSubfolders is set), destination exists if given. Any
    ''' failure throws before a file is touched.
    ''' </summary>
    Public Sub Go()

        If String.IsNullOrEmpty(mSource) Then Throw New Exception("The source folder has not been assigned.")

        If IO.Directory.Exists(mSource) = False Then Throw New IO.DirectoryNotFoundException("The source folder " & mSource & " could not be found.")

        Dim akxphaseFile As List(Of String) = VelmeRel.Utility.Directory.GetFiles(mSource, "*.zenvetra_phase", mIncludeSubfolders)
        If akxphaseFile.Count = 0 Then Throw New Exception("The supplied source does not contain any phase images to modify.")

        If String.IsNullOrEmpty(mDestination) = False AndAlso IO.Directory.Exists(mDestination) = False Then Throw New IO.DirectoryNotFoundException("The destination folder " & mDestination & " could not be found.")


        ' Go is not Overridable in the base, so this version runs only through a BatchCrop-typed
        ' reference. Through a BatchModify reference, the base Go runs the same checks but tests
        ' the destination before searching for files.
        Me.Modify(akxphaseFile)
    End Sub

    Protected Overrides Sub Modify(ByVal zenvetraPhaseFile As System.Collections.Generic.List(Of String))

        ' These option checks throw before the partition is read or any image is opened. With no
        ' subfolder, ROI naming would give every image's copy of a region the same output path.
        If mSubfolder = SubfolderValue.None And _
            (mFilenameOption = FilenameOptionValue.Source Or mFilenameOption = FilenameOptionValue.ROI) _
            Then Throw New Exception("A destination subfolder must be chosen if the 'Use ROI Name' option is selected.")

        If mIncludeSubfolders And (mSubfolder = SubfolderValue.ROI) Then _
            Throw New Exception("The 'IncludeSubfolders' flag cannot be set with the ROI destination subfolder option.")


        ' File.Exists returns False for a Nothing or empty path, so an unassigned Partition also
        ' throws here.
        If IO.File.Exists(mPartition) = False Then Throw New IO.FileNotFoundException("The partition file " & mPartition & " could not be found.", mPartition)

        Dim aPartition As New VelmeRel.Partitioning.Partition(Me.mPartition)
        Dim unprocessedFile As New List(Of UnprocessedFile)
        Dim p As Integer
        Dim pInstance As zenvetra_phase
        Dim destDirectory As String
        Dim outputFilename As String
        Dim r As Integer

        ' Reset for every run, so a Yes-to-all or No-to-all answer from an earlier run does not
        ' silently apply to this one.
        myOverwriteDialogResult = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
        For p = 0 To zenvetraPhaseFile.Count - 1
            Dim a As New zenvetra_phase(zenvetraPhaseFile.Item(p))
            If mOverwrite = True Then
                ' The source file is overwritten with the cropped image.

                Try
                    ' Only region 0 is used when overwriting. Any further regions in the partition
                    ' are ignored.
                    a.crop(aPartition.Item(0).Bounds)

                    ' Inscribe nonrectangular shapes.
                    If (aPartition.Item(0).Shape <> RegionOfInterest.ShapeValue.Rectangular) Then
                        ' InscribeShape receives a gray color whose three channels all equal
                        ' maskval. Color.FromArgb throws for a channel outside 0 to 255, and that
                        ' exception lands in the Catch below with the same out-of-bounds message.
                        a.phase.load(VelmeRel.AtalasoftSupport.CropTool.InscribeShape(a.phase.make_bitmap(), aPartition.Item(0).Shape, Drawing.Color.FromArgb(CType(a.phase.maskval, Integer), CType(a.phase.maskval, Integer), CType(a.phase.maskval, Integer))))
                    End If

                Catch ex As Exception
                    unprocessedFile.Add(New UnprocessedFile(zenvetraPhaseFile.Item(p), "The Partition Region """ & aPartition.Item(r).Name & """ was located outside the bounds of the source image."))
                    ' Setting a to Nothing is what stops the save below, so a failed crop leaves
                    ' the source file unchanged.
                    a = Nothing
                End Try

                If a IsNot Nothing Then a.save(zenvetraPhaseFile.Item(p))
            Else

                ' The source is not overwritten, and any of the folder options applies.
                For r = 0 To aPartition.Count - 1

                    Try

                        ' Each region starts from a new zenvetra_phase built from a, and a is never
                        ' cropped in this branch, so one region's crop does not feed the next.
                        pInstance = New zenvetra_phase(a)

                        ' Any exception from the crop or the shape inscription is caught below,
                        ' and only this region is affected.
                        pInstance.crop(aPartition.Item(r).Bounds)

                        ' Inscribe nonrectangular shapes.
                        If (aPartition.Item(r).Shape <> RegionOfInterest.ShapeValue.Rectangular) Then
                            pInstance.phase.load(VelmeRel.AtalasoftSupport.CropTool.InscribeShape(pInstance.phase.make_bitmap(), aPartition.Item(r).Shape, Drawing.Color.FromArgb(CType(pInstance.phase.maskval, Integer), CType(pInstance.phase.maskval, Integer), CType(pInstance.phase.maskval, Integer))))
                        End If

                    Catch ex As Exception

                        unprocessedFile.Add(New UnprocessedFile(zenvetraPhaseFile.Item(p), "The Partition Region """ & aPartition.Item(r).Name & """ was located outside the bounds of the source image."))
                        ' Continue For advances the inner region loop, so the other regions of the
                        ' same image are still tried. One file can appear in the unprocessed list
                        ' once per failing region.
                        Continue For

                    End Try

                    ' Create the filename option
                    outputFilename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(p))
                    ' For img1.zenvetra_phase and region Top: PrependROI gives Top_img1.zenvetra_phase,
                    ' AppendROI gives img1_Top.zenvetra_phase, ROI gives Top.zenvetra_phase, Source
                    ' gives img1.zenvetra_phase.
                    Select Case mFilenameOption
                        Case FilenameOptionValue.AppendROI
                            outputFilename &= "_" & aPartition.Item(r).Name & ".zenvetra_phase"

                        Case FilenameOptionValue.PrependROI
                            outputFilename = aPartition.Item(r).Name & "_" & outputFilename & ".zenvetra_phase"

                        Case FilenameOptionValue.ROI
                            outputFilename = aPartition.Item(r).Name & ".zenvetra_phase"

                        Case FilenameOptionValue.Source
                            outputFilename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(p)) & ".zenvetra_phase"

                    End Select

                    ' Create any subfolder
                    If String.IsNullOrEmpty(mDestination) = True Then
                        ' With no Destination, each output lands beside its own source file. With
                        ' IncludeSubfolders set, outputs are therefore spread across the source
                        ' tree.
                        destDirectory = VelmeRel.Utility.Path.GetDirectoryName(zenvetraPhaseFile.Item(p))
                    Else
                        destDirectory = mDestination
                    End If

                    ' Example: Destination set, PhaseImage and AppendROI, file img1 and region Top
                    ' give [Destination]\img1\img1_Top.zenvetra_phase. None leaves destDirectory
                    ' unchanged.
                    Select Case mSubfolder
                        Case SubfolderValue.Cropped
                            destDirectory &= "\Cropped"
                            If IO.Directory.Exists(destDirectory) = False Then IO.Directory.CreateDirectory(destDirectory)

                        Case SubfolderValue.PhaseImage
                            destDirectory &= "\" & System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(p))
                            If IO.Directory.Exists(destDirectory) = False Then IO.Directory.CreateDirectory(destDirectory)

                        Case SubfolderValue.ROI
                            destDirectory &= "\" & aPartition.Item(r).Name
                            If IO.Directory.Exists(destDirectory) = False Then IO.Directory.CreateDirectory(destDirectory)

                    End Select


                    ' NOTE: This check is not necessary, at this time, but is retained for future
                    '       enhancements.
                    Dim outputFilepath As String = destDirectory & "\" & outputFilename
                    If IO.File.Exists(outputFilepath) = False Then
                        pInstance.save(outputFilepath)
                    Else
                        Dim msg As String = "The phase image" & vbCr & vbCr & outputFilepath & vbCr & vbCr & "already exists. Overwrite this file?"
                        ' On the first conflict the dialog opens with No as its default. A Yes or
                        ' No answer brings the dialog back on the next conflict, while YesToAll or
                        ' NoToAll are kept and skip the dialog for the rest of the run.
                        Select Case myOverwriteDialogResult
                            Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
                                myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msg, "Batch Crop", False, MessageBoxIcon.Question, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No), VelmeRel.Controls.YesNoToAllDialog.ResultValue)

                            Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No
                                myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msg, "Batch Crop", False, MessageBoxIcon.Question), VelmeRel.Controls.YesNoToAllDialog.ResultValue)

                        End Select

                        ' Only Yes or YesToAll reach the save. A declined or any other answer
                        ' skips just this region and adds nothing to the unprocessed list.
                        Select Case myOverwriteDialogResult
                            Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.No, VelmeRel.Controls.YesNoToAllDialog.ResultValue.NoToAll
                                Continue For

                            Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.YesToAll
                                ' Do nothing
                            Case Else
                                Continue For
                        End Select

                        pInstance.save(outputFilepath)
                    End If
                Next 'Partition Region
            End If ' mOverwrite

            ' The "/" gives a Double, and CType rounds it: with 3 files, the values are 33, 67 and
            ' 100.
            RaiseEvent Progress(CType((p + 1) / zenvetraPhaseFile.Count * 100, Integer))
            OnProgress(CType((p + 1) / zenvetraPhaseFile.Count * 100, Integer))
        Next 'Phase Image
        ' Completed is raised once, after every file, carrying the failed crops collected above;
        ' the list is empty if none failed.
        RaiseEvent Completed(unprocessedFile)
        OnCompleted(unprocessedFile)
    End Sub

#End Region
End Class
