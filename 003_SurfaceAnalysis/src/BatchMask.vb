''' <summary>
''' Applies one mask image to every phase image found by the inherited Go, saving each result under
''' an optionally tagged name in the chosen folder. Modify loads the mask once into a byte matrix,
''' then for each file compares sizes, applies the mask and picks the output path from TagFiles,
''' SaveInSubfolder and Destination. Two yes/no-to-all prompts keep their answers across the loop: a
''' local one for size mismatches and the inherited one for existing files. Skipped files are
''' gathered with a reason and reported through Completed after the per-file Progress events.
''' </summary>
Public Class BatchMask
    Inherits SurfaceAnalysis.BatchModify

#Region " Events "

    ''' <summary>
    ''' These redeclare the base events, so Modify raises both these and the base ones through
    ''' OnProgress and OnCompleted.
    ''' </summary>
    Public Delegate Sub CompletedEventHandler(ByVal Unprocessed As List(Of UnprocessedFile))
    Public Delegate Sub ProgressEventHandler(ByVal PercentComplete As Integer)

    Public Event Completed As CompletedEventHandler
    Public Event Progress As ProgressEventHandler

#End Region

#Region " Member Variables "

    Private mMask As String

#End Region

#Region " Properties "

    ''' <summary>
    ''' The path of the image file used as the mask. It is read once at the start of Modify.
    ''' </summary>
    Public Property Mask() As String
        Get
            Return (Me.mMask)
        End Get
        Set(ByVal Value As String)
            Me.mMask = (Value)
        End Set
    End Property

#End Region

#Region " Methods "

    Public Sub New()
        MyBase.New()

    End Sub

    Protected Overrides Sub Modify(ByVal zenvetraPhaseFile As System.Collections.Generic.List(Of String))
        ' The mask file is checked before any phase image is opened, so a missing mask throws with
        ' nothing written.
        If IO.File.Exists(mMask) = False Then Throw New IO.FileNotFoundException("The mask file " & mMask & " could not be found.", mMask)

        Dim maskMatrix As VelmeRel.Algorithms.MatrixByte
        ' The image is disposed as soon as it is converted, which releases the lock Image.FromFile
        ' holds on the mask file.
        Using maskImage As Drawing.Image = Drawing.Image.FromFile(mMask)
            maskMatrix = New VelmeRel.Algorithms.MatrixByte(CType(maskImage, Drawing.Bitmap))
        End Using
        ' This dialog and its answer are local, so a mismatch YesToAll or NoToAll lasts only for
        ' this run and is separate from the overwrite answer.
        Dim mismatchDialog As New VelmeRel.Controls.YesNoToAllDialog
        Dim mismatchDialogResult As VelmeRel.Controls.YesNoToAllDialog.ResultValue = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
        Dim msg As String
        Dim saveInFolder As String()
        Dim unprocessedFile As New List(Of UnprocessedFile)
        Dim p As VelmeRel.Algorithms.zenvetra_phase
        Dim pathName As String
        Dim filename As String

        ' A fresh overwrite dialog and a NotAssigned answer for each run.
        myOverwriteFileDialog = New VelmeRel.Controls.YesNoToAllDialog
        myOverwriteDialogResult = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
        saveInFolder = IO.Directory.GetDirectories(mSource)

        For i As Integer = 0 To zenvetraPhaseFile.Count - 1

            p = New VelmeRel.Algorithms.zenvetra_phase(zenvetraPhaseFile.Item(i))

            ' If the image and mask are not the same size, present
            ' a dialog (if one has not been answered by the user)
            ' advising the user and enabling them to abort,
            ' accept, or proceed with the remaining images without
            ' prompting again.
            If p.phase.size.Equals(maskMatrix.size) = False Then

                ' The image size does not match the mask size
                ' If the user is going to be prompted, advise the user why
                msg = "The pixel size (" & p.phase.cols.ToString & " x " & p.phase.rows.ToString & ") of" & vbCr & vbCr & zenvetraPhaseFile.Item(i) & vbCr & vbCr & "does not match the pixel size (" & maskMatrix.cols.ToString & " x " & maskMatrix.rows.ToString & ") of the mask. Apply mask anyway?"

                Select Case mismatchDialogResult
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
                        mismatchDialogResult = CType(mismatchDialog.ShowDialog(msg, "Batch Mask", False, MessageBoxIcon.Question, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No), VelmeRel.Controls.YesNoToAllDialog.ResultValue)
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No
                        mismatchDialogResult = CType(mismatchDialog.ShowDialog(msg, "Batch Mask", False, MessageBoxIcon.Question), VelmeRel.Controls.YesNoToAllDialog.ResultValue)
                End Select

                ' Only No and NoToAll skip the file and record "Mask Size Mismatch". Yes, YesToAll
                ' or any other result falls through, and the mask is applied despite the size
                ' difference.
                Select Case mismatchDialogResult
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.No, VelmeRel.Controls.YesNoToAllDialog.ResultValue.NoToAll
                        unprocessedFile.Add(New UnprocessedFile(zenvetraPhaseFile.Item(i), "Mask Size Mismatch"))
                        Continue For

                End Select
            End If


            p.phase.set_masked(maskMatrix, 0)
            p.phase.regen_id()
            ' Example: img1.zenvetra_phase becomes "img1 (Masked).zenvetra_phase" when tagging,
            ' and keeps its name otherwise.
            If mTagFiles = True Then
                filename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(i))
                filename &= " (Masked).zenvetra_phase"

            Else
                filename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(i)) & ".zenvetra_phase"
            End If

            ' Example: SaveInSubfolder with no Destination writes to the source file's
            ' folder\Masked.
            If mSaveInSubfolder = True Then

                ' If not specified, default the destination folder
                If String.IsNullOrEmpty(mDestination) Then
                    pathName = VelmeRel.Utility.Path.GetDirectoryName(zenvetraPhaseFile.Item(i)) & "\Masked"
                Else
                    pathName = mDestination & "\Masked"
                End If
                If IO.Directory.Exists(pathName) = False Then IO.Directory.CreateDirectory(pathName)
            Else
                If Not String.IsNullOrEmpty(mDestination) Then
                    pathName = mDestination
                Else
                    pathName = VelmeRel.Utility.Path.GetDirectoryName(zenvetraPhaseFile.Item(i))
                End If
            End If
            Dim fileSpec As String = pathName & "\" & filename

            ' A case-insensitive match with the source path is saved over without asking. This
            ' happens, for example, when tagging and SaveInSubfolder are off and Destination is
            ' empty.
            If (fileSpec.ToLower = zenvetraPhaseFile.Item(i).ToLower) Then
                p.save(fileSpec)

            ElseIf IO.File.Exists(fileSpec) = False Then
                p.save(fileSpec)

            Else
                Dim msgX As String = "The phase image" & vbCr & vbCr & fileSpec & vbCr & vbCr & "already exists. Overwrite this file?"
                Select Case myOverwriteDialogResult
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
                        myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msgX, "Batch Mask", False, MessageBoxIcon.Question, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No), VelmeRel.Controls.YesNoToAllDialog.ResultValue)

                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No
                        myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msgX, "Batch Mask", False, MessageBoxIcon.Question), VelmeRel.Controls.YesNoToAllDialog.ResultValue)

                End Select
                ' A declined overwrite records "File Already Exists". Any result other than Yes or
                ' YesToAll skips the file, and Continue For also skips this file's progress
                ' report.
                Select Case myOverwriteDialogResult
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.No, VelmeRel.Controls.YesNoToAllDialog.ResultValue.NoToAll
                        unprocessedFile.Add(New UnprocessedFile(zenvetraPhaseFile.Item(i), "File Already Exists"))
                        Continue For

                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.YesToAll
                        ' Do nothing

                    Case Else
                        Continue For

                End Select
                p.save(fileSpec)
            End If 'Already exists

            ' The value is computed from i + 1, so a later report still counts a skipped file. For
            ' example, the 2nd of 4 files gives 50.
            RaiseEvent Progress(CType((i + 1) / zenvetraPhaseFile.Count * 100, Integer))
            OnProgress(CType((i + 1) / zenvetraPhaseFile.Count * 100, Integer))
        Next 'Phase image

        RaiseEvent Completed(unprocessedFile)
        OnCompleted(unprocessedFile)
    End Sub

#End Region
End Class
