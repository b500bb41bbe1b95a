''' <summary>
''' Rotates every phase image found by the inherited Go by a whole-degree angle in a chosen
''' direction, then saves it under an optionally tagged name. Modify sets the signed angle on one
''' reused Atalasoft RotateCommand. It then loads each file and round-trips its phase data through a
''' bitmap and an AtalaImage for the rotation. The rotated bitmap is loaded back into the phase, and
''' intensity and reference are cleared. Output paths and overwrite prompts follow the same rules as
''' the other batch tools, with skipped files reported through Completed.
''' </summary>
Public Class BatchRotate
    Inherits SurfaceAnalysis.BatchModify

#Region " Delegates, Enumerators and Events "

    ''' <summary>
    ''' These redeclare the base events, so Modify raises both these and the base ones.
    ''' </summary>
    Public Delegate Sub CompletedEventHandler(ByVal Unprocessed As List(Of UnprocessedFile))
    Public Delegate Sub ProgressEventHandler(ByVal PercentComplete As Integer)

    Public Event Completed As CompletedEventHandler
    Public Event Progress As ProgressEventHandler

    Public Enum DirectionValue
        ' Rotation direction
        Clockwise
        CounterClockwise
    End Enum

#End Region

#Region " Member Variables "

    ' Member variables
    Private mDirection As DirectionValue
    Private mAngle As Integer
    ''' <summary>
    ''' A single command object is shared by every file and every run. Its angle is set at the start
    ''' of Modify.
    ''' </summary>
    Private myRotateCommand As New Atalasoft.Imaging.ImageProcessing.Transforms.RotateCommand

#End Region

#Region " Properties "

    Public Property Direction() As DirectionValue
        Get
            Return (Me.mDirection)
        End Get
        Set(ByVal Value As DirectionValue)
            Me.mDirection = (Value)
        End Set
    End Property

    Public Property Angle() As Integer
        Get
            Return (Me.mAngle)
        End Get
        Set(ByVal value As Integer)
            ' Values outside 0 to 359 throw and leave the previous angle in place.
            Select Case value
                Case 0 To 359
                    Me.mAngle = (value)
                Case Else
                    Throw New ArgumentOutOfRangeException("Angle", "The allowable range for the Angle property is [0, 359].")
            End Select
        End Set
    End Property

#End Region


#Region " Methods "

    Public Sub New()
        MyBase.New()

        ' Mid gray (128, 128, 128) is set once as the command's BackgroundColor and reused for
        ' each rotation.
        Me.myRotateCommand.BackgroundColor = Drawing.Color.FromArgb(128, 128, 128)
    End Sub

    Protected Overrides Sub Modify(ByVal zenvetraPhaseFile As System.Collections.Generic.List(Of String))
        Dim saveInFolder As String() = System.IO.Directory.GetDirectories(mSource)
        Dim unprocessedFile As New List(Of UnprocessedFile)
        Dim p As VelmeRel.Algorithms.zenvetra_phase
        Dim img As Atalasoft.Imaging.AtalaImage
        Dim pathname As String
        Dim filename As String

        myOverwriteFileDialog = New VelmeRel.Controls.YesNoToAllDialog
        myOverwriteDialogResult = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
        Dim rotationAngle As Single
        Dim msg As String

        ' Example: Angle 90 with CounterClockwise gives -90, while Clockwise passes 90 unchanged.
        If mDirection = DirectionValue.Clockwise Then
            rotationAngle = mAngle
        Else
            rotationAngle = -1 * mAngle
        End If
        myRotateCommand.Angle = rotationAngle

        For i As Integer = 0 To zenvetraPhaseFile.Count - 1
            p = New VelmeRel.Algorithms.zenvetra_phase(zenvetraPhaseFile.Item(i))
            ' The source bitmap is disposed once it has been converted into the AtalaImage.
            Using srcBitmap As Drawing.Bitmap = p.phase.make_bitmap()
                img = Atalasoft.Imaging.AtalaImage.FromBitmap(srcBitmap)
            End Using

            ' Do the rotation
            Using rotatedImg As Atalasoft.Imaging.AtalaImage = myRotateCommand.ApplyToImage(img)
                ' The rotated image and its bitmap are disposed after load, so load must finish
                ' with the bitmap while it is still alive.
                Using rotatedBitmap As Drawing.Bitmap = rotatedImg.GetBitmap
                    p.phase.load(rotatedBitmap)
                End Using
            End Using
            ' img is outside any Using block, so it is disposed here after the rotation.
            img.Dispose()

            p.phase.regen_id()
            ' Intensity and reference are cleared rather than rotated, so only the phase data
            ' carries the rotation into the saved file.
            p.intensity = Nothing
            p.reference = Nothing

            ' Example: img1.zenvetra_phase becomes "img1 (Rotated).zenvetra_phase" when tagging.
            If mTagFiles = True Then
                filename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(i))
                filename &= " (Rotated).zenvetra_phase"

            Else
                filename = System.IO.Path.GetFileNameWithoutExtension(zenvetraPhaseFile.Item(i)) & ".zenvetra_phase"
            End If

            ' With SaveInSubfolder, the folder is Destination\Rotated, or the source file's
            ' folder\Rotated when Destination is empty. The folder is created if missing.
            If mSaveInSubfolder = True Then

                ' If not specified, default the destination folder
                If String.IsNullOrEmpty(mDestination) Then
                    pathname = VelmeRel.Utility.Path.GetDirectoryName(zenvetraPhaseFile.Item(i)) & "\Rotated"
                Else
                    pathname = mDestination & "\Rotated"
                End If
                If IO.Directory.Exists(pathname) = False Then IO.Directory.CreateDirectory(pathname)
            Else
                If Not String.IsNullOrEmpty(mDestination) Then
                    pathname = mDestination
                Else
                    pathname = VelmeRel.Utility.Path.GetDirectoryName(zenvetraPhaseFile.Item(i))
                End If
            End If

            Dim fileSpec As String = pathname & "\" & filename

            ' Writing back to the source path, compared case-insensitively, happens without a
            ' prompt.
            If (fileSpec.ToLower = zenvetraPhaseFile.Item(i).ToLower) Then
                p.save(fileSpec)

            ElseIf IO.File.Exists(fileSpec) = False Then
                p.save(fileSpec)

            Else
                msg = "The phase image" & vbCr & vbCr & fileSpec & vbCr & vbCr & "already exists. Overwrite this file?"
                Select Case myOverwriteDialogResult
                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
                        myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msg, "Batch Rotate", False, MessageBoxIcon.Question, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No), VelmeRel.Controls.YesNoToAllDialog.ResultValue)

                    Case VelmeRel.Controls.YesNoToAllDialog.ResultValue.Yes, VelmeRel.Controls.YesNoToAllDialog.ResultValue.No
                        myOverwriteDialogResult = CType(myOverwriteFileDialog.ShowDialog(msg, "Batch Rotate", False, MessageBoxIcon.Question), VelmeRel.Controls.YesNoToAllDialog.ResultValue)
                End Select
                ' A declined overwrite records "File Already Exists". Any answer other than Yes or
                ' YesToAll skips the file without saving.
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
            End If

            ' The value comes from i + 1 and rounds through CType: with 8 files, the first gives
            ' 12, since 12.5 rounds to the even 12.
            RaiseEvent Progress(CType((i + 1) / zenvetraPhaseFile.Count * 100, Integer))
            OnProgress(CType((i + 1) / zenvetraPhaseFile.Count * 100, Integer))
        Next

        RaiseEvent Completed(unprocessedFile)
        OnCompleted(unprocessedFile)
    End Sub

#End Region
End Class
