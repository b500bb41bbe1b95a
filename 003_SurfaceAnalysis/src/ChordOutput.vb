' Represents a chord-type output, a subclass of Output, built from one of five predefined chord
' kinds, from a custom name and suffixes, or as a copy of another chord output. The predefined
' constructor derives the name, enabled flag, configuration file path and both filename suffixes
' from the enum value, using FilenameSuffix for the suffix. IsPredefined tests a text name against
' the enum names. ConfigurationFile rejects paths without the chord configuration extension.
Imports System.IO

Public Class ChordOutput
    Inherits Output

    Public Enum PredefinedChordValue
        _Diagonals = 0
        _VerticalEdges = 1
        _HorizontalEdges = 2
        _VerticalCenterline = 3
        _HorizontalCenterline = 4
    End Enum

    ''' <summary>
    ''' Each enum member maps to its own suffix; a value outside the enum matches no Case and the
    ''' function returns Nothing.
    ''' </summary>
    Public Shared Function FilenameSuffix(ByVal PredefinedName As PredefinedChordValue) As String
        Select Case PredefinedName
            Case PredefinedChordValue._Diagonals
                FilenameSuffix = "_dia"
            Case PredefinedChordValue._HorizontalCenterline
                FilenameSuffix = "_hzc"
            Case PredefinedChordValue._HorizontalEdges
                FilenameSuffix = "_hze"
            Case PredefinedChordValue._VerticalCenterline
                FilenameSuffix = "_vtc"
            Case PredefinedChordValue._VerticalEdges
                FilenameSuffix = "_vte"
        End Select
    End Function

    Public Sub New(ByVal PredefinedName As PredefinedChordValue)
        ' Dropping the leading underscore gives the display name, so _VerticalEdges becomes
        ' "VerticalEdges".
        mName = PredefinedName.ToString.Remove(0, 1)
        ' Only the diagonals chord starts enabled.
        mEnabled = (PredefinedName = PredefinedChordValue._Diagonals)
        mConfigurationFile = DefaultConfigurationFile(PredefinedName)
        mGraphImageFilenameSuffix = FilenameSuffix(PredefinedName)
        ' Predefined outputs use one suffix for both the graph image and the data file, for
        ' example "_dia" for diagonals.
        mDataFilenameSuffix = mGraphImageFilenameSuffix
    End Sub

    ''' <summary>A custom chord output with its own name and suffixes.</summary>
    Public Sub New(ByVal Name As String, ByVal GraphImageFilenameSuffix As String, ByVal DataFilenameSuffix As String)
        ' Unlike the predefined constructor, this one sets neither a configuration file nor the
        ' enabled flag.
        mName = Name
        mGraphImageFilenameSuffix = GraphImageFilenameSuffix
        mDataFilenameSuffix = DataFilenameSuffix
    End Sub

    ''' <summary>
    ''' The z limits and the footer gauge list are rebuilt as new objects, so the copy shares
    ''' neither with rhs; the other fields are assigned directly.
    ''' </summary>
    Public Sub New(ByVal rhs As ChordOutput)
        mConfigurationFile = rhs.mConfigurationFile
        mHeader = rhs.mHeader
        mHeaderBehavior = rhs.mHeaderBehavior
        mName = rhs.mName
        mLegend = rhs.mLegend
        mEnabled = rhs.mEnabled
        mGraphImageFilenameSuffix = rhs.mGraphImageFilenameSuffix
        mDataFilenameSuffix = rhs.mDataFilenameSuffix
        mFixedZScale = rhs.mFixedZScale
        If rhs.mzMinimum IsNot Nothing Then
            mzMinimum = New VelmeRel.Utility.Single_w_unit(rhs.mzMinimum)
        End If
        If rhs.mzMaximum IsNot Nothing Then
            mzMaximum = New VelmeRel.Utility.Single_w_unit(rhs.mzMaximum)
        End If
        mPixelSize = rhs.PixelSize
        mGaugeLayout = rhs.mGaugeLayout
        mFooterGauge = New List(Of String)
        Dim irhs As String
        If rhs.mFooterGauge.Count > 0 Then
            For Each irhs In rhs.mFooterGauge
                mFooterGauge.Add(irhs)
            Next
        End If
        mSaveAction = rhs.mSaveAction
        mGraphFileFormat = rhs.mGraphFileFormat
        mDataFileFormat = rhs.mDataFileFormat
    End Sub
    Public Shared Function IsPredefined(ByVal Name As String) As Boolean
        Dim X() As String = [Enum].GetNames(GetType(PredefinedChordValue))

        Dim i As Integer
        For i = 0 To X.GetUpperBound(0)
            ' The comparison ignores case and accepts the name with or without the underscore, so
            ' "diagonals" and "_Diagonals" both return True.
            If Name.ToLower = X(i).ToLower Or
                Name.ToLower = X(i).ToLower.Remove(0, 1) Then
                Return True
            End If
        Next
        Return False
    End Function
    Public Shared Function DefaultConfigurationFile(ByVal PredefinedName As PredefinedChordValue) As String
        ' Every predefined kind gets the same path, one fixed file name in the temp folder.
        Return Path.GetTempPath() & "Chord.zenvetra_2dConfig"
    End Function

    Public Overrides ReadOnly Property OutputType() As Output.OutputTypeValue
        Get
            Return OutputTypeValue.Chord
        End Get
    End Property

    Public Overrides Property ConfigurationFile As String
        Get
            Return mConfigurationFile
        End Get
        Set(ByVal value As String)
            ' Nothing is accepted and clears the file. The extension check ignores case, so
            ' "x.ZENVETRA_2DCONFIG" passes.
            If value IsNot Nothing AndAlso Not value.ToLower.EndsWith(".zenvetra_2dconfig") Then
                Throw New ArgumentException("A Chord graph type requires a ""*.zenvetra_2dConfig"" Configuration file.")
            End If
            mConfigurationFile = value
        End Set
    End Property
End Class
