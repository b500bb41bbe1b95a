Option Explicit On
Option Strict On

Imports System.Xml
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports VelmeRel.Utility.Misc

Partial Public Class UserConfiguration

   ''' <summary>The default settings, used until a configuration file is loaded.</summary>
   Public Sub New()
      ' Every window output starts from the predefined list, which puts only 3D enabled.
      mOutput = SurfaceAnalysis.Output.Predefined()
      ' Default gauges; Read replaces this list whenever it runs, even when the file has no Gauges
      ' element.
      mGauge = New List(Of String)(New String() {"Coplanarity", "Min", "Max"})
      mRecentFile = New List(Of String)
      mBatchAnalysis = New BatchAnalysisSettings
      ' Formats are kept as enum names, defaulting to the first member of each enum.
      mGraphFileFormat = DefaultGraphFileFormat
      mSurfaceDataFileFormat = DefaultSurfaceDataFileFormat
      mChordDataFileFormat = DefaultChordDataFileFormat
      mDisplacementUnit = length.mil
      mLateralUnit = length.inch
      mRotation = AvailableRotation.LSF
      mGaugeDisplayOrientation = Orientation.Horizontal
      mGraphSize = New Drawing.Size(640, 480)
      mConfirmProgramExit = True
      mFitDataMethod = frmFitData.FitMethodValue.Polynomial
      mFitDataPolynomialOrder = 2
   End Sub

   Private Shared ReadOnly DefaultGraphFileFormat As String = [Enum].GetNames(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue))(0)
   Private Shared ReadOnly DefaultSurfaceDataFileFormat As String = [Enum].GetNames(GetType(VelmeRel.Graphing.Utility.SurfaceDataFileFormatValue))(0)
   Private Shared ReadOnly DefaultChordDataFileFormat As String = [Enum].GetNames(GetType(VelmeRel.Graphing.Utility.ChordDataFileFormatValue))(0)

   ''' <summary>
   ''' Reads the settings that Save wrote. A setting missing from the file keeps its current
   ''' value. Throws IO.FileNotFoundException when the file is absent and
   ''' UserConfigurationXMLCorruptedException when it cannot be read as such a file.
   ''' </summary>
   Public Sub Load(ByVal Filename As String)
      ' Checked first so a missing file gives FileNotFoundException rather than a corrupted-file
      ' error.
      If Not IO.File.Exists(Filename) Then
         Throw New IO.FileNotFoundException("The user configuration file " & Filename & " was not found.", Filename)
      End If
      Dim doc As New XmlDocument()
      Try
         ' Settings are read into this object directly, so a failure part-way leaves the settings
         ' read before it in place.
         doc.Load(Filename)
         ' Any other root element is reported as corrupted, which rejects XML files that are not
         ' configurations.
         If doc.DocumentElement Is Nothing OrElse doc.DocumentElement.Name <> "SurfaceAnalysisUserConfiguration" Then
            Throw New XmlException("The root element is not SurfaceAnalysisUserConfiguration.")
         End If
         Read(doc.DocumentElement)
      Catch ex As Exception When TypeOf ex Is XmlException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
         Throw New UserConfigurationXMLCorruptedException(Filename, ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Elements are found by name, not position, so their order in the file does not matter; most
   ''' settings keep their current value when their element is absent.
   ''' </summary>
   Private Sub Read(ByVal root As XmlElement)
      Dim e As XmlElement

      ReadBoolean(root, "SmoothPhaseOnOpen", mSmoothPhaseOnOpen)
      ReadBoolean(root, "AnalyzeOnOpen", mAnalyzeOnOpen)
      e = Child(root, "InitialPhysicalSize")
      If e IsNot Nothing Then
         ' Once the element is present, both the Width and Height attributes must hold numbers.
         mInitialPhysicalSize = New SizeF(Single.Parse(e.GetAttribute("Width")), Single.Parse(e.GetAttribute("Height")))
      End If
      ReadBoolean(root, "NormalizeChords", mNormalizeChords)
      ReadBoolean(root, "ReduceDisplayedSurfaceData", mReduceDisplayedSurfaceData)
      e = Child(root, "GraphSize")
      If e IsNot Nothing Then
         ' Stored as "width,height", e.g. "640,480" gives Size(640, 480).
         Dim wh() As String = e.InnerText.Split(","c)
         mGraphSize = New Drawing.Size(Integer.Parse(wh(0)), Integer.Parse(wh(1)))
      End If
      ReadBoolean(root, "OverrideConfigurationGraphSize", mOverrideConfigurationGraphSize)
      ' Enum.Parse is called here without ignoring case, so the saved name must match the member's
      ' case.
      If Child(root, "Rotation") IsNot Nothing Then mRotation = CType([Enum].Parse(GetType(AvailableRotation), Text(root, "Rotation")), AvailableRotation)
      ' Units are stored by name and built through the units factory; the cast requires a length
      ' unit.
      If Child(root, "ZUnit") IsNot Nothing Then mDisplacementUnit = CType(units.factory.create(Text(root, "ZUnit")), length)
      If Child(root, "XYUnit") IsNot Nothing Then mLateralUnit = CType(units.factory.create(Text(root, "XYUnit")), length)
      If Child(root, "GaugeDisplayOrientation") IsNot Nothing Then mGaugeDisplayOrientation = CType([Enum].Parse(GetType(Orientation), Text(root, "GaugeDisplayOrientation")), Orientation)
      ReadBoolean(root, "GratingCompensation", mGratingCompensation)
      ReadBoolean(root, "SmoothDisplacement", mSmoothDisplacement)
      ReadBoolean(root, "SmoothOnlyMP10Displacement", mSmoothOnlyMP10Displacement)
      If Child(root, "FitDataMethod") IsNot Nothing Then mFitDataMethod = CType([Enum].Parse(GetType(frmFitData.FitMethodValue), Text(root, "FitDataMethod")), frmFitData.FitMethodValue)
      If Child(root, "FitDataPolynomialOrder") IsNot Nothing Then mFitDataPolynomialOrder = Integer.Parse(Text(root, "FitDataPolynomialOrder"))
      ReadBoolean(root, "FitDataRetainMaskedPoints", mFitDataRetainMaskedPoints)

      'Window outputs: in the saved order, followed by the predefined outputs the file leaves out.
      e = Child(root, "WindowOutput")
      If e IsNot Nothing Then
         Dim Outputs As New List(Of Output)
         ' Each child's element name is the output name, encoded so it is a valid XML name;
         ' NewOutput decodes it.
         For Each o As XmlElement In e.ChildNodes.OfType(Of XmlElement)()
            Dim item As Output = NewOutput(o)
            ' The setter checks the extension, and its ArgumentException becomes a
            ' corrupted-configuration error in Load.
            If Child(o, "ConfigurationFile") IsNot Nothing Then item.ConfigurationFile = Text(o, "ConfigurationFile")
            If Child(o, "Enabled") IsNot Nothing Then item.Enabled = Boolean.Parse(Text(o, "Enabled"))
            Outputs.Add(item)
         Next
         ' If the file lists only "3D", then ColorContour and every predefined chord are appended
         ' after it, disabled, so no predefined output is ever lost.
         For Each item As Output In SurfaceAnalysis.Output.Predefined()
            If Not Outputs.Exists(Function(o) o.Name.ToLower = item.Name.ToLower) Then
               item.Enabled = False
               Outputs.Add(item)
            End If
         Next
         ' The window outputs are replaced only when the file has a WindowOutput element.
         mOutput = Outputs
      End If

      e = Child(root, "FixedZScale")
      If e IsNot Nothing Then
         ' Within each Surface or Chord element, Enabled is optional but Minimum and Maximum are
         ' required.
         Dim s As XmlElement = Child(e, "Surface")
         If s IsNot Nothing Then
            ReadBoolean(s, "Enabled", mFixedSurfaceZScale)
            mFixedSurfaceZminimum = Single.Parse(Text(s, "Minimum"))
            mFixedSurfaceZmaximum = Single.Parse(Text(s, "Maximum"))
         End If
         s = Child(e, "Chord")
         If s IsNot Nothing Then
            ReadBoolean(s, "Enabled", mFixedChordZScale)
            mFixedChordZminimum = Single.Parse(Text(s, "Minimum"))
            mFixedChordZmaximum = Single.Parse(Text(s, "Maximum"))
         End If
      End If
      ' Format names are stored as read, without checking them against their enums.
      If Child(root, "GraphFileFormat") IsNot Nothing Then mGraphFileFormat = Text(root, "GraphFileFormat")
      If Child(root, "SurfaceDataFileFormat") IsNot Nothing Then mSurfaceDataFileFormat = Text(root, "SurfaceDataFileFormat")
      If Child(root, "ChordDataFileFormat") IsNot Nothing Then mChordDataFileFormat = Text(root, "ChordDataFileFormat")

      ' Texts returns an empty list for a missing element, so a file without Gauges or RecentFiles
      ' clears these lists.
      mGauge = Texts(Child(root, "Gauges"), "Gauge")
      mRecentFile = Texts(Child(root, "RecentFiles"), "File")
      ReadBoolean(root, "ConfirmProgramExit", mConfirmProgramExit)

      e = Child(root, "BatchAnalysis")
      If e IsNot Nothing Then
         ' A new settings object replaces the old one, so batch settings absent from the element
         ' take BatchAnalysisSettings defaults, not their previous values.
         Dim b As New BatchAnalysisSettings
         If Child(e, "ZUnit") IsNot Nothing Then b.DisplacementUnit = CType(units.factory.create(Text(e, "ZUnit")), length)
         If Child(e, "Filter") IsNot Nothing Then b.Filter = Boolean.Parse(Text(e, "Filter"))
         If Child(e, "SmoothDisplacement") IsNot Nothing Then b.SmoothDisplacement = Boolean.Parse(Text(e, "SmoothDisplacement"))
         If Child(e, "Gauges") IsNot Nothing Then b.Gauge = Texts(Child(e, "Gauges"), "Gauge")
         If Child(e, "NormalizeChords") IsNot Nothing Then b.NormalizeChords = Boolean.Parse(Text(e, "NormalizeChords"))
         If Child(e, "Compensate") IsNot Nothing Then b.Compensate = Boolean.Parse(Text(e, "Compensate"))
         Dim p As XmlElement = Child(e, "PhysicalSize")
         If p IsNot Nothing Then
            ' Width, Height and Unit are all required once PhysicalSize is present.
            b.PhysicalSize = New SizeF_w_length(Single.Parse(Text(p, "Width")), Single.Parse(Text(p, "Height")), CType(units.factory.create(Text(p, "Unit")), length))
         End If
         If Child(e, "Rotation") IsNot Nothing Then b.Rotation = CType([Enum].Parse(GetType(AvailableRotation), Text(e, "Rotation")), AvailableRotation)
         Dim oe As XmlElement = Child(e, "Output")
         If oe IsNot Nothing Then
            ' The batch output list is replaced only when an Output element exists; otherwise it
            ' keeps BatchAnalysisSettings' default.
            b.Output = New List(Of Output)
            For Each o As XmlElement In oe.ChildNodes.OfType(Of XmlElement)()
               b.Output.Add(ReadBatchOutput(o))
            Next
         End If
         mBatchAnalysis = b
      End If
   End Sub

   ''' <summary>A batch output element: everything Save writes for it.</summary>
   Private Shared Function ReadBatchOutput(ByVal o As XmlElement) As Output
      Dim item As Output = NewOutput(o)
      ' Every listed batch output is enabled, since only enabled outputs are written to this list.
      item.Enabled = True
      If Child(o, "ConfigurationFile") IsNot Nothing Then item.ConfigurationFile = Text(o, "ConfigurationFile")
      ' Unlike window outputs, these elements are required, and a missing one raises XmlException.
      item.Header = Text(o, "Header")
      item.HeaderBehavior = CType([Enum].Parse(GetType(Output.HeaderBehaviorValue), Text(o, "HeaderBehavior")), Output.HeaderBehaviorValue)
      item.Legend = Boolean.Parse(Text(o, "Legend"))
      Dim s As XmlElement = Child(o, "Size")
      item.PixelSize = New Drawing.Size(Integer.Parse(Text(s, "Width")), Integer.Parse(Text(s, "Height")))
      item.SaveAction = CType([Enum].Parse(GetType(Output.SaveActionValue), Text(o, "SaveAction")), Output.SaveActionValue)
      item.GaugeLayout = CType([Enum].Parse(GetType(Orientation), Text(o, "GaugeLayout")), Orientation)
      item.DataFileFormat = CType([Enum].Parse(GetType(Output.DataFileFormatValue), Text(o, "DataFileFormat")), Output.DataFileFormatValue)
      item.GraphFileFormat = CType([Enum].Parse(GetType(VelmeRel.Graphing.Utility.ImageFileFormatValue), Text(o, "GraphFileFormat")), VelmeRel.Graphing.Utility.ImageFileFormatValue)
      Dim z As XmlElement = Child(o, "FixedZScale")
      item.FixedZScale = Boolean.Parse(Text(z, "Enabled"))
      ' The number is the element text, and the unit name comes from its Unit attribute.
      If Child(z, "zMinimum") IsNot Nothing Then item.zMinimum = New Single_w_unit(Single.Parse(Text(z, "zMinimum")), units.factory.create(Child(z, "zMinimum").GetAttribute("Unit")))
      If Child(z, "zMaximum") IsNot Nothing Then item.zMaximum = New Single_w_unit(Single.Parse(Text(z, "zMaximum")), units.factory.create(Child(z, "zMaximum").GetAttribute("Unit")))
      ' The footer is optional: a missing Footer element gives an empty gauge list.
      item.FooterGauge = Texts(Child(o, "Footer"), "Gauge")
      Return item
   End Function

   ''' <summary>
   ''' The output an element names: a custom one when it has a Type attribute, else the
   ''' predefined output of that name.
   ''' </summary>
   Private Shared Function NewOutput(ByVal o As XmlElement) As Output
      ' DecodeName undoes XmlConvert.EncodeName escapes, so a name with a space, saved as
      ' "_x0020_", comes back with the space.
      Dim Name As String = XmlConvert.DecodeName(o.Name)
      ' GetAttribute gives an empty string when Type is absent, so no case matches and the name is
      ' treated as predefined.
      Select Case o.GetAttribute("Type")
         Case "Surface"
            Return New SurfaceOutput(Name, Text(o, "GraphImageFilenameSuffix"), Text(o, "DataFilenameSuffix"))
         Case "Chord"
            Return New ChordOutput(Name, Text(o, "GraphImageFilenameSuffix"), Text(o, "DataFilenameSuffix"))
      End Select
      If ChordOutput.IsPredefined(Name) Then
         ' Enum member names start with an underscore and the match ignores case, so
         ' "colorcontour" parses as "_colorcontour"; an unknown name throws ArgumentException.
         Return New ChordOutput(CType([Enum].Parse(GetType(ChordOutput.PredefinedChordValue), "_" & Name, True), ChordOutput.PredefinedChordValue))
      End If
      Return New SurfaceOutput(CType([Enum].Parse(GetType(SurfaceOutput.PredefinedSurfaceValue), "_" & Name, True), SurfaceOutput.PredefinedSurfaceValue))
   End Function

   ''' <summary>
   ''' Only direct children are searched; the name match is case-sensitive, and Nothing is returned
   ''' when none matches.
   ''' </summary>
   Private Shared Function Child(ByVal Parent As XmlElement, ByVal Name As String) As XmlElement
      Return Parent.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(c) c.Name = Name)
   End Function

   Private Shared Function Text(ByVal Parent As XmlElement, ByVal Name As String) As String
      Dim c As XmlElement = Child(Parent, Name)
      ' A missing required element becomes an XmlException, which Load reports as a corrupted
      ' file.
      If c Is Nothing Then Throw New XmlException("The element " & Name & " is missing.")
      Return c.InnerText
   End Function

   ''' <summary>
   ''' Collects the text of every direct child with that name, in document order; a Nothing parent
   ''' gives an empty list.
   ''' </summary>
   Private Shared Function Texts(ByVal Parent As XmlElement, ByVal Name As String) As List(Of String)
      Dim List As New List(Of String)
      If Parent IsNot Nothing Then
         For Each c As XmlElement In Parent.ChildNodes.OfType(Of XmlElement)()
            If c.Name = Name Then List.Add(c.InnerText)
         Next
      End If
      Return List
   End Function

   Private Shared Sub ReadBoolean(ByVal Parent As XmlElement, ByVal Name As String, ByRef Value As Boolean)
      ' Boolean.Parse accepts "True" or "False" in any case; other text throws FormatException,
      ' and an absent element leaves Value unchanged.
      If Child(Parent, Name) IsNot Nothing Then Value = Boolean.Parse(Text(Parent, Name))
   End Sub
End Class
