' Runs a batch surface analysis over every .zenvetra_phase file in a source folder, optionally
' with subfolders, then renders and saves graphs and data for each result. Go checks the source
' and passes the file list to Analyze. Analyze turns each phase image into a displacement through
' AnalyzePhase, evaluates the configured gauges, and condenses the results into a BatchSummary
' holding each gauge's minimum and maximum. Analyze leaves one zenvetra_disp per file and a number
' format in shared fields, so GenerateOutput must be called after Go. GenerateOutput walks those
' displacements and drives one reused 3D surface window and one reused chord graph through each
' configured Output, reporting progress and completion through events.
Imports System.Drawing
Imports System.IO
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility
Imports VelmeRel.Controls
Imports System.Windows.Forms
Imports VelmeRel.Graphing
Imports VelmeRel.Algorithms.Filters
Imports System.Drawing.Color
Imports VelmeRel.Utility.Graph
Imports VelmeRel.Graphing.Util
Imports VelmeRel.Graphing.Utill

Public Class BatchAnalyze
  ''' <summary>
  ''' Options read by Analyze, AnalyzePhase and GenerateOutput. Gauge must not be Nothing because
  ''' Analyze reads its Count. Each name in it becomes one gauge per file, in list order. ZRotation
  ''' defaults to least-squares rotation and ZUnits to mils, and the unit also picks the one- or
  ''' zero-decimal formatting used in output.
  ''' </summary>
  Public Class AnalysisSettings
    Public Property Gauge As List(Of String)
    Public Property Compensate As Boolean
    Public Property SmoothDisplacement As Boolean
    Public Property SmoothPhase As Boolean
    Public Property Mask As MatrixByte
    Public Property NormalizeChords As Boolean
    Public Property RelativeReference As zenvetra_phase
    Public Property PhysicalSize As SizeF_w_length
    Public Property ZRotation As Misc.AvailableRotation = Misc.AvailableRotation.LSF
    Public Property ZUnits As units.length = units.length.mil()
  End Class

  ''' <summary>
  ''' Outcome for one phase file. DisplacementError is set only when AnalyzePhase threw. Gauge still
  ''' holds one entry per configured gauge in that case, each carrying a message instead of a
  ''' number.
  ''' </summary>
  Public Class BatchResult
    Property DisplacementError As String
    Property SourceFilename As String
    Property Gauge As List(Of GaugeValue)
  End Class

  Public Class BatchSummary
    ''' <summary>
    ''' Scans each gauge column across all results for its smallest and largest value and remembers
    ''' which result held it. At least one result is required, since the gauge count and names come
    ''' from the first; Go ensures this. It relies on every result listing the same gauges in the
    ''' same order, which Analyze guarantees. Example: values 3, 1, 2 for one gauge give a range of
    ''' 1 to 3, minimum index 1 and maximum index 0.
    ''' </summary>
    Sub New(ByVal Result As List(Of BatchResult))
      mResult = Result
      mExtrema = New List(Of GaugeRange)
      MinIndexLookup = New List(Of Integer)
      MaxIndexLookup = New List(Of Integer)

      Dim minval, maxval As Single_w_unit
      For index As Integer = 0 To mResult(0).Gauge.Count - 1
        ' Infinite starting bounds let the first real value replace both. If a gauge has no value
        ' in any result, its range stays at the infinities and both lookup indices stay -1.
        minval = New Single_w_unit(Single.PositiveInfinity, units.nondim.none)
        maxval = New Single_w_unit(Single.NegativeInfinity, units.nondim.none)

        MinIndexLookup.Add(-1)
        MaxIndexLookup.Add(-1)
        For resultIndex As Integer = 0 To mResult.Count - 1
          ' Entries without a value take no part. Strict comparisons keep the earliest result when
          ' values tie.
          If mResult(resultIndex).Gauge(index).Value IsNot Nothing Then
            If mResult(resultIndex).Gauge(index).Value < minval Then
              minval = mResult(resultIndex).Gauge(index).Value
              MinIndexLookup(index) = resultIndex
            End If
            If mResult(resultIndex).Gauge(index).Value > maxval Then
              maxval = mResult(resultIndex).Gauge(index).Value
              MaxIndexLookup(index) = resultIndex
            End If
          End If
        Next
        mExtrema.Add(New GaugeRange(mResult(0).Gauge(index).Name, minval, maxval))

      Next
    End Sub

    ReadOnly Property Extrema As List(Of GaugeRange)
      Get
        Return mExtrema
      End Get
    End Property
    ReadOnly Property Result As List(Of BatchResult)
      Get
        Return mResult
      End Get
    End Property

    ''' <summary>
    ''' Default property: a case-insensitive lookup by gauge name that returns the index into Result
    ''' of the result holding that gauge's minimum, or -1 when no result had a value.
    ''' </summary>
    Default ReadOnly Property ItemIndexOfMinimum(ByVal GaugeName As String) As Integer
      Get
        For index As Integer = 0 To mExtrema.Count - 1
          If mExtrema(index).Name.ToLower = GaugeName.ToLower Then
            Return MinIndexLookup(index)
          End If
        Next
      End Get
    End Property

    ''' <summary>
    ''' Same lookup as the default property, but returns the index of the result holding the gauge's
    ''' maximum.
    ''' </summary>
    ReadOnly Property ItemIndexOfMaximum(ByVal GaugeName As String) As Integer
      Get
        For index As Integer = 0 To mExtrema.Count - 1
          If mExtrema(index).Name.ToLower = GaugeName.ToLower Then
            Return MaxIndexLookup(index)
          End If
        Next
      End Get
    End Property

    ''' <summary>
    ''' Case-insensitive position of a gauge name within any extrema list, returning -1 when the
    ''' name is absent.
    ''' </summary>
    Public Shared Function ExtremaIndex(ByVal theExtrema As List(Of GaugeRange), ByVal GaugeName As String) As Integer
      For index As Integer = 0 To theExtrema.Count - 1
        If theExtrema(index).Name.ToLower = GaugeName.ToLower Then
          Return index
        End If
      Next
      Return -1
    End Function

    Private mResult As List(Of BatchResult)
    Private mExtrema As List(Of GaugeRange)
    Private MinIndexLookup As List(Of Integer)
    Private MaxIndexLookup As List(Of Integer)
  End Class

  Event OutputCompleted()

  ''' <summary>
  ''' Raised once per rendered file. The percentage is measured against all files, failed ones
  ''' included, so it can skip values when some files produce no output.
  ''' </summary>
  Event OutputGenerated(ByVal PercentComplete As Integer)

  ''' <summary>
  ''' Raised after each file, whether or not it succeeded. For example, the second of three files
  ''' reports 67.
  ''' </summary>
  Event PhaseAnalyzed(ByVal BatchResult As BatchResult, ByVal PercentComplete As Integer)

  ''' <summary>
  ''' Receives Nothing when no file in the batch produced a displacement.
  ''' </summary>
  Event AnalysisCompleted(ByVal Summary As BatchSummary)

  Private myOverwriteFileDialog As iYesNoToAllDialog = New YesNoToAllDialog()

  Dim myOverwriteDialogResult As YesNoToAllDialog.ResultValue = YesNoToAllDialog.ResultValue.NotAssigned

#Region "Member Variables"
  Private mPhaseCount As Integer
  ''' <summary>
  ''' Displacement of the relative reference. It is computed once per Analyze run and subtracted
  ''' from every file's displacement.
  ''' </summary>
  Private mRelativeReferenceDisplacement As Displacement
  ''' <summary>
  ''' One entry per analyzed file, in file order, with no displacement for files that failed.
  ''' Analyze fills it and GenerateOutput reads it.
  ''' </summary>
  Private myZenvetraDisplacement As List(Of zenvetra_disp)
  Private mAnalysisSetup As AnalysisSettings = New AnalysisSettings
  Private mBatchSummary As BatchSummary
  Private mOutputSetup As List(Of Output) = New List(Of Output)
  Private mSource As String
  Private mIncludeSubfolders As Boolean
  ''' <summary>
  ''' Format for the range numbers in surface legend filenames, chosen in Analyze from ZUnits: F1
  ''' for mils and F0 for microns. Other units keep whatever was set before.
  ''' </summary>
  Private NumericalFormat As String
#End Region

  Public Property IncludeSubfolders As Boolean
    Get
      Return mIncludeSubfolders
    End Get
    Set(ByVal value As Boolean)
      mIncludeSubfolders = value
    End Set
  End Property

  Public Property Source As String
    Get
      Return mSource
    End Get
    Set(ByVal value As String)
      mSource = value
    End Set
  End Property

  Public Property AnalysisSetup As AnalysisSettings
    Get
      Return mAnalysisSetup
    End Get
    Set(ByVal value As AnalysisSettings)
      mAnalysisSetup = value
    End Set
  End Property

  Public Property OutputSetup As List(Of Output)
    Get
      Return mOutputSetup
    End Get
    Set(ByVal value As List(Of Output))
      mOutputSetup = value
    End Set
  End Property

  ''' <summary>
  ''' Throws when the source is unset or missing, or holds no .zenvetra_phase files, so Analyze always
  ''' gets at least one file.
  ''' </summary>
  Public Function Go() As BatchSummary
    If String.IsNullOrEmpty(mSource) Then
      Throw New Exception("The source folder has not been assigned.")
    ElseIf Not System.IO.Directory.Exists(mSource) Then
      Throw New DirectoryNotFoundException("The source folder " & mSource & " could not be found.")
    End If

    ' Matches by extension and descends into subfolders only when IncludeSubfolders is set.
    Dim zenvetraPhaseFiles As List(Of String) = VelmeRel.Utility.Directory.GetFiles(mSource, "*.zenvetra_phase", mIncludeSubfolders)
    If zenvetraPhaseFiles.Count = 0 Then
      Throw New Exception("The supplied source does not contain any phase images to modify.")
    Else
      Return Analyze(zenvetraPhaseFiles)
    End If

  End Function

  ''' <summary>
  ''' Analyzes every file in order, raising PhaseAnalyzed after each one, then builds the summary. A
  ''' failure in one file is recorded in its BatchResult and does not stop the batch.
  ''' </summary>
  Private Function Analyze(ByVal ZenvetraPhaseFile As List(Of String)) As BatchSummary
    Dim i As Integer

    myZenvetraDisplacement = New System.Collections.Generic.List(Of zenvetra_disp)

    Dim oBatchResult As BatchResult
    Dim oBatchResults As New List(Of BatchResult)
    Dim IsSucess As Boolean
    Dim zenvetraPhase As zenvetra_phase
    mRelativeReferenceDisplacement = Nothing

    ' The reference runs through the same AnalyzePhase pipeline as the files, mask, rotation and
    ' smoothing included, but without a reference of its own.
    If mAnalysisSetup.RelativeReference IsNot Nothing Then
      mRelativeReferenceDisplacement = New Displacement(AnalyzePhase(mAnalysisSetup.RelativeReference))
    End If

    Select Case mAnalysisSetup.ZUnits.name.ToLower
      Case "mil"
        NumericalFormat = "F1"
      Case "micron"
        NumericalFormat = "F0"
    End Select

    ' myZenvetraDisplacement gets exactly one entry per file, even when analysis fails, so index i
    ' here matches index i in the gauge lookup below and in GenerateOutput's loop.
    For i = 0 To ZenvetraPhaseFile.Count - 1
      zenvetraPhase = New zenvetra_phase(ZenvetraPhaseFile(i))
      oBatchResult = New BatchResult
      oBatchResult.SourceFilename = ZenvetraPhaseFile(i)
      Dim GaugeValues As List(Of GaugeValue)
      Try
        Dim myDisplacement As Displacement = AnalyzePhase(zenvetraPhase, mRelativeReferenceDisplacement)
        IsSucess = True
        myZenvetraDisplacement.Add(New zenvetra_disp(zenvetraPhase, myDisplacement))
      Catch ex As Exception
        myZenvetraDisplacement.Add(New zenvetra_disp(zenvetraPhase))
        oBatchResult.DisplacementError = "Analysis Error: " & ex.Message
      End Try

      'collect gauges
      GaugeValues = New List(Of GaugeValue)
      If mAnalysisSetup.Gauge.Count > 0 Then

        For Each Item In mAnalysisSetup.Gauge
          ' Gauges are built anew by name for every file, so setting Normalize on one gauge never
          ' carries over to the next file.
          Dim myGauge As VelmeRel.Algorithms.Gauges.IGauge = New VelmeRel.Algorithms.Gauges.IGauge(Item)
          If mAnalysisSetup.NormalizeChords Then
            If myGauge.properties.exists("Normalize") Then
              myGauge.properties("Normalize").set(True)
            End If
          End If
          ' Index i is valid here because exactly one entry was added above for this file, on
          ' success or failure.
          If myZenvetraDisplacement(i).disp IsNot Nothing Then
            Try
              Dim result As Single_w_unit = myGauge.calc(myZenvetraDisplacement(i).disp)
              GaugeValues.Add(New GaugeValue(myGauge.name, result))
            Catch ex As Exception
              GaugeValues.Add(New GaugeValue(myGauge.name, ex.Message))
            End Try
          Else
            GaugeValues.Add(New GaugeValue(myGauge.name, "No displacement"))
          End If
        Next
      End If
      oBatchResult.Gauge = GaugeValues
      oBatchResults.Add(oBatchResult)
      RaiseEvent PhaseAnalyzed(oBatchResult, CInt(((i + 1) / ZenvetraPhaseFile.Count) * 100))
    Next

    mBatchSummary = New BatchSummary(oBatchResults)

    ' IsSucess is set by any successful file and never reset. The summary is therefore passed to
    ' the event unless every file failed, and it is returned either way.
    If IsSucess Then
      RaiseEvent AnalysisCompleted(mBatchSummary)
    Else
      RaiseEvent AnalysisCompleted(Nothing)
    End If

    Return mBatchSummary
  End Function

  ''' <summary>
  ''' True only when some ChordOutput saves something other than data alone, that is, it needs a
  ''' rendered graph; DataOnly entries contribute False.
  ''' </summary>
  Private Function OutputSetupIncludesChordOutput() As Boolean
    Dim isAnyOutput As Boolean
    Dim DataOnlyOutput As Boolean = False
    Dim GraphOutput As Boolean = True

    For Each Item In mOutputSetup
      If Item.GetType.Name.ToLower = "chordoutput" Then
        If Item.SaveAction = Output.SaveActionValue.DataOnly Then
          isAnyOutput = isAnyOutput Or DataOnlyOutput
        Else
          isAnyOutput = isAnyOutput Or GraphOutput
        End If
      End If
    Next
    Return isAnyOutput
  End Function

  ''' <summary>
  ''' True only when some SurfaceOutput needs a rendered image, which decides whether GenerateOutput
  ''' creates the 3D window and shows the results dialog.
  ''' </summary>
  Private Function OutputSetupIncludesSurfaceOutput() As Boolean
    Dim isAnyOutput As Boolean
    Dim DataOnlyOutput As Boolean = False
    Dim GraphOutput As Boolean = True

    For Each Item In mOutputSetup
      Dim oSurfaceOutput As SurfaceOutput
      If Item.GetType.Name.ToLower = "surfaceoutput" Then
        oSurfaceOutput = Item
        If oSurfaceOutput.SaveAction = Output.SaveActionValue.DataOnly Then
          isAnyOutput = isAnyOutput Or DataOnlyOutput
        Else
          isAnyOutput = isAnyOutput Or GraphOutput
        End If
      End If
    Next
    Return isAnyOutput
  End Function

  ''' <summary>
  ''' Requires a previous Go, because it reads the displacements and number format that Analyze
  ''' left. For each file with a non-empty displacement it adds a result tab and runs every
  ''' configured output in order. Images, data and legend files are saved next to the source file.
  ''' </summary>
  Public Sub GenerateOutput()
    Dim Results As frmBatchResults = New frmBatchResults
    Results.FormBorderStyle = FormBorderStyle.FixedToolWindow
    Results.StartPosition = FormStartPosition.CenterScreen
    'Determine whether we need the Imaging Control for 3D surface rendering.
    Dim v3DSurfaceGraph As frmVTK3DDisplay
    ' The 3D window exists only when a surface output needs a graph. Every surface output that
    ' asks for an image therefore finds the window, while a data-only surface output works without
    ' it.
    If OutputSetupIncludesSurfaceOutput() Then
      v3DSurfaceGraph = New frmVTK3DDisplay(Windows.Forms.FormBorderStyle.SizableToolWindow, FormStartPosition.Manual, 0)
      v3DSurfaceGraph.ControlBox = False
      v3DSurfaceGraph.ShowInTaskbar = False
      v3DSurfaceGraph.Text = "Rendering..."
      v3DSurfaceGraph.Enabled = False
      v3DSurfaceGraph.StatusStrip.Items.Clear()
      v3DSurfaceGraph.StartPosition = FormStartPosition.CenterScreen
      v3DSurfaceGraph.Show()
    End If
    Dim myChordGraph As Ifrm2DDisplay
    ' One borderless chord graph is reused for all files and chord outputs, so each output sets
    ' its header, footer, scale and appearance again before populating.
    myChordGraph = New frmZedGraph2DDisplay(FormBorderStyle.None, FormStartPosition.Manual, 0)

    For i As Integer = 0 To myZenvetraDisplacement.Count - 1
      If myZenvetraDisplacement(i).disp IsNot Nothing Then
        ' Failed files and empty displacements get no tab, no output and no progress event.
        If Not myZenvetraDisplacement(i).disp.size.Equals(New Size(0, 0)) Then
          Dim DirectoryName As String = VelmeRel.Utility.Path.GetDirectoryName(myZenvetraDisplacement(i).filename)
          Dim BaseFileName As String = System.IO.Path.GetFileNameWithoutExtension(myZenvetraDisplacement(i).filename)
          Results.addfiletab(BaseFileName)
          For j As Integer = 0 To mOutputSetup.Count - 1
            Dim outputName As String = mOutputSetup(j).GetType.Name.ToLower
            If outputName = "surfaceoutput" Then
              Dim oSurfaceOutput As SurfaceOutput = mOutputSetup(j)
              If v3DSurfaceGraph IsNot Nothing Then
                If Not String.IsNullOrEmpty(oSurfaceOutput.ConfigurationFile) AndAlso File.Exists(oSurfaceOutput.ConfigurationFile) Then
                  ' A configuration file sets the view. Without one, the camera is placed at
                  ' altitude 45 and rotation 30.
                  v3DSurfaceGraph.LoadConfiguration(oSurfaceOutput.ConfigurationFile)
                Else
                  v3DSurfaceGraph.View.Altitude = 45
                  v3DSurfaceGraph.View.Rotation = 30
                End If
                Dim myZenvetraDisps As New List(Of zenvetra_disp)
                myZenvetraDisps.Add(myZenvetraDisplacement(i))
                v3DSurfaceGraph.Data = myZenvetraDisps
                ' Output names other than 3d and colorcontour keep the style left by the previous
                ' output.
                Select Case oSurfaceOutput.Name.ToLower
                  Case "3d"
                    v3DSurfaceGraph.DataAppearance(0).Style = SurfaceAppearance.StyleValue.Mesh
                  Case "colorcontour"
                    v3DSurfaceGraph.DataAppearance(0).Style = SurfaceAppearance.StyleValue.Surface
                End Select

                v3DSurfaceGraph.zUnit = CType(mAnalysisSetup.ZUnits, units.unit)
                Select Case mAnalysisSetup.ZUnits.name.ToLower
                  Case "mil"
                    v3DSurfaceGraph.zDecimalPlaces = 1
                  Case "micron"
                    v3DSurfaceGraph.zDecimalPlaces = 0
                End Select

                Select Case oSurfaceOutput.HeaderBehavior
                  Case Output.HeaderBehaviorValue.Dynamic
                    v3DSurfaceGraph.HeaderText = BaseFileName
                  Case Output.HeaderBehaviorValue.Constant
                    v3DSurfaceGraph.HeaderText = oSurfaceOutput.Header
                End Select

                Dim strGaugeResults As String
                If oSurfaceOutput.FooterGauge.Count > 0 Then
                  ' Footer gauges are calculated on the current displacement, separately from the
                  ' batch gauges computed in Analyze.
                  Dim GaugeResults As List(Of GaugeValue) = CalculateSurfaceGauges(myZenvetraDisplacement(i).disp, oSurfaceOutput.FooterGauge)
                  strGaugeResults = GaugeResultsToString(GaugeResults, oSurfaceOutput.GaugeLayout)
                End If
                v3DSurfaceGraph.FooterText = strGaugeResults

                ' configure lateral axes
                If myZenvetraDisplacement(i).disp.lres_unit = units.length.none Then
                  ' Axes are shown in pixels when the displacement has no lateral unit. Inches get
                  ' two decimals and millimetres one, and other units keep the previous setting.
                  v3DSurfaceGraph.ShowLateralAxesInPixels = True
                  v3DSurfaceGraph.xyDecimalPlaces = 0
                Else
                  v3DSurfaceGraph.ShowLateralAxesInPixels = False
                  If myZenvetraDisps(0).disp.lres_unit = units.length.inch Then
                    v3DSurfaceGraph.xyDecimalPlaces = 2
                  ElseIf myZenvetraDisps(0).disp.lres_unit = units.length.millimeter Then
                    v3DSurfaceGraph.xyDecimalPlaces = 1
                  End If
                End If
                v3DSurfaceGraph.ShowLegend = oSurfaceOutput.Legend
                ' The fixed Z scale is applied only when both limits are set.
                If oSurfaceOutput.FixedZScale Then
                  If (Not oSurfaceOutput.zMinimum Is Nothing) And (Not oSurfaceOutput.zMaximum Is Nothing) Then
                    v3DSurfaceGraph.UseDefaultZMinimum = False
                    v3DSurfaceGraph.CustomZMinimum = oSurfaceOutput.zMinimum
                    v3DSurfaceGraph.UseDefaultZMaximum = False
                    v3DSurfaceGraph.CustomZMaximum = oSurfaceOutput.zMaximum
                  End If
                End If

                ' Populate renders with all the settings above, so it must come after them and
                ' before SaveImage.
                v3DSurfaceGraph.Populate()
              End If

              If (oSurfaceOutput.SaveAction = Output.SaveActionValue.ImageOnly) Or (oSurfaceOutput.SaveAction = Output.SaveActionValue.ImageAndData) Then
                ' Saved beside the source, e.g. part1.zenvetra_phase with suffix "_3D" and format Png
                ' gives part1_3D.png.
                Dim OutputFilename As String = IO.Path.Combine(DirectoryName, BaseFileName & oSurfaceOutput.GraphImageFilenameSuffix & "." & oSurfaceOutput.GraphFileFormat.ToString.ToLower)
                v3DSurfaceGraph.SaveImage(OutputFilename)
                Results.addOutputSubtab(oSurfaceOutput.GraphImageFilenameSuffix, OutputFilename)
              End If

              If (oSurfaceOutput.SaveAction = Output.SaveActionValue.DataOnly) Or (oSurfaceOutput.SaveAction = Output.SaveActionValue.ImageAndData) Then
                Select Case oSurfaceOutput.DataFileFormat
                  Case Output.DataFileFormatValue.dat, Output.DataFileFormatValue.txt
                    myZenvetraDisplacement(i).disp.save(DirectoryName & "\" & BaseFileName & oSurfaceOutput.DataFilenameSuffix & "." & oSurfaceOutput.DataFileFormat.ToString.ToLower)
                  Case Output.DataFileFormatValue.zenvetra_disp
                    ' The zenvetra_disp file takes no suffix: part1.zenvetra_disp beside part1.zenvetra_phase.
                    myZenvetraDisplacement(i).save(DirectoryName & "\" & BaseFileName & "." & oSurfaceOutput.DataFileFormat.ToString.ToLower)
                  Case Else
                End Select
              End If

              'Save a legend file if one doesn't already exist and a fixed zscale has been specified.
              If oSurfaceOutput.FixedZScale AndAlso v3DSurfaceGraph IsNot Nothing Then
                If (Not oSurfaceOutput.zMinimum Is Nothing) And (Not oSurfaceOutput.zMaximum Is Nothing) Then
                  ' Holds one legend per output name, range and unit in each folder, and an
                  ' existing file is never overwritten. For example, output 3D with mil limits -2
                  ' and 2 gives the name 3D Legend (-2.0 to 2.0 plus the unit's plural name), with
                  ' the graph format as its extension.
                  Dim LegendFile As String = IO.Path.Combine(DirectoryName, oSurfaceOutput.Name & " Legend (" & oSurfaceOutput.zMinimum.val.ToString(NumericalFormat) & " to " & oSurfaceOutput.zMaximum.val.ToString(NumericalFormat) & " " & myZenvetraDisplacement(i).disp.unit.plural_name & ")." & oSurfaceOutput.GraphFileFormat.ToString.ToLower)
                  If Not File.Exists(LegendFile) Then frmVTK3DDisplay.SaveLegend(LegendFile, New Size(80, 250), v3DSurfaceGraph.BackColor, v3DSurfaceGraph.CustomZMinimum, v3DSurfaceGraph.CustomZMaximum, v3DSurfaceGraph.zDecimalPlaces, v3DSurfaceGraph.Legend, myZenvetraDisplacement(i).disp.unit.plural_name)
                End If
              End If

            ElseIf outputName = "chordoutput" Then
              Dim oChordOutput As ChordOutput = mOutputSetup(j)
              ' Configure the chart

              If Not String.IsNullOrEmpty(oChordOutput.ConfigurationFile) Then
                If File.Exists(oChordOutput.ConfigurationFile) Then
                  myChordGraph.LoadConfiguration(oChordOutput.ConfigurationFile)
                End If
              End If
              Dim ChordData As List(Of Displacement)
              Try
                ' The output name maps to a predefined chord by adding a leading underscore, so
                ' name X parses as _X. An unknown name or a failure while assembling the chord
                ' skips this output for this file, with no image or data written.
                Dim oChordID As ChordOutput.PredefinedChordValue = CType([Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & oChordOutput.Name), ChordOutput.PredefinedChordValue)
                ChordData = Utility.AssembleChordData(oChordID, myZenvetraDisplacement(i).disp)
              Catch ex As Exception
                Continue For
              End Try

              myChordGraph.Data = ChordData

              myChordGraph.Normalized = mAnalysisSetup.NormalizeChords

              Dim extrema As Utility.ChordExtremaValue = Utility.ChordExtremaValue.None
              ' Footer gauge entries named Min and Max select which chord extrema are computed,
              ' giving Both when both are present. Other footer entries are not used for chords.
              If oChordOutput.FooterGauge.Contains("Min") Then extrema = Utility.ChordExtremaValue.Minimum
              If oChordOutput.FooterGauge.Contains("Max") Then
                If extrema = Utility.ChordExtremaValue.Minimum Then
                  extrema = Utility.ChordExtremaValue.Both
                Else
                  extrema = Utility.ChordExtremaValue.Maximum
                End If
              End If
              If Not extrema = Utility.ChordExtremaValue.None Then
                Dim GaugeResults As List(Of GaugeValue) = ChordGauges(ChordData, extrema)
                myChordGraph.Footer = GaugeResultsToString(GaugeResults, oChordOutput.GaugeLayout)
              Else
                myChordGraph.Footer = ""
              End If

              Select Case oChordOutput.HeaderBehavior
                Case Output.HeaderBehaviorValue.Dynamic
                  myChordGraph.Header = BaseFileName
                Case Output.HeaderBehaviorValue.Constant
                  myChordGraph.Header = oChordOutput.Header
              End Select

              ' The concrete graph type is needed for appearance and axis settings. The first
              ' series is drawn red and a second one blue, both at width 2.
              Dim ChordGraph As frmZedGraph2DDisplay = DirectCast(myChordGraph, frmZedGraph2DDisplay)
              ChordGraph.DataAppearance(0).LineColor = Color.Red
              ChordGraph.DataAppearance(0).LineWidth = 2
              If ChordGraph.DataAppearance.Count = 2 Then
                ChordGraph.DataAppearance(1).LineColor = Color.Blue
                ChordGraph.DataAppearance(1).LineWidth = 2
              End If
              ChordGraph.xAxisTitle = "Position Along " & oChordOutput.Name
              ChordGraph.yAxisTitle = "Displacement"
              If Not oChordOutput.Legend Then ChordGraph.Legend = Nothing

              Select Case mAnalysisSetup.ZUnits.name.ToLower
                Case "mil"
                  ChordGraph.yDecimalPlaces = 1
                Case "micron"
                  ChordGraph.yDecimalPlaces = 0
              End Select

              ' Lateral decimals follow the first chord's unit: two for inches, one for
              ' millimetres.
              If myChordGraph.Data(0).lres_unit = units.length.inch Then
                ChordGraph.xDecimalPlaces = 2
              ElseIf myChordGraph.Data(0).lres_unit = units.length.millimeter Then
                ChordGraph.xDecimalPlaces = 1
              End If

              If oChordOutput.FixedZScale Then
                If (Not oChordOutput.zMinimum Is Nothing) And (Not oChordOutput.zMaximum Is Nothing) Then
                  ChordGraph.UseDefaultYMinimum = False
                  ChordGraph.CustomYMinimum = oChordOutput.zMinimum
                  ChordGraph.UseDefaultYMaximum = False
                  ChordGraph.CustomYMaximum = oChordOutput.zMaximum
                End If
              End If

              ChordGraph.Footer.Size = 8

              myChordGraph.Populate()
              ' Refresh after Populate redraws the chart so the saved image shows the new data.
              ChordGraph.Refresh()


              If (oChordOutput.SaveAction = Output.SaveActionValue.ImageOnly) Or (oChordOutput.SaveAction = Output.SaveActionValue.ImageAndData) Then
                Dim OutputFilename As String = IO.Path.Combine(DirectoryName, BaseFileName & oChordOutput.GraphImageFilenameSuffix & "." & oChordOutput.GraphFileFormat.ToString.ToLower)
                myChordGraph.SaveImage(OutputFilename)
                Results.addOutputSubtab(oChordOutput.Name, OutputFilename)
              End If

              If (oChordOutput.SaveAction = Output.SaveActionValue.DataOnly) Or (oChordOutput.SaveAction = Output.SaveActionValue.ImageAndData) Then
                ' Data is saved from the graph, using the configured data suffix and the format
                ' name as the extension.
                myChordGraph.SaveData(DirectoryName & "\" & BaseFileName & oChordOutput.DataFilenameSuffix & "." & oChordOutput.DataFileFormat.ToString.ToLower)
              End If


              'Save a legend file if one doesn't already exist and a fixed zscale has been specified.
              If oChordOutput.FixedZScale Then
                ' Unlike the surface legend, the chord legend name holds no range. The first one
                ' saved in a folder is therefore kept for later files and later runs.
                Dim LegendFile As String = IO.Path.Combine(DirectoryName, oChordOutput.Name & " Legend." & oChordOutput.GraphFileFormat.ToString.ToLower)
                If Not File.Exists(LegendFile) Then
                  frmZedGraph2DDisplay.SaveLegend(LegendFile, New Size(700, 43), ChordGraph.Graph.GraphPane.CurveList, ChordGraph.Graph.GraphPane.Legend)
                End If
              End If
            End If
          Next

        End If
        RaiseEvent OutputGenerated(CInt((i + 1) / myZenvetraDisplacement.Count * 100))
      End If
    Next
    ' The 3D window is closed and the chord graph disposed before OutputCompleted is raised, so
    ' handlers run after both windows are gone.
    If v3DSurfaceGraph IsNot Nothing Then
      v3DSurfaceGraph.Close()
    End If
    DirectCast(myChordGraph, frmZedGraph2DDisplay).Dispose()

    RaiseEvent OutputCompleted()
    ' The results dialog appears only when some output rendered a graph. Setups that save data
    ' only end with a message box instead.
    If OutputSetupIncludesSurfaceOutput() Or OutputSetupIncludesChordOutput() Then
      Results.ShowDialog()
    Else
      MessageBox.Show("Output complete", "Batch Analyze", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If

  End Sub

  ''' <summary>
  ''' Turns one phase image into a displacement in a fixed order: physical-size override, mask,
  ''' phase smoothing, conversion, embedded reference subtraction, unit selection, gradient
  ''' compensation, rotation, displacement smoothing and finally relative-reference subtraction.
  ''' Exceptions from these steps reach the caller, and Analyze records them per file.
  ''' </summary>
  Private Function AnalyzePhase(ByVal zenvetraPhase As zenvetra_phase, Optional ByVal RelativeReference As Displacement = Nothing) As Displacement
    Dim displacement As Displacement
    Dim oPhase As PhaseByte = New VelmeRel.Algorithms.PhaseByte(zenvetraPhase.phase)
    'Physical Size override
    If Not mAnalysisSetup.PhysicalSize.val.IsEmpty And CType(mAnalysisSetup.PhysicalSize.unit, units.unit) <> units.length.none Then
      ' A physical size with a real unit replaces the pixel spacing by spreading the size over the
      ' image. For example, 2 inches across 400 columns gives 0.005 inch per column.
      oPhase.lres = New SizeF_w_length(New SizeF(mAnalysisSetup.PhysicalSize.val.Width / oPhase.cols, mAnalysisSetup.PhysicalSize.val.Height / oPhase.rows), mAnalysisSetup.PhysicalSize.unit)
    End If

    If mAnalysisSetup.Mask IsNot Nothing Then
      ' The mask is applied before smoothing and conversion so that both steps see the masked
      ' image.
      oPhase.set_masked(mAnalysisSetup.Mask, 0)
    End If

    ' Smooth the phase image if desired
    If mAnalysisSetup.SmoothPhase Then
      Dim AKMPhaseFilter As New AKMPhase
      Try
        AKMPhaseFilter.apply(oPhase)
      Catch ex As Exception
        Throw ex
      End Try
    End If

    ' Calculate displacement, excluding any masked out points
    Try
      displacement = New Displacement(oPhase, oPhase.fringevalue)
    Catch ex As Exception
      Throw ex
    End Try

    ' Subtract the reference from the phase image to create a reference-compensated displacement
    If zenvetraPhase.reference IsNot Nothing Then
      ' When the displacement is in microns, the stored reference is switched to microns first so
      ' both share a unit. This changes the reference object held by zenvetraPhase.
      If displacement.unit = units.length.micron Then
        zenvetraPhase.reference.unit = units.length.micron
      End If
      displacement.subtract(zenvetraPhase.reference)
    End If

    ' Select the desired unit
    displacement.unit = mAnalysisSetup.ZUnits

    ' If desired, remove gradient-induced "potato chip" effect
    If mAnalysisSetup.Compensate Then
      ' Compensation needs a lateral unit of inches or millimetres and a grating with a
      ' compensation surface. The imaged area, spacing times columns by spacing times rows, must
      ' not exceed the compensation area; otherwise Exit Select leaves the displacement
      ' uncompensated.
      Select Case CType(oPhase.lres_unit, units.unit)
        Case CType(units.length.inch, units.unit), CType(units.length.millimeter, units.unit)
          If zenvetraPhase.grating IsNot Nothing Then
            If zenvetraPhase.grating.CompensationSurface IsNot Nothing Then

              Dim heightWFidth As SizeF_w_length = New SizeF_w_length(New SizeF(oPhase.lres.val.Width * oPhase.cols, oPhase.lres.val.Height * oPhase.rows), oPhase.lres.unit)

              If heightWFidth > zenvetraPhase.grating.CompensationArea.Size Then
                Exit Select
              End If
              displacement.subtract_polysurf(zenvetraPhase.grating.CompensationSurface)
            End If
          End If
      End Select
    End If

    Try
      Select Case mAnalysisSetup.ZRotation
        ' The LSF variants first fit and remove a plane. Low0 then shifts the surface so its
        ' lowest point is zero, and High0 so its highest point is zero; for example, a minimum of
        ' -3 under Low0 raises every point by 3. Rotation values not listed here leave the surface
        ' untouched.
        Case Misc.AvailableRotation.LSF, Misc.AvailableRotation.LSF_Low0, Misc.AvailableRotation.LSF_High0
          Dim lsf As New LSFRotate
          lsf.apply(displacement)
          If mAnalysisSetup.ZRotation = Misc.AvailableRotation.LSF_Low0 Then
            displacement.subtract(displacement.min)
          ElseIf mAnalysisSetup.ZRotation = Misc.AvailableRotation.LSF_High0 Then
            displacement.subtract(displacement.max)
          End If
        Case Misc.AvailableRotation.ThreePoint
          Dim tp As New ThreePointRotate
          tp.apply(displacement)
        Case Misc.AvailableRotation.FourPoint
          Dim fp As New FourPointRotate
          fp.apply(displacement)
      End Select
    Catch ex As Exception
      Throw ex
    End Try

    If mAnalysisSetup.SmoothDisplacement Then
      ' Displacement smoothing uses the application-wide filter from Globals, so its settings are
      ' shared with other users of that filter.
      Globals.Singleton.DisplacementSmoothingFilter.apply(displacement)
    End If

    If RelativeReference IsNot Nothing Then
      ' The reference's unit is set to match before subtracting, which changes the shared
      ' reference kept for the whole batch.
      RelativeReference.unit = displacement.unit
      displacement.subtract(RelativeReference)
    End If

    Return displacement
  End Function
End Class
