Imports VelmeRel.Utility

''' <summary>
''' Settings of one output: a graph window or batch graph image with its data file, header, footer
''' gauges and Z scale. SurfaceOutput and ChordOutput are the two kinds.
''' </summary>
Public MustInherit Class Output

    ''' <summary>
    ''' The kind of an output, one value per subclass; frmBatchOutput enables the footer gauge list
    ''' only for Surface.
    ''' </summary>
    Public Enum OutputTypeValue
        Surface
        Chord
    End Enum

    ''' <summary>
    ''' What a batch save writes; frmBatchOutput forces ImageOnly when another surface output
    ''' already writes the data file.
    ''' </summary>
    Public Enum SaveActionValue
        DataOnly
        ImageOnly
        ImageAndData
    End Enum

    Public Enum HeaderBehaviorValue
        Dynamic
        Constant
    End Enum

    ''' <summary>
    ''' Load and frmBatchOutput turn these member names back into values with Enum.Parse, so
    ''' renaming a member stops saved configurations from loading.
    ''' </summary>
    Public Enum DataFileFormatValue
        dat
        txt
        zenvetra_disp
    End Enum

    ''' <summary>
    ''' Subclasses fill this from their constructors, and each subclass's ConfigurationFile setter
    ''' decides which file names are accepted.
    ''' </summary>
    Protected mConfigurationFile As String
    Protected mHeader As String = String.Empty
    Protected mHeaderBehavior As HeaderBehaviorValue = HeaderBehaviorValue.Dynamic
    Protected mName As String
    Protected mLegend As Boolean = True
    Protected mEnabled As Boolean
    Protected mGraphImageFilenameSuffix As String
    Protected mDataFilenameSuffix As String
    Protected mFixedZScale As Boolean
    ''' <summary>
    ''' Both Z limits stay Nothing until a configuration or the batch editor sets them, so readers
    ''' check for Nothing before converting their unit.
    ''' </summary>
    Protected mzMinimum As Single_w_unit
    Protected mzMaximum As Single_w_unit
    ''' <summary>
    ''' Default image size; the batch editor clamps it to 50..4000 pixels on each side when showing
    ''' it.
    ''' </summary>
    Protected mPixelSize As Size = New Size(800, 600)
    Protected mGaugeLayout As Orientation = Orientation.Horizontal
    ''' <summary>
    ''' Starts empty; in the batch editor an empty footer list means every available gauge is shown
    ''' checked.
    ''' </summary>
    Protected mFooterGauge As List(Of String) = New List(Of String)
    Protected mSaveAction As SaveActionValue = SaveActionValue.ImageAndData
    Protected mGraphFileFormat As VelmeRel.Graphing.Utility.ImageFileFormatValue = VelmeRel.Graphing.Utility.ImageFileFormatValue.png
    Protected mDataFileFormat As DataFileFormatValue = DataFileFormatValue.dat

    ''' <summary>
    ''' Each subclass returns its own kind, so code can branch without type checks.
    ''' </summary>
    Public MustOverride ReadOnly Property OutputType() As OutputTypeValue

    ''' <summary>
    ''' Overridden so each kind can check the file it is given; SurfaceOutput throws
    ''' ArgumentException for a name not ending in ".zenvetra_3dConfig", which Load turns into a
    ''' corrupted-configuration error.
    ''' </summary>
    Public MustOverride Property ConfigurationFile() As String

    ''' <summary>
    ''' Every predefined output, surfaces first, each with its default settings.
    ''' </summary>
    Public Shared Function Predefined() As List(Of Output)
        ' Built fresh on every call, so callers may change or disable the returned outputs without
        ' affecting later calls.
        Dim List As New List(Of Output)
        For Each Value As SurfaceOutput.PredefinedSurfaceValue In [Enum].GetValues(GetType(SurfaceOutput.PredefinedSurfaceValue))
            List.Add(New SurfaceOutput(Value))
        Next
        ' Chords follow all surfaces, each group in its enum order; Load relies on this list to
        ' append predefined outputs a file leaves out.
        For Each Value As ChordOutput.PredefinedChordValue In [Enum].GetValues(GetType(ChordOutput.PredefinedChordValue))
            List.Add(New ChordOutput(Value))
        Next
        Return List
    End Function

    ''' <summary>The output name, also used as the key of its batch output tab.</summary>
    Public Overrides Function ToString() As String
        ' The name is also what Load matches, case-insensitively, against the predefined outputs.
        Return mName
    End Function

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return mEnabled
        End Get
        Set(ByVal value As Boolean)
            mEnabled = value
        End Set
    End Property

    Public Property Header() As String
        Get
            Return mHeader
        End Get
        Set(ByVal value As String)
            mHeader = value
        End Set
    End Property

    Public Property HeaderBehavior() As HeaderBehaviorValue
        Get
            Return mHeaderBehavior
        End Get
        Set(ByVal value As HeaderBehaviorValue)
            mHeaderBehavior = value
        End Set
    End Property

    Public Property Legend() As Boolean
        Get
            Return mLegend
        End Get
        Set(ByVal value As Boolean)
            mLegend = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored list itself, so adding to it changes this output; the setter
    ''' keeps the given list rather than a copy.
    ''' </summary>
    Public Property FooterGauge() As List(Of String)
        Get
            Return mFooterGauge
        End Get
        Set(ByVal value As List(Of String))
            mFooterGauge = value
        End Set
    End Property

    Public Property GaugeLayout() As Orientation
        Get
            Return mGaugeLayout
        End Get
        Set(ByVal value As Orientation)
            mGaugeLayout = value
        End Set
    End Property

    Public Property GraphImageFilenameSuffix() As String
        Get
            Return mGraphImageFilenameSuffix
        End Get
        Set(ByVal value As String)
            mGraphImageFilenameSuffix = value
        End Set
    End Property

    Public Property DataFilenameSuffix() As String
        Get
            Return mDataFilenameSuffix
        End Get
        Set(ByVal value As String)
            mDataFilenameSuffix = value
        End Set
    End Property

    ''' <summary>
    ''' Size is a structure, so callers get a copy and must assign a new Size to change it.
    ''' </summary>
    Public Property PixelSize() As Size
        Get
            Return mPixelSize
        End Get
        Set(ByVal value As Size)
            mPixelSize = value
        End Set
    End Property

    Public Property SaveAction() As SaveActionValue
        Get
            Return mSaveAction
        End Get
        Set(ByVal value As SaveActionValue)
            mSaveAction = value
        End Set
    End Property

    Public Property GraphFileFormat() As VelmeRel.Graphing.Utility.ImageFileFormatValue
        Get
            Return mGraphFileFormat
        End Get
        Set(ByVal value As VelmeRel.Graphing.Utility.ImageFileFormatValue)
            mGraphFileFormat = value
        End Set
    End Property

    Public Property DataFileFormat() As DataFileFormatValue
        Get
            Return mDataFileFormat
        End Get
        Set(ByVal value As DataFileFormatValue)
            mDataFileFormat = value
        End Set
    End Property

    Public Property FixedZScale() As Boolean
        Get
            Return mFixedZScale
        End Get
        Set(ByVal value As Boolean)
            mFixedZScale = value
        End Set
    End Property

    ''' <summary>
    ''' A value with its unit; the batch editor converts it into its common Z unit for display.
    ''' </summary>
    Public Property zMinimum() As Single_w_unit
        Get
            Return mzMinimum
        End Get
        Set(ByVal value As Single_w_unit)
            mzMinimum = value
        End Set
    End Property

    Public Property zMaximum() As Single_w_unit
        Get
            Return mzMaximum
        End Get
        Set(ByVal value As Single_w_unit)
            mzMaximum = value
        End Set
    End Property
End Class
