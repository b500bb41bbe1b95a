''' <summary>
''' Base for the batch tools that apply one change to every phase image under a source folder.
''' Callers set Source, Destination and the flags, then call Go. Go validates the folders, collects
''' the *.zenvetra_phase files and passes the list to the MustOverride Modify. The protected fields
''' carry the settings and the overwrite dialog state into the derived Modify methods. Failures are
''' returned as UnprocessedFile entries through Completed, and OnProgress and OnCompleted let
''' derived classes raise the events declared here.
''' </summary>
Public MustInherit Class BatchModify

#Region " Events "

    ''' <summary>
    ''' Derived classes redeclare these delegates and events, which shadows them, so those classes
    ''' raise both sets.
    ''' </summary>
    Public Delegate Sub CompletedEventHandler(ByVal Unprocessed As List(Of UnprocessedFile))
    Public Delegate Sub ProgressEventHandler(ByVal PercentComplete As Integer)

    Public Event Completed As CompletedEventHandler
    Public Event Progress As ProgressEventHandler

#End Region

#Region " Member Variables "

    ' Member variables
    Protected myOverwriteFileDialog As VelmeRel.Controls.iYesNoToAllDialog
    ''' <summary>
    ''' The latest answer from the overwrite prompt. Derived classes reset it at the start of Modify
    ''' and keep a YesToAll or NoToAll answer for the rest of the loop.
    ''' </summary>
    Protected myOverwriteDialogResult As VelmeRel.Controls.YesNoToAllDialog.ResultValue
    Protected mDestination As String
    ''' <summary>
    ''' Read by BatchMask and BatchRotate to add a tag to output names. BatchCrop does not read it.
    ''' </summary>
    Protected mTagFiles As Boolean
    Protected mSource As String
    Protected mIncludeSubfolders As Boolean
    ''' <summary>
    ''' When True, BatchMask and BatchRotate write into a named subfolder of the destination or
    ''' source folder.
    ''' </summary>
    Protected mSaveInSubfolder As Boolean

#End Region

#Region " Enums "

    ''' <summary>
    ''' Pairs a file that was not written with the reason. A list of these is passed to Completed.
    ''' </summary>
    Public Class UnprocessedFile
        Private mFilename As String
        Private mReason As String

        Public Sub New(ByVal Filename As String, ByVal Reason As String)
            MyBase.New()

            ' The filename must be non-empty, while the reason may be Nothing.
            If String.IsNullOrEmpty(Filename) Then Throw New ArgumentException("The UnprocessedFile constructor requires a valid Filename.")
            mFilename = Filename
            mReason = Reason
        End Sub

        Public ReadOnly Property Filename() As String
            Get
                Return (Me.mFilename)
            End Get
        End Property

        Public ReadOnly Property Reason() As String
            Get
                Return (Me.mReason)
            End Get
        End Property
    End Class

#End Region

#Region " Properties "

    Public Property Destination() As String
        Get
            Return (Me.mDestination)
        End Get
        Set(ByVal Value As String)
            Me.mDestination = (Value)
        End Set
    End Property

    Public Property SaveInSubfolder() As Boolean
        Get
            Return (Me.mSaveInSubfolder)
        End Get
        Set(ByVal Value As Boolean)
            Me.mSaveInSubfolder = Value
        End Set
    End Property

    Public Property TagFiles() As Boolean
        Get
            Return (Me.mTagFiles)
        End Get
        Set(ByVal Value As Boolean)
            Me.mTagFiles = (Value)
        End Set
    End Property

    Public Property Source() As String
        Get
            Return (Me.mSource)
        End Get
        Set(ByVal Value As String)
            Me.mSource = (Value)
        End Set
    End Property

    Public Property IncludeSubfolders() As Boolean
        Get
            Return (Me.mIncludeSubfolders)
        End Get
        Set(ByVal value As Boolean)
            Me.mIncludeSubfolders = (value)
        End Set
    End Property

#End Region

#Region " Methods "

    Public Sub New()
        MyBase.New()

        Me.myOverwriteFileDialog = New VelmeRel.Controls.YesNoToAllDialog
        Me.myOverwriteDialogResult = VelmeRel.Controls.YesNoToAllDialog.ResultValue.NotAssigned
    End Sub

    ''' <summary>
    ''' Checks run in this order, each throwing before any file is modified: source set, source
    ''' exists, destination exists when given, at least one *.zenvetra_phase file found.
    ''' </summary>
    Public Sub Go()
        If String.IsNullOrEmpty(mSource) Then Throw New Exception("The source folder has not been assigned.")

        If IO.Directory.Exists(mSource) = False Then Throw New IO.DirectoryNotFoundException("The source folder " & mSource & " could not be found.")

        ' In VB a Nothing string compares equal to "", so an unassigned Destination skips this
        ' check.
        If mDestination <> "" AndAlso _
            IO.Directory.Exists(mDestination) = False Then Throw New IO.DirectoryNotFoundException("The destination folder " & mDestination & " could not be found.")


        ' Nested folders are searched too when IncludeSubfolders is set.
        Dim akxphaseFile As List(Of String) = VelmeRel.Utility.Directory.GetFiles(mSource, "*.zenvetra_phase", mIncludeSubfolders)
        If akxphaseFile.Count = 0 Then Throw New Exception("The supplied source does not contain any phase images to modify.")

        Me.Modify(akxphaseFile)
    End Sub

    ''' <summary>
    ''' Receives the non-empty file list that Go built. Derived versions are expected to raise
    ''' Progress per file and Completed at the end.
    ''' </summary>
    Protected MustOverride Sub Modify(ByVal PhaseFile As System.Collections.Generic.List(Of String))

    ''' <summary>
    ''' Raise this class's events, which a derived class cannot raise itself, so a caller that
    ''' holds a tool as BatchModify hears its progress and completion too.
    ''' </summary>
    Protected Sub OnProgress(ByVal PercentComplete As Integer)
        RaiseEvent Progress(PercentComplete)
    End Sub

    Protected Sub OnCompleted(ByVal Unprocessed As List(Of UnprocessedFile))
        RaiseEvent Completed(Unprocessed)
    End Sub

#End Region
End Class
