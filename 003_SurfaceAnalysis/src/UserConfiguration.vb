' Holds the program's user settings in one shared object and writes them to an XML file. Callers
' reach the object through Singleton, which creates it on the first call and returns that same
' object afterwards, then read or change settings through the properties. Save walks the fields in
' a fixed order and writes one element per setting. Fixed Z scales, gauges, recent files, window
' outputs and the nested batch settings each get nested elements. BatchAnalysisSettings carries
' its own defaults, ReferenceInfo pairs a reference surface with a window handle, and
' UserConfigurationXMLCorruptedException reports a configuration file that could not be read.
Option Explicit On
Option Strict On

Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports VelmeRel.Utility.Misc
Imports VelmeRel.Graphing.Util
Imports VelmeRel.Algorithms

Public Class UserConfiguration
   Private mAdvancedMode As Boolean
   Private mAnalyzeOnOpen As Boolean
   ' User Configuration variables
   Private m3DView As View
   ''' <summary>
   ''' Save writes neither this flag nor m3DView, so neither appears in the saved file.
   ''' </summary>
   Private mUseLatest3DView As Boolean
   Private mNormalizeChords As Boolean
   ''' <summary>
   ''' Both units are set through their property setters, which resolve them by name through the
   ''' unit factory; Save writes them as ZUnit and XYUnit.
   ''' </summary>
   Private mDisplacementUnit As length
   Private mLateralUnit As length
   Private mRotation As AvailableRotation
   ''' <summary>
   ''' Save reads Count on this list, on mGauge, on mOutput and on the batch settings' lists, so all
   ''' of them must be assigned before Save is called.
   ''' </summary>
   Private mRecentFile As List(Of String)
   ''' <summary>
   ''' Backing field for Singleton; it stays Nothing until the first call, and every later call
   ''' returns the object stored here.
   ''' </summary>
   Private Shared Instance As UserConfiguration

   Private mGauge As List(Of String)
   Private mFixedSurfaceZScale As Boolean
   Private mFixedChordZScale As Boolean
   ''' <summary>
   ''' Save writes the minimum and maximum under FixedZScale/Surface whether or not the fixed scale
   ''' is enabled, and nothing here checks that the minimum is below the maximum.
   ''' </summary>
   Private mFixedSurfaceZminimum As Single
   Private mFixedSurfaceZmaximum As Single
   Private mFixedChordZminimum As Single
   Private mFixedChordZmaximum As Single
   ''' <summary>
   ''' Save calls ToString on all three format strings, so each must be assigned before saving or
   ''' the save throws.
   ''' </summary>
   Private mGraphFileFormat As String
   Private mChordDataFileFormat As String
   Private mSurfaceDataFileFormat As String
   ''' <summary>
   ''' In Save each entry becomes a child of WindowOutput only when it is enabled or its
   ''' configuration file lies outside the temporary folder.
   ''' </summary>
   Private mOutput As List(Of Output)
   Private mGaugeDisplayOrientation As Orientation
   Private mGraphSize As Drawing.Size
   Private mOverrideConfigurationGraphSize As Boolean

   Private mReduceDisplayedSurfaceData As Boolean
   Private mGratingCompensation As Boolean
   Private mSmoothPhaseOnOpen As Boolean
   Private mSmoothDisplacement As Boolean
   Private mSmoothOnlyMP10Displacement As Boolean

   Private mInitialPhysicalSize As SizeF
   Private mConfirmProgramExit As Boolean

   'this reference will store information about the previously obtained reference (during data analysis)
   Private mReference As ReferenceInfo

   ''' <summary>
   ''' Save reads this object for the BatchAnalysis section, so it must be set before saving.
   ''' </summary>
   Private mBatchAnalysis As BatchAnalysisSettings

   ''' <summary>
   ''' The three fit settings are written as FitDataMethod, FitDataPolynomialOrder and
   ''' FitDataRetainMaskedPoints; the polynomial order is not range-checked here.
   ''' </summary>
   Private mFitDataMethod As frmFitData.FitMethodValue
   Private mFitDataPolynomialOrder As Integer
   Private mFitDataRetainMaskedPoints As Boolean

   ''' <summary>
   ''' The setter stores a new ReferenceInfo built from the given one, so reassigning properties on
   ''' the caller's object later does not change the stored one. Assigning Nothing stores an empty
   ''' ReferenceInfo with no surface and a zero handle, not Nothing.
   ''' </summary>
   Public Property Reference() As ReferenceInfo
      Get
         Return mReference
      End Get
      Set(ByVal value As ReferenceInfo)
         mReference = New ReferenceInfo(value)
      End Set
   End Property


   Public Property GratingCompensation() As Boolean
      Get
         Return mGratingCompensation
      End Get
      Set(ByVal value As Boolean)
         mGratingCompensation = value
      End Set
   End Property

   ''' <summary>
   ''' Returns the list itself, so callers that add or remove entries change what Save writes.
   ''' </summary>
   Public Property Output() As List(Of Output)
      Get
         Return mOutput
      End Get
      Set(ByVal value As List(Of Output))
         mOutput = value
      End Set
   End Property

   Public Property FixedSurfaceZScale() As Boolean
      Get
         Return mFixedSurfaceZScale
      End Get
      Set(ByVal value As Boolean)
         mFixedSurfaceZScale = value
      End Set
   End Property

   Public Property FixedSurfaceZminimum() As Single
      Get
         Return mFixedSurfaceZminimum
      End Get
      Set(ByVal value As Single)
         mFixedSurfaceZminimum = value
      End Set
   End Property

   Public Property FixedSurfaceZmaximum() As Single
      Get
         Return mFixedSurfaceZmaximum
      End Get
      Set(ByVal value As Single)
         mFixedSurfaceZmaximum = value
      End Set
   End Property

   Public Property FixedChordZScale() As Boolean
      Get
         Return mFixedChordZScale
      End Get
      Set(ByVal value As Boolean)
         mFixedChordZScale = value
      End Set
   End Property

   Public Property FixedChordZminimum() As Single
      Get
         Return mFixedChordZminimum
      End Get
      Set(ByVal value As Single)
         mFixedChordZminimum = value
      End Set
   End Property

   Public Property FixedChordZmaximum() As Single
      Get
         Return mFixedChordZmaximum
      End Get
      Set(ByVal value As Single)
         mFixedChordZmaximum = value
      End Set
   End Property

   Public Property BatchAnalysis() As BatchAnalysisSettings
      Get
         Return mBatchAnalysis
      End Get
      Set(ByVal value As BatchAnalysisSettings)
         mBatchAnalysis = value
      End Set
   End Property

   Public Property GraphFileFormat() As String
      Get
         Return mGraphFileFormat
      End Get
      Set(ByVal value As String)
         mGraphFileFormat = value
      End Set
   End Property

   Public Property ChordDataFileFormat() As String
      Get
         Return mChordDataFileFormat
      End Get
      Set(ByVal value As String)
         mChordDataFileFormat = value
      End Set
   End Property

   Public Property SurfaceDataFileFormat() As String
      Get
         Return mSurfaceDataFileFormat
      End Get
      Set(ByVal value As String)
         mSurfaceDataFileFormat = value
      End Set
   End Property

   Public Property ReduceDisplayedSurfaceData() As Boolean
      Get
         Return mReduceDisplayedSurfaceData
      End Get
      Set(ByVal value As Boolean)
         mReduceDisplayedSurfaceData = value
      End Set
   End Property

   Public Property GaugeDisplayOrientation() As Orientation
      Get
         Return mGaugeDisplayOrientation
      End Get
      Set(ByVal value As Orientation)
         mGaugeDisplayOrientation = value
      End Set
   End Property

   Public Property Gauge() As List(Of String)
      Get
         Return mGauge
      End Get
      Set(ByVal value As List(Of String))
         mGauge = value
      End Set
   End Property

   Public Property _3DView() As View
      Get
         Return m3DView
      End Get
      Set(ByVal value As View)
         m3DView = value
      End Set
   End Property

   Public Property InitialPhysicalSize() As Drawing.SizeF
      Get
         Return mInitialPhysicalSize
      End Get
      Set(ByVal value As Drawing.SizeF)
         mInitialPhysicalSize = value
      End Set
   End Property

   Public Property GraphSize() As Drawing.Size
      Get
         Return mGraphSize
      End Get
      Set(ByVal value As Drawing.Size)
         mGraphSize = value
      End Set
   End Property

   Public Property OverrideConfigurationGraphSize() As Boolean
      Get
         Return mOverrideConfigurationGraphSize
      End Get
      Set(ByVal value As Boolean)
         mOverrideConfigurationGraphSize = value
      End Set
   End Property

   Public Property SmoothPhaseOnOpen() As Boolean
      Get
         Return mSmoothPhaseOnOpen
      End Get
      Set(ByVal value As Boolean)
         mSmoothPhaseOnOpen = value
      End Set
   End Property

   Public Property AnalyzeOnOpen() As Boolean
      Get
         Return mAnalyzeOnOpen
      End Get
      Set(ByVal value As Boolean)
         mAnalyzeOnOpen = value
      End Set
   End Property

   Public Property SmoothDisplacement() As Boolean
      Get
         Return mSmoothDisplacement
      End Get
      Set(ByVal value As Boolean)
         mSmoothDisplacement = value
      End Set
   End Property

   Public Property SmoothOnlyMP10Displacement() As Boolean
      Get
         Return mSmoothOnlyMP10Displacement
      End Get
      Set(ByVal value As Boolean)
         mSmoothOnlyMP10Displacement = value
      End Set
   End Property

   Public Property UseLatest3DView() As Boolean
      Get
         Return mUseLatest3DView
      End Get
      Set(ByVal value As Boolean)
         mUseLatest3DView = value
      End Set
   End Property

   Public Property ConfirmProgramExit() As Boolean
      Get
         Return mConfirmProgramExit
      End Get
      Set(ByVal value As Boolean)
         mConfirmProgramExit = value
      End Set
   End Property

   Public Property NormalizeChords() As Boolean
      Get
         Return mNormalizeChords
      End Get
      Set(ByVal value As Boolean)
         mNormalizeChords = value
      End Set
   End Property

   Public Property Rotation() As AvailableRotation
      Get
         Return mRotation
      End Get
      Set(ByVal value As AvailableRotation)
         mRotation = value
      End Set
   End Property

   ''' <summary>
   ''' The setter reads value.name, so Nothing cannot be assigned. It stores whatever the unit
   ''' factory creates for that name, cast back to length, and the cast throws if the factory
   ''' returns something that is not a length.
   ''' </summary>
   Public Property DisplacementUnit() As length
      Get
         Return mDisplacementUnit
      End Get
      Set(ByVal value As length)
         mDisplacementUnit = CType(units.factory.create(value.name), length)
      End Set
   End Property

   ''' <summary>
   ''' Same rule as DisplacementUnit: the unit is resolved through the factory by name, not stored
   ''' as passed.
   ''' </summary>
   Public Property LateralUnit() As length
      Get
         Return mLateralUnit
      End Get
      Set(ByVal value As length)
         mLateralUnit = CType(units.factory.create(value.name), length)
      End Set
   End Property

   Public Property RecentFile() As List(Of String)
      Get
         Return mRecentFile
      End Get
      Set(ByVal value As List(Of String))
         mRecentFile = value
      End Set
   End Property

   Public Property FitDataMethod() As frmFitData.FitMethodValue
      Get
         Return mFitDataMethod
      End Get
      Set(ByVal value As frmFitData.FitMethodValue)
         mFitDataMethod = value
      End Set
   End Property

   Public Property FitDataPolynomialOrder() As Integer
      Get
         Return mFitDataPolynomialOrder
      End Get
      Set(ByVal value As Integer)
         mFitDataPolynomialOrder = value
      End Set
   End Property

   Public Property FitDataRetainMaskedPoints() As Boolean
      Get
         Return mFitDataRetainMaskedPoints
      End Get
      Set(ByVal value As Boolean)
         mFitDataRetainMaskedPoints = value
      End Set
   End Property

   ''' <summary>
   ''' The field initializers give mil displacement, LSF rotation and a CSV surface data format
   ''' before the constructor runs; the constructor then fills the output and gauge lists.
   ''' </summary>
   Public Class BatchAnalysisSettings
      Private mPhysicalSize As SizeF_w_length
      Private mOutput As List(Of Output)
      Private mGauge As List(Of String)
      Private mFilter As Boolean
      Private mSmoothDisplacement As Boolean
      Private mCompensate As Boolean
      Private mNormalizeChords As Boolean
      Private mDisplacementUnit As length = length.mil
      Private mRotation As AvailableRotation = AvailableRotation.LSF
      Private mSurfaceDataFileFormat As DataFileFormatValue = DataFileFormatValue.CSV
      Private mSurfaceData As Boolean = True


      ''' <summary>
      ''' The defaults are a 3D surface output and a diagonals chord output. The gauges are
      ''' Coplanarity plus the Min and Max of both diagonals, e.g. "DownwardDiagonalMin".
      ''' </summary>
      Public Sub New()
         ' Each instance builds its own lists, so two settings objects start without sharing
         ' outputs or gauges.
         mOutput = New List(Of Output)
         mOutput.Add(New SurfaceOutput(SurfaceOutput.PredefinedSurfaceValue._3D))
         mOutput.Add(New ChordOutput(ChordOutput.PredefinedChordValue._Diagonals))

         'Default ZoomToFit Physical Size 
         mPhysicalSize = New SizeF_w_length(SizeF.Empty, length.none)

         mGauge = New List(Of String)
         mGauge.Add("Coplanarity")
         mGauge.Add("DownwardDiagonalMin")
         mGauge.Add("DownwardDiagonalMax")
         mGauge.Add("UpwardDiagonalMin")
         mGauge.Add("UpwardDiagonalMax")
      End Sub

      ''' <summary>
      ''' The constructor default is an empty size with unit none. Save writes PhysicalSize only
      ''' when the unit is not none and the size is not empty, so that default is left out of the
      ''' file.
      ''' </summary>
      Public Property PhysicalSize() As SizeF_w_length
         Get
            Return mPhysicalSize
         End Get
         Set(ByVal value As SizeF_w_length)
            mPhysicalSize = value
         End Set
      End Property

      Public Property Compensate() As Boolean
         Get
            Return mCompensate
         End Get
         Set(ByVal value As Boolean)
            mCompensate = value
         End Set
      End Property

      Public Property Filter() As Boolean
         Get
            Return mFilter
         End Get
         Set(ByVal value As Boolean)
            mFilter = value
         End Set
      End Property

      Public Property SmoothDisplacement() As Boolean
         Get
            Return mSmoothDisplacement
         End Get
         Set(ByVal value As Boolean)
            mSmoothDisplacement = value
         End Set
      End Property

      Public Property NormalizeChords() As Boolean
         Get
            Return mNormalizeChords
         End Get
         Set(ByVal value As Boolean)
            mNormalizeChords = value
         End Set
      End Property

      Public Property Rotation() As AvailableRotation
         Get
            Return mRotation
         End Get
         Set(ByVal value As AvailableRotation)
            mRotation = value
         End Set
      End Property

      ''' <summary>
      ''' Stored as given, unlike the outer DisplacementUnit setter, which goes through the unit
      ''' factory.
      ''' </summary>
      Public Property DisplacementUnit() As length
         Get
            Return mDisplacementUnit
         End Get
         Set(ByVal value As length)
            mDisplacementUnit = value
         End Set
      End Property

      Public Property Gauge() As List(Of String)
         Get
            Return mGauge
         End Get
         Set(ByVal value As List(Of String))
            mGauge = value
         End Set
      End Property

      Public Property Output() As List(Of Output)
         Get
            Return mOutput
         End Get
         Set(ByVal value As List(Of Output))
            mOutput = value
         End Set
      End Property
   End Class
   ''' <summary>
   ''' Each constructor and the Surface setter pass any non-Nothing surface through the Displacement
   ''' constructor, so the field holds a new Displacement object rather than the caller's.
   ''' </summary>
   Public Class ReferenceInfo
      Private mSurface As Displacement
      Private mWindowHandle As IntPtr

      ''' <summary>
      ''' Passing Nothing returns early and leaves no surface and a zero handle; the outer Reference
      ''' setter relies on this when it is assigned Nothing.
      ''' </summary>
      Public Sub New(ByVal value As ReferenceInfo)
         If value Is Nothing Then Return
         If value.Surface IsNot Nothing Then
            mSurface = New Displacement(value.Surface)
         End If
         mWindowHandle = value.WindowHandle
      End Sub

      Public Sub New(ByVal Surface As Displacement, ByVal Handle As IntPtr)
         If Surface IsNot Nothing Then
            mSurface = New Displacement(Surface)
         End If
         mWindowHandle = Handle
      End Sub

      Public Property Surface() As Displacement
         Get
            Return mSurface
         End Get
         Set(ByVal value As Displacement)
            ' Nothing clears the surface; any other value is passed through the Displacement
            ' constructor.
            If value IsNot Nothing Then
               mSurface = New Displacement(value)
            Else
               mSurface = Nothing
            End If
         End Set
      End Property

      Public Property WindowHandle() As IntPtr
         Get
            Return mWindowHandle
         End Get
         Set(ByVal value As IntPtr)
            mWindowHandle = value
         End Set
      End Property

   End Class
   ''' <summary>
   ''' Creates the shared instance on the first call and returns that same object on every call
   ''' after.
   ''' </summary>
   Public Shared Function Singleton() As UserConfiguration
      If Instance Is Nothing Then
         Instance = New UserConfiguration()
      End If
      Return Instance
   End Function

   ''' <summary>
   ''' The whole document is built in memory and written to Filename only at the end. A throw
   ''' part-way, for example from an unassigned list or format string, leaves any existing file
   ''' untouched.
   ''' </summary>
   Public Sub Save(ByVal Filename As String)
      Dim doc As New Chilkat.Xml()
      Dim owner, child, GrandChild, GreatGrandChild, GreatGreatGrandChild, GreatGreatGreatGrandChild As Chilkat.Xml
      Dim CheckTempPath As Boolean
      Dim i, j As Integer
      Dim filepath, FileType As String
      Dim Value As ChordOutput.PredefinedChordValue
      Dim SurfaceValue As SurfaceOutput.PredefinedSurfaceValue
      Dim temp As Output


      filepath = Filename
      doc.Tag = "SurfaceAnalysisUserConfiguration"
      doc.AddAttribute("Version", "1.0")

      owner = doc.NewChild("SmoothPhaseOnOpen", CStr(mSmoothPhaseOnOpen))
      owner = doc.NewChild("AnalyzeOnOpen", CStr(mAnalyzeOnOpen))

      ' SizeF.IsEmpty is true only when width and height are both zero, so a 0 by 0 size writes no
      ' InitialPhysicalSize element, while 10 by 0 is written.
      If Not mInitialPhysicalSize.IsEmpty Then
         owner = doc.NewChild("InitialPhysicalSize", "")
         owner.AddAttribute("Width", mInitialPhysicalSize.Width.ToString)
         owner.AddAttribute("Height", mInitialPhysicalSize.Height.ToString)
      End If
      doc.NewChild("NormalizeChords", mNormalizeChords.ToString)

      doc.NewChild("ReduceDisplayedSurfaceData", mReduceDisplayedSurfaceData.ToString)
      ' Width and height go into one text value with a pixel unit attribute; for example 800 by
      ' 600 becomes "800,600".
      owner = doc.NewChild("GraphSize", mGraphSize.Width.ToString & "," & mGraphSize.Height.ToString)
      owner.AddAttribute("Unit", "pixel")

      doc.NewChild("OverrideConfigurationGraphSize", mOverrideConfigurationGraphSize.ToString)

      doc.NewChild("Rotation", mRotation.ToString)
      doc.NewChild("ZUnit", mDisplacementUnit.ToString)
      doc.NewChild("XYUnit", mLateralUnit.ToString)

      doc.NewChild("GaugeDisplayOrientation", mGaugeDisplayOrientation.ToString)

      doc.NewChild("GratingCompensation", mGratingCompensation.ToString)
      doc.NewChild("SmoothDisplacement", mSmoothDisplacement.ToString)
      doc.NewChild("SmoothOnlyMP10Displacement", mSmoothOnlyMP10Displacement.ToString)

      'Fit Data setttings
      doc.NewChild("FitDataMethod", mFitDataMethod.ToString)
      doc.NewChild("FitDataPolynomialOrder", mFitDataPolynomialOrder.ToString)
      doc.NewChild("FitDataRetainMaskedPoints", mFitDataRetainMaskedPoints.ToString)

      ' All window outputs go under this one element, and it is written even when no output
      ' qualifies.
      owner = doc.NewChild("WindowOutput", "")
      'Output
      For i = 0 To mOutput.Count - 1
         temp = mOutput(i)
         CheckTempPath = False
         FileType = String.Empty
         child = Nothing

         ' The lowercased runtime type name picks which enumeration to test; other output types
         ' leave FileType empty. A name that parses as an enum member after an underscore is added
         ' marks a predefined output and leaves FileType empty. A name that does not parse throws,
         ' and the catch marks it as a custom Surface or Chord output. For example a SurfaceOutput
         ' named "3D" parses as _3D and gets no Type, while one named "Warp" gets Type="Surface"
         ' and its filename suffixes.
         Select Case temp.GetType.Name.ToLower
            Case "surfaceoutput"
               Try
                  SurfaceValue = CType([Enum].Parse(GetType(SurfaceOutput.PredefinedSurfaceValue), "_" & temp.Name), SurfaceOutput.PredefinedSurfaceValue)
               Catch ex As Exception
                  FileType = "Surface"
               End Try
            Case "chordoutput"
               Try
                  Value = CType([Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & temp.Name), ChordOutput.PredefinedChordValue)
               Catch ex As Exception
                  FileType = "Chord"
               End Try
         End Select

         ' GetTempPath ends with a directory separator and GetDirectoryName does not, so the last
         ' character is removed first; for example C:\Temp\ becomes C:\Temp. The test is an exact,
         ' case-sensitive string match. A configuration file anywhere else sets CheckTempPath, so
         ' its path is written and the output is kept even when disabled.
         If System.IO.Path.GetDirectoryName(temp.ConfigurationFile) <> IO.Path.GetTempPath.Remove(IO.Path.GetTempPath.Length - 1, 1) Then
            CheckTempPath = True
         End If

         ' A disabled output whose configuration file is in the temporary folder gets no element,
         ' and child stays Nothing so the steps below skip it.
         If temp.Enabled Or CheckTempPath Then
            child = owner.NewChild(temp.Name, "")
         End If

         ' Type and the two filename suffixes are written only for outputs the enum parse marked
         ' as custom.
         If Not String.IsNullOrEmpty(FileType) And child IsNot Nothing Then
            child.AddAttribute("Type", FileType)
            child.NewChild("GraphImageFilenameSuffix", temp.GraphImageFilenameSuffix)
            child.NewChild("DataFilenameSuffix", temp.DataFilenameSuffix)
         End If

         If CheckTempPath And child IsNot Nothing Then
            child.NewChild("ConfigurationFile", temp.ConfigurationFile)
         End If
         If child IsNot Nothing Then
            ' Enabled is written for every output that got an element, so a disabled output kept
            ' for its configuration file still records False.
            child.NewChild("Enabled", temp.Enabled.ToString)
         End If
      Next

      'FixedZScale information.
      '   -  Surface
      child = doc.NewChild("FixedZScale", "")
      ' The surface and chord scales use the same three child names, Enabled, Minimum and Maximum,
      ' under one FixedZScale element.
      GrandChild = child.NewChild("Surface", "")
      GrandChild.NewChild2("Enabled", mFixedSurfaceZScale.ToString)
      GrandChild.NewChild2("Minimum", mFixedSurfaceZminimum.ToString)
      GrandChild.NewChild2("Maximum", mFixedSurfaceZmaximum.ToString)

      '   -  Chord
      GrandChild = child.NewChild("Chord", "")
      GrandChild.NewChild2("Enabled", mFixedChordZScale.ToString)
      GrandChild.NewChild2("Minimum", mFixedChordZminimum.ToString)
      GrandChild.NewChild2("Maximum", mFixedChordZmaximum.ToString)

      doc.NewChild("GraphFileFormat", mGraphFileFormat.ToString)
      doc.NewChild("SurfaceDataFileFormat", mSurfaceDataFileFormat.ToString)
      doc.NewChild("ChordDataFileFormat", mChordDataFileFormat.ToString)

      'Gauges
      If mGauge.Count > 0 Then
         ' Gauges and RecentFiles are written only when their lists have entries. The batch Gauges
         ' element below is written even when its list is empty.
         owner = doc.NewChild("Gauges", "")
         For i = 0 To mGauge.Count - 1
            child = owner.NewChild("Gauge", mGauge(i))
         Next
      End If

      'RecentFiles
      If mRecentFile.Count > 0 Then
         owner = doc.NewChild("RecentFiles", "")
         For i = 0 To mRecentFile.Count - 1
            ' Files are written in list order, so the list's order is the order kept in the file.
            owner.NewChild("File", mRecentFile(i))
         Next
      End If

      'Extra
      doc.NewChild("ConfirmProgramExit", mConfirmProgramExit.ToString)

      'Batch Analysis
      child = doc.NewChild("BatchAnalysis", "")
      ' The batch ZUnit uses the unit's ToString, while the batch PhysicalSize below writes the
      ' unit's name property.
      child.NewChild2("ZUnit", mBatchAnalysis.DisplacementUnit.ToString)
      child.NewChild2("Filter", mBatchAnalysis.Filter.ToString)
      child.NewChild2("SmoothDisplacement", mBatchAnalysis.SmoothDisplacement.ToString)

      GrandChild = child.NewChild("Gauges", "")
      For i = 0 To mBatchAnalysis.Gauge.Count - 1
         GrandChild.NewChild2("Gauge", mBatchAnalysis.Gauge(i))
      Next
      child.NewChild2("NormalizeChords", mBatchAnalysis.NormalizeChords.ToString)
      child.NewChild2("Compensate", mBatchAnalysis.Compensate.ToString)
      'PhysicalSize settings
      If mBatchAnalysis.PhysicalSize IsNot Nothing Then
         ' The constructor default, an empty size with unit none, fails this test, so PhysicalSize
         ' appears only once both a real size and a unit are set. For example, 2.5 by 3 in mil is
         ' written as Unit, Width and Height children.
         If mBatchAnalysis.PhysicalSize.unit <> length.none And Not mBatchAnalysis.PhysicalSize.val.IsEmpty Then
            GrandChild = child.NewChild("PhysicalSize", "")
            GrandChild.NewChild2("Unit", mBatchAnalysis.PhysicalSize.unit.name)
            GrandChild.NewChild2("Width", mBatchAnalysis.PhysicalSize.val.Width.ToString)
            GrandChild.NewChild2("Height", mBatchAnalysis.PhysicalSize.val.Height.ToString)
         End If
      End If
      child.NewChild2("Rotation", mBatchAnalysis.Rotation.ToString)

      'Output
      GrandChild = child.NewChild("Output", "")
      ' Unlike window outputs, every batch output is written whatever its Enabled state, together
      ' with its header, size, formats, Z scale and footer settings.
      For i = 0 To mBatchAnalysis.Output.Count - 1
         temp = mBatchAnalysis.Output(i)
         FileType = String.Empty
         GreatGrandChild = Nothing

         Select Case temp.GetType.Name.ToLower
            Case "surfaceoutput"
               Try
                  SurfaceValue = CType([Enum].Parse(GetType(SurfaceOutput.PredefinedSurfaceValue), "_" & temp.Name), SurfaceOutput.PredefinedSurfaceValue)
               Catch ex As Exception
                  FileType = "Surface"
               End Try
            Case "chordoutput"
               Try
                  Value = CType([Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & temp.Name), ChordOutput.PredefinedChordValue)
               Catch ex As Exception
                  FileType = "Chord"
               End Try
         End Select

         GreatGrandChild = GrandChild.NewChild(temp.Name, "")

         ' The same temporary-folder test as for window outputs, but here it decides only whether
         ' the configuration file path is written.
         If System.IO.Path.GetDirectoryName(temp.ConfigurationFile) <> IO.Path.GetTempPath.Remove(IO.Path.GetTempPath.Length - 1, 1) Then
            GreatGrandChild.NewChild("ConfigurationFile", temp.ConfigurationFile)
         End If

         GreatGrandChild.NewChild("Header", temp.Header)
         GreatGrandChild.NewChild("HeaderBehavior", temp.HeaderBehavior.ToString)
         GreatGrandChild.NewChild("Legend", temp.Legend.ToString)
         If Not String.IsNullOrEmpty(FileType) Then
            GreatGrandChild.AddAttribute("Type", FileType)
            GreatGrandChild.NewChild2("GraphImageFilenameSuffix", temp.GraphImageFilenameSuffix)
            GreatGrandChild.NewChild2("DataFilenameSuffix", temp.DataFilenameSuffix)
         End If

         ' Size is always labelled pixel and taken from PixelSize.
         GreatGreatGrandChild = GreatGrandChild.NewChild("Size", "")
         GreatGreatGrandChild.NewChild2("Unit", "pixel")
         GreatGreatGrandChild.NewChild2("Width", temp.PixelSize.Width.ToString)
         GreatGreatGrandChild.NewChild2("Height", temp.PixelSize.Height.ToString)

         GreatGrandChild.NewChild2("SaveAction", temp.SaveAction.ToString)
         GreatGrandChild.NewChild2("GaugeLayout", temp.GaugeLayout.ToString)
         GreatGrandChild.NewChild2("DataFileFormat", temp.DataFileFormat.ToString)
         GreatGrandChild.NewChild2("GraphFileFormat", temp.GraphFileFormat.ToString)
         GreatGreatGrandChild = GreatGrandChild.NewChild("FixedZScale", "")
         GreatGreatGrandChild.NewChild("Enabled", temp.FixedZScale.ToString)
         ' Each Z limit is written only when set, with its value as the element text and its unit
         ' name, lowercased, as an attribute.
         If temp.zMinimum IsNot Nothing Then
            GreatGreatGreatGrandChild = GreatGreatGrandChild.NewChild("zMinimum", temp.zMinimum.val.ToString)
            GreatGreatGreatGrandChild.AddAttribute("Unit", temp.zMinimum.unit.name.ToLower)
         End If
         If temp.zMaximum IsNot Nothing Then
            GreatGreatGreatGrandChild = GreatGreatGrandChild.NewChild("zMaximum", temp.zMaximum.val.ToString)
            GreatGreatGreatGrandChild.AddAttribute("Unit", temp.zMaximum.unit.name.ToLower)
         End If

         GreatGreatGrandChild = GreatGrandChild.NewChild("Footer", "")
         ' Footer gauges are written in list order as repeated Gauge children.
         For j = 0 To temp.FooterGauge.Count - 1
            GreatGreatGrandChild.NewChild2("Gauge", temp.FooterGauge(j))
         Next
      Next

      'save xml file
      doc.SaveXml(filepath)
   End Sub

   ''' <summary>
   ''' Carries the name of the configuration file that could not be read, plus optional extra text
   ''' kept apart from the message.
   ''' </summary>
   Public Class UserConfigurationXMLCorruptedException
      Inherits Exception

      Private mFilename As String
      Public ReadOnly Property Filename() As String
         Get
            Return mFilename
         End Get
      End Property

      Private mDetails As String
      ''' <summary>
      ''' Built from the file name alone, so the detail text never shows up in Message and has to be
      ''' read from Details.
      ''' </summary>
      Public Overrides ReadOnly Property Message() As String
         Get
            Return "The specified file " & mFilename & " could not be read."
         End Get
      End Property

      Public ReadOnly Property Details() As String
         Get
            Return mDetails
         End Get
      End Property

      ''' <summary>
      ''' DetailedInformation defaults to an empty string, so Details is Nothing only when Nothing
      ''' is passed explicitly.
      ''' </summary>
      Public Sub New(ByVal Filename As String, Optional ByVal DetailedInformation As String = "")
         mFilename = Filename
         mDetails = DetailedInformation
      End Sub
   End Class
End Class
