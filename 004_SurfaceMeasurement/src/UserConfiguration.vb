' Holds the application's user settings as one named property set, with typed properties that read
' and write its items by key, and saves that set to and loads it from an XML file. The protected
' constructor registers every item with its default value and display metadata, and the shared
' Singleton function hands out one instance, created on first use. Load reads the file into the
' property set and then rebuilds the in-memory thermocouple list and the four recent-item lists
' from their string items. Save does the reverse: it flattens those lists back into items before
' writing. Because the lists live outside the property set between these calls, edits to them
' reach the file only when Save runs.
Imports System.IO
Imports VelmeRel.Engine

Public Class UserConfiguration

    ''' <summary>
    ''' Slot count for the recent simulated profiling folder list, set in the constructor. Save
    ''' writes at most this many entries because it only fills slots that exist.
    ''' </summary>
    Private MaxSimulatedProfilingCameraSourceFolderNames As Integer
    ''' <summary>
    ''' Recent simulated profiling camera source folders, kept outside the property set and copied
    ''' to and from the numbered slot items by Load and Save.
    ''' </summary>
    Private mRecentSimulatedProfilingCameraSourceFileFolder As New List(Of String)

    Private MaxSimulatedCameraSourceFileNames As Integer
    Private mRecentSimulatedCameraSourceFile As New List(Of String)
    ''' <summary>
    ''' Name of the last file loaded or saved. The parameterless Save writes back to it and throws
    ''' while it is still empty.
    ''' </summary>
    Private mPreviousFile As String
    ''' <summary>
    ''' Slot counts for recent prefix names and recent profiles, set to 8 and 4 in the constructor.
    ''' </summary>
    Private MaxPrefixNames As Integer
    Private MaxProfileNames As Integer
    ''' <summary>
    ''' Single store for every persisted setting. The typed properties below look up its items by
    ''' the same key strings the constructor registers, so a renamed key must change in both places.
    ''' </summary>
    Private mPropertySet As New VelmeRel.Utility.property_set
    ''' <summary>
    ''' Thermocouple numbers in memory, persisted as one comma-separated string item; Load and Save
    ''' convert between the two forms.
    ''' </summary>
    Private mActiveThermocouple As List(Of Integer)
    Private mRecentProfile As New List(Of String)
    Private mRecentPrefixName As New List(Of String)
    ''' <summary>
    ''' Kept only in memory: it is not in the property set, so it is neither saved nor loaded. The
    ''' persisted grating setting is the separate Grating string item.
    ''' </summary>
    Private mCurrentGrating As VelmeRel.Algorithms.Grating

    Public Property CurrentGrating() As VelmeRel.Algorithms.Grating
        Get
            Return mCurrentGrating
        End Get
        Set(ByVal value As VelmeRel.Algorithms.Grating)
            mCurrentGrating = value
        End Set
    End Property

    ''' <summary>
    ''' Text-valued item, default bmp. It is read through val rather than val_obj, unlike most
    ''' properties below.
    ''' </summary>
    Public Property ExportImageFileFormat() As String
        Get
            Return mPropertySet.item("ExportImageFileFormat").val
        End Get
        Set(ByVal Value As String)
            mPropertySet.item("ExportImageFileFormat").set(Value)
        End Set
    End Property


    #Region "Constructor(s), LoadFrom, SaveTo, Singleton Access"

    ''' <summary>
    ''' Registers each setting with its default, so every item exists before Load or any accessor
    ''' looks it up. It calls the analysis engine singleton, so the engine's Equipment must already
    ''' be settled when UserConfiguration is first created, and the grating defaults are fixed at
    ''' that moment.
    ''' </summary>
    Protected Sub New()
        mPropertySet.name = "UserConfiguration"

        Dim msp As VelmeRel.Utility.property_item
        Dim i As Integer

        msp = New VelmeRel.Utility.property_item("ExportImageFileFormat", "bmp")
        msp.gui_category = "Misc"
        msp.gui_visible = False
        mPropertySet.add(msp)
        
        ' Both pixel-colouring flags start True.
        msp = New VelmeRel.Utility.property_item("ColorSaturatedPixels", CBool(True))
        msp.gui_category = "Optical"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("ColorDarkPixels", CBool(True))
        msp.gui_category = "Optical"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Default 50, inside the 0 to 100 range that the Iris setter enforces.
        msp = New VelmeRel.Utility.property_item("Iris", CSng(50))
        msp.gui_category = "Optical"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Simulation flags: live view simulation starts off, and the three camera-file-load
        ' options start on.
        msp = New VelmeRel.Utility.property_item("SimulateLiveView", False)
        msp.gui_category = "Simulation"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OnCameraFileLoadSetPhaseAmplitude", CBool(True))
        msp.gui_category = "Simulation"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OnCameraFileLoadSetROI", CBool(True))
        msp.gui_category = "Simulation"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OnCameraFileLoadSetGratingFringeValue", CBool(True))
        msp.gui_category = "Simulation"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' These four window items set gui_description and leave gui_visible unset, unlike most
        ' items here; each defaults to True.
        msp = New VelmeRel.Utility.property_item("CloseAllWindowsOnAcquire", True)
        msp.gui_category = "Window Management"
        msp.gui_description = "Close All Windows On Acquire"
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("FullFieldCompositeWindow", True)
        msp.gui_category = "Window Management"
        msp.gui_description = "Full Field Composite"
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("PhaseWindow", True)
        msp.gui_category = "Window Management"
        msp.gui_description = "Phase"
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("SurfaceWindow", True)
        msp.gui_category = "Window Management"
        msp.gui_description = "Surface"
        mPropertySet.add(msp)


        ' Sample motion defaults to Absolute position mode and Medium jog speed, using enums
        ' declared on frmMotionControl.
        msp = New VelmeRel.Utility.property_item("SamplePositionMode", frmMotionControl.PositionModeValue.Absolute)
        msp.gui_category = "Sample Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("SampleJogSpeed", frmMotionControl.JogSpeedValue.Medium)
        msp.gui_category = "Sample Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)


        ' Position units default to mils; this item and the matching grating units item are marked
        ' visible.
        msp = New VelmeRel.Utility.property_item("SamplePositionUnits", VelmeRel.Utility.Misc.ApplicationZunits.mils)
        msp.gui_displayname = "Position Units"
        msp.gui_category = "Sample Motion"
        msp.gui_visible = True
        mPropertySet.add(msp)

        ' Sample backlash defaults to 10 and home return to 0. The unit appears only in the
        ' display names, not in the stored number.
        msp = New VelmeRel.Utility.property_item("SampleBacklashDistance", CSng(10))
        msp.gui_displayname = "Backlash Distance (mils)"
        msp.gui_category = "Sample Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("SampleHomeReturnDistance", CSng(0))
        msp.gui_displayname = "Home Return Distance (mils)"
        msp.gui_category = "Sample Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)



        msp = New VelmeRel.Utility.property_item("GratingPositionMode", frmMotionControl.PositionModeValue.Absolute)
        msp.gui_displayname = "Position Mode"
        msp.gui_category = "Grating Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Equipment picks both the default and the unit in the display name: SurfaceMeasurment
        ' gives 6.75 labelled mm, and anything else gives 0 labelled mils. The stored number
        ' carries no unit, so the label is the only record of which unit it means.
        If AnalysisEngine.singleton().Equipment = AnalysisEngine.Equipment_t.SurfaceMeasurment Then
            msp = New VelmeRel.Utility.property_item("GratingHomeReturnDistance", CSng(6.75))
            msp.gui_displayname = "Home Return Distance (mm)"
        Else
            msp = New VelmeRel.Utility.property_item("GratingHomeReturnDistance", CSng(0))
            msp.gui_displayname = "Home Return Distance (mils)"
        End If
        msp.gui_category = "Grating Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Same switch for backlash: 0.25 mm on SurfaceMeasurment equipment, otherwise 10 mils,
        ' which matches the sample backlash default.
        If AnalysisEngine.singleton().Equipment = AnalysisEngine.Equipment_t.SurfaceMeasurment Then
            msp = New VelmeRel.Utility.property_item("GratingBacklashDistance", CSng(0.25))
            msp.gui_displayname = "Backlash Distance (mm)"
        Else
            msp = New VelmeRel.Utility.property_item("GratingBacklashDistance", CSng(10))
            msp.gui_displayname = "Backlash Distance (mils)"
        End If
        msp.gui_category = "Grating Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("GratingJogSpeed", frmMotionControl.JogSpeedValue.Medium)
        msp.gui_displayname = "Jog Speed"
        msp.gui_category = "Grating Motion"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("GratingPositionUnits", VelmeRel.Utility.Misc.ApplicationZunits.mils)
        msp.gui_displayname = "Position Units"
        msp.gui_category = "Grating Motion"
        msp.gui_visible = True
        mPropertySet.add(msp)


        ' Milliseconds per phase step, as the display name states; default 150.
        msp = New VelmeRel.Utility.property_item("DelayPerPhaseStep", CInt(150))
        msp.gui_category = "Acquisition"
        msp.gui_displayname = "Delay Per Step (ms)"
        mPropertySet.add(msp)

        ' Defaults to FixedShift from the enum declared further down in this class.
        msp = New VelmeRel.Utility.property_item("PhaseAlgorithm", PhaseAlgorithmValue.FixedShift)
        msp.gui_category = "Acquisition"
        msp.gui_displayname = "Algorithm"
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("PhaseAmplitude", CBool(True))
        msp.gui_category = "Acquisition"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Phase amplitude is on by default, with a threshold of 3.
        msp = New VelmeRel.Utility.property_item("PhaseAmplitudeThreshold", CSng(3))
        msp.gui_category = "Acquisition"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Default region of interest is 320 wide by 240 high, starting at (0,0).
        msp = New VelmeRel.Utility.property_item("RegionOfInterest", New Rectangle(0, 0, 320, 240))
        msp.gui_category = "Acquisition"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' The default result folder sits under the user's Personal special folder. OutputPath
        ' below starts from the same folder, so both kinds of results land together until one is
        ' changed.
        msp = New VelmeRel.Utility.property_item("SaveImagePath", System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ExampleVendor\Surface Measurement\Results")
        msp.gui_visible = False
        msp.gui_category = "Acquisition"
        mPropertySet.add(msp)

        ' Empty by default. It holds the persisted grating choice as text, separate from the
        ' in-memory CurrentGrating object.
        msp = New VelmeRel.Utility.property_item("Grating", String.Empty)
        msp.gui_visible = False
        msp.gui_category = "Acquisition"
        mPropertySet.add(msp)

        ' Smoothing starts off, and surface units start at mils; both items are marked visible
        ' under Analysis.
        msp = New VelmeRel.Utility.property_item("SmoothDisplacement", False)
        msp.gui_displayname = "Smooth Displacement"
        msp.gui_category = "Analysis"
        msp.gui_visible = True
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("SurfaceUnits", VelmeRel.Utility.Misc.ApplicationZunits.mils)
        msp.gui_displayname = "Surface Units"
        msp.gui_category = "Analysis"
        msp.gui_visible = True
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("ProfileTableAutoScroll", CBool(True))
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Default thermal source is the profiling camera in simulation mode.
        msp = New VelmeRel.Utility.property_item("ThermalSource", AnalysisEngine.ThermalSource_t.ThermalProfilingCameraInSimulationMode)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' The list is created here, and the matching item holds its text form, where empty means
        ' no thermocouples. Load parses the item into the list, and Save rebuilds the item from
        ' it.
        mActiveThermocouple = New List(Of Integer)
        msp = New VelmeRel.Utility.property_item("ActiveThermocouple", String.Empty)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OrganizeSavedResultFiles", frmThermalProfiler.OrganizeSavedFiles.AllTogether)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("IncludeTrackedPartName", frmThermalProfiler.IncludeTrackedPartName.BeforePrefixName)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Defaults are Max control criteria, a 0 °C error band and 1 second per profile step, each
        ' stored as one object item.
        msp = New VelmeRel.Utility.property_item("ControlCriteria", ThermalProfiler.ControlCriteria_t.Max)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("ErrorBand", New VelmeRel.Utility.Single_w_temperature(0, VelmeRel.Utility.units.temperature.celsius))
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("TimePerProfileStep", New VelmeRel.Utility.Single_w_time(1, VelmeRel.Utility.units.time.second))
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OutputPath", System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ExampleVendor\Surface Measurement\Results")
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("OpenProfilePath", System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ExampleVendor\Thermal Profiler\Profiles")
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("ProfileGraphFileFormat", "jpg")
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("DisplacementImageFileFormat", "jpg")
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Lowering starts off, with a distance of 0 and a value of 60, both carrying the mil
        ' length unit.
        msp = New VelmeRel.Utility.property_item("LowerSampleWhileHeating", False)
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("LoweringDistance", New VelmeRel.Utility.Single_w_length(0, VelmeRel.Utility.units.length.mil))
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        msp = New VelmeRel.Utility.property_item("LoweringSpeed", New VelmeRel.Utility.Single_w_length(60, VelmeRel.Utility.units.length.mil))
        msp.gui_category = "Thermal Profiling"
        msp.gui_visible = False
        mPropertySet.add(msp)

        ' Creates slot items RecentPrefixName0 to RecentPrefixName7. This count is the only limit
        ' on how many recent prefixes can be saved, since Save skips indices that have no slot.
        MaxPrefixNames = 8
        For i = 0 To MaxPrefixNames - 1
            msp = New VelmeRel.Utility.property_item("RecentPrefixName" & i.ToString(), String.Empty)
            msp.gui_category = "Thermal Profiling"
            msp.gui_visible = False
            mPropertySet.add(msp)
        Next

        ' Four profile slots, RecentProfile0 to RecentProfile3.
        MaxProfileNames = 4
        For i = 0 To MaxProfileNames - 1
            msp = New VelmeRel.Utility.property_item("RecentProfile" & i.ToString(), String.Empty)
            msp.gui_category = "Thermal Profiling"
            msp.gui_visible = False
            mPropertySet.add(msp)
        Next

        ' Eight slots each for recent simulated camera files and recent profiling source folders,
        ' following the same numbering scheme.
        MaxSimulatedCameraSourceFileNames = 8
        For i = 0 To MaxSimulatedCameraSourceFileNames - 1
            msp = New VelmeRel.Utility.property_item("RecentSimulatedCameraSourceFile" & i.ToString(), String.Empty)
            msp.gui_category = "Optical"
            msp.gui_visible = False
            mPropertySet.add(msp)
        Next

        MaxSimulatedProfilingCameraSourceFolderNames = 8
        For i = 0 To MaxSimulatedProfilingCameraSourceFolderNames - 1
            msp = New VelmeRel.Utility.property_item("RecentSimulatedProfilingCameraSourceFileFolder" & i.ToString(), String.Empty)
            msp.gui_category = "Thermal Profiling"
            msp.gui_visible = False
            mPropertySet.add(msp)
        Next


    End Sub


    ''' <summary>
    ''' Created on the first Singleton call and reused after that. Because the constructor is
    ''' Protected, code outside derived classes can reach the settings only through this instance.
    ''' </summary>
    Private Shared mSingleton As UserConfiguration
    Public Shared Function Singleton() As UserConfiguration
        If mSingleton Is Nothing Then
            mSingleton = New UserConfiguration
        End If
        Return mSingleton
    End Function

    ''' <summary>
    ''' Throws FileNotFoundException when the file is missing, before anything changes. Otherwise it
    ''' reads the UserConfiguration section into the existing property set, records the filename for
    ''' later Save calls, and rebuilds the in-memory lists from their items.
    ''' </summary>
    Public Sub Load(ByVal Filename As String)
        Dim i As Integer
        If Not File.Exists(Filename) Then
            Throw New FileNotFoundException("The file " & Filename & " does not exist.")
        End If
        Dim files As List(Of VelmeRel.Utility.property_set.file_contents_t) = VelmeRel.Utility.property_set.xml_file_contents(Filename)
        VelmeRel.Utility.property_set.from_xml_file(Filename, mPropertySet, "UserConfiguration")
        ' Set only after from_xml_file returns, so a read that throws leaves the earlier filename
        ' in place.
        mPreviousFile = Filename

        Dim propertyName As String
        Dim msp As VelmeRel.Utility.property_item

        propertyName = "ActiveThermocouple"
        ' Cleared even when the item is missing, so a reload never appends to the previous
        ' contents.
        mActiveThermocouple.Clear()
        If mPropertySet.exists(propertyName) Then
            msp = mPropertySet.item(propertyName)
            ' Non-numeric pieces are skipped: "3,5,x,7" gives 3, 5 and 7. An empty string splits
            ' into one empty piece that IsNumeric rejects, leaving the list empty. A decimal such
            ' as "2.6" passes IsNumeric, and CInt rounds it to 3.
            Dim sCs() As String = msp.val.Split(","c)
            If sCs.Length > 0 Then
                For i = 0 To sCs.Length - 1
                    If IsNumeric(sCs(i)) Then
                        mActiveThermocouple.Add(CInt(sCs(i)))
                    End If
                Next
            End If
        End If

        ' Walks RecentProfile0, RecentProfile1 and so on until a name is missing, keeping only
        ' non-empty values, so gaps close up: slots "a", "", "b", "" give the list a, b. The other
        ' three recent lists follow the same pattern.
        i = 0
        mRecentProfile.Clear()
        propertyName = "RecentProfile" & i.ToString()
        While mPropertySet.exists(propertyName)
            msp = mPropertySet.item(propertyName)
            If Not String.IsNullOrEmpty(msp.val) Then
                mRecentProfile.Add(msp.val)
            End If
            i += 1
            propertyName = "RecentProfile" & i.ToString()
        End While

        i = 0
        propertyName = "RecentPrefixName" & i.ToString()
        mRecentPrefixName.Clear()
        While mPropertySet.exists(propertyName)
            msp = mPropertySet.item(propertyName)
            If Not String.IsNullOrEmpty(msp.val) Then
                mRecentPrefixName.Add(msp.val)
            End If
            i += 1
            propertyName = "RecentPrefixName" & i.ToString()
        End While

        i = 0
        propertyName = "RecentSimulatedCameraSourceFile" & i.ToString()
        ' Clear acts on the same list object, so a reference a caller obtained earlier sees the
        ' reloaded entries.
        mRecentSimulatedCameraSourceFile.Clear()
        While mPropertySet.exists(propertyName)
            msp = mPropertySet.item(propertyName)
            If Not String.IsNullOrEmpty(msp.val) Then
                mRecentSimulatedCameraSourceFile.Add(msp.val)
            End If
            i += 1
            propertyName = "RecentSimulatedCameraSourceFile" & i.ToString()
        End While

        i = 0
        propertyName = "RecentSimulatedProfilingCameraSourceFileFolder" & i.ToString()
        mRecentSimulatedProfilingCameraSourceFileFolder.Clear()
        While mPropertySet.exists(propertyName)
            msp = mPropertySet.item(propertyName)
            If Not String.IsNullOrEmpty(msp.val) Then
                mRecentSimulatedProfilingCameraSourceFileFolder.Add(msp.val)
            End If
            i += 1
            propertyName = "RecentSimulatedProfilingCameraSourceFileFolder" & i.ToString()
        End While

    End Sub

    ''' <summary>
    ''' Needs an earlier Load or Save(Filename) to have recorded a filename; otherwise it throws
    ''' before writing anything.
    ''' </summary>
    Public Sub Save()
        If String.IsNullOrEmpty(mPreviousFile) Then
            Throw New Exception("There is no previously loaded or saved User Configuration File filename in memory.")
        End If
        Save(mPreviousFile)
    End Sub

    ''' <summary>
    ''' Copies the in-memory lists into their items, then writes the whole property set as the only
    ''' entry of the list passed to to_xml_file. It then records Filename for the parameterless
    ''' Save.
    ''' </summary>
    Public Sub Save(ByVal Filename As String)
        Dim i As Integer
        Dim propertyName As String
        ' Joins the numbers with commas and then drops the trailing comma: 3, 5, 7 becomes
        ' "3,5,7," and then "3,5,7". An empty list stores an empty string, which Load turns back
        ' into an empty list.
        If mActiveThermocouple.Count > 0 Then
            Dim strActiveTherocouples As String
            For i = 0 To mActiveThermocouple.Count - 1
                strActiveTherocouples &= mActiveThermocouple(i).ToString & ","
            Next
            strActiveTherocouples = strActiveTherocouples.Substring(0, strActiveTherocouples.Length - 1)
            ' The ActiveThermocouple item must exist here. A property set swapped in through
            ' PropertySet has to carry it.
            mPropertySet.item("ActiveThermocouple").set(strActiveTherocouples)
        Else
            mPropertySet.item("ActiveThermocouple").set(String.Empty)
        End If
        ' Index i pairs each entry with slot RecentProfile i. Entries past the last slot find no
        ' item and are dropped, so with four slots a fifth profile is not stored. Afterwards, i
        ' equals the list length, which is the first slot that may still hold stale text.
        i = 0
        For Each element In mRecentProfile
            propertyName = "RecentProfile" & i.ToString()
            If mPropertySet.exists(propertyName) Then
                mPropertySet.item(propertyName).set(mRecentProfile(i))
            End If
            i += 1
        Next
        ' Blanks the leftover slots: if the list shrank from 4 to 2, slots 2 and 3 become empty.
        ' Since Load skips empty values, the old entries do not come back.
        ClearSlotsFrom("RecentProfile", i)

        i = 0
        For Each element In mRecentPrefixName
            propertyName = "RecentPrefixName" & i.ToString()
            If mPropertySet.exists(propertyName) Then
                mPropertySet.item(propertyName).set(mRecentPrefixName(i))
            End If
            i += 1
        Next
        ClearSlotsFrom("RecentPrefixName", i)

        i = 0
        For Each element In mRecentSimulatedCameraSourceFile
            propertyName = "RecentSimulatedCameraSourceFile" & i.ToString()
            If mPropertySet.exists(propertyName) Then
                mPropertySet.item(propertyName).set(mRecentSimulatedCameraSourceFile(i))
            End If
            i += 1
        Next
        ClearSlotsFrom("RecentSimulatedCameraSourceFile", i)

        i = 0
        For Each element In mRecentSimulatedProfilingCameraSourceFileFolder
            propertyName = "RecentSimulatedProfilingCameraSourceFileFolder" & i.ToString()
            If mPropertySet.exists(propertyName) Then
                mPropertySet.item(propertyName).set(mRecentSimulatedProfilingCameraSourceFileFolder(i))
            End If
            i += 1
        Next
        ClearSlotsFrom("RecentSimulatedProfilingCameraSourceFileFolder", i)

        ' to_xml_file takes a list of sets; only this one is written.
        Dim files As New List(Of VelmeRel.Utility.property_set)
        files.Add(mPropertySet)
        VelmeRel.Utility.property_set.to_xml_file(files, Filename)
        ' Recorded only after the write returns, so a write that throws keeps the previous target.
        mPreviousFile = Filename
    End Sub

    ''' <summary>Empties the slots name & i and on that a longer list filled before, so Load doesn't read them back.</summary>
    Private Sub ClearSlotsFrom(ByVal name As String, ByVal i As Integer)
        ' Stops at the first index with no slot. When i already lies past the last slot, as after
        ' an overlong list, nothing changes.
        While mPropertySet.exists(name & i.ToString())
            mPropertySet.item(name & i.ToString()).set(String.Empty)
            i += 1
        End While
    End Sub

    #End Region

    ''' <summary>
    ''' Members carry explicit values rather than sequential ones. The constructor's default is
    ''' FixedShift.
    ''' </summary>
    Public Enum PhaseAlgorithmValue As Integer
        FixedShift = 1
        RandomShift = 6
    End Enum

    #Region "Properties to access mPropertySet"

    ''' <summary>
    ''' Like most accessors below, the getter returns val_obj as Object and relies on Visual Basic's
    ''' implicit conversion to the declared type. The stored object must therefore be convertible to
    ''' that type.
    ''' </summary>
    Public Property PhaseAlgorithm As PhaseAlgorithmValue
        Get
            Return mPropertySet.item("PhaseAlgorithm").val_obj
        End Get
        Set(ByVal value As PhaseAlgorithmValue)
            mPropertySet.item("PhaseAlgorithm").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Replacing the set swaps every setting at once but leaves the thermocouple and recent lists
    ''' untouched. Save then writes those lists only into slots the new set already has, and it
    ''' needs the new set's ActiveThermocouple item.
    ''' </summary>
    Public Property PropertySet() As VelmeRel.Utility.property_set
        Get
            Return mPropertySet
        End Get
        Set(ByVal value As VelmeRel.Utility.property_set)
            mPropertySet = value
        End Set
    End Property

    Public Property ColorSaturatedPixels As Boolean
        Get
            Return mPropertySet.item("ColorSaturatedPixels").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("ColorSaturatedPixels").set(value)
        End Set
    End Property

    Public Property ColorDarkPixels As Boolean
        Get
            Return mPropertySet.item("ColorDarkPixels").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("ColorDarkPixels").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Accepts 0 to 100 inclusive: 100 is stored, while 100.5 throws and leaves the previous value.
    ''' The getter does no check, so a value that Load read from file is returned as it is.
    ''' </summary>
    Public Property Iris As Single
        Get
            Return mPropertySet.item("Iris").val_obj
        End Get
        Set(ByVal value As Single)
            If (value < 0 Or value > 100) Then
                Throw New Exception("The allowable Iris range is 0-100%")
            End If
            mPropertySet.item("Iris").set(value)
        End Set
    End Property

    Public Property SimulateLiveView As Boolean
        Get
            Return mPropertySet.item("SimulateLiveView").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("SimulateLiveView").set(value)
        End Set
    End Property

    Public Property OnCameraFileLoadSetPhaseAmplitude As Boolean
        Get
            Return mPropertySet.item("OnCameraFileLoadSetPhaseAmplitude").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("OnCameraFileLoadSetPhaseAmplitude").set(value)
        End Set
    End Property

    Public Property OnCameraFileLoadSetROI As Boolean
        Get
            Return mPropertySet.item("OnCameraFileLoadSetROI").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("OnCameraFileLoadSetROI").set(value)
        End Set
    End Property

    Public Property OnCameraFileLoadSetGratingFringeValue As Boolean
        Get
            Return mPropertySet.item("OnCameraFileLoadSetGratingFringeValue").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("OnCameraFileLoadSetGratingFringeValue").set(value)
        End Set
    End Property

    Public Property DelayPerPhaseStep As Integer
        Get
            Return mPropertySet.item("DelayPerPhaseStep").val_obj
        End Get
        Set(ByVal value As Integer)
            mPropertySet.item("DelayPerPhaseStep").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Surface units default to mils, as registered under Analysis.
    ''' </summary>
    Public Property SurfaceUnits As VelmeRel.Utility.Misc.ApplicationZunits
        Get
            Return mPropertySet.item("SurfaceUnits").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Misc.ApplicationZunits)
            mPropertySet.item("SurfaceUnits").set(value)
        End Set
    End Property

    Public Property SmoothDisplacement As Boolean
        Get
            Return mPropertySet.item("SmoothDisplacement").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("SmoothDisplacement").set(value)
        End Set
    End Property

    Public Property CloseAllWindowsOnAcquire As Boolean
        Get
            Return mPropertySet.item("CloseAllWindowsOnAcquire").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("CloseAllWindowsOnAcquire").set(value)
        End Set
    End Property
    Public Property FullFieldCompositeWindow As Boolean
        Get
            Return mPropertySet.item("FullFieldCompositeWindow").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("FullFieldCompositeWindow").set(value)
        End Set
    End Property
    Public Property PhaseWindow As Boolean
        Get
            Return mPropertySet.item("PhaseWindow").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("PhaseWindow").set(value)
        End Set
    End Property
    Public Property SurfaceWindow As Boolean
        Get
            Return mPropertySet.item("SurfaceWindow").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("SurfaceWindow").set(value)
        End Set
    End Property

    ''' <summary>
    ''' The sample and grating accessors below map one to one onto the Sample Motion and Grating
    ''' Motion items. The grating distances hold whichever unit the equipment check chose at
    ''' construction.
    ''' </summary>
    Public Property SamplePositionUnits As VelmeRel.Utility.Misc.ApplicationZunits
        Get
            Return mPropertySet.item("SamplePositionUnits").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Misc.ApplicationZunits)
            mPropertySet.item("SamplePositionUnits").set(value)
        End Set
    End Property
    Public Property SamplePositionMode As frmMotionControl.PositionModeValue
        Get
            Return mPropertySet.item("SamplePositionMode").val_obj
        End Get
        Set(ByVal value As frmMotionControl.PositionModeValue)
            mPropertySet.item("SamplePositionMode").set(value)
        End Set
    End Property
    Public Property SampleBacklashDistance As Single
        Get
            Return mPropertySet.item("SampleBacklashDistance").val_obj
        End Get
        Set(ByVal value As Single)
            mPropertySet.item("SampleBacklashDistance").set(value)
        End Set
    End Property
    Public Property SampleHomeReturnDistance As Single
        Get
            Return mPropertySet.item("SampleHomeReturnDistance").val_obj
        End Get
        Set(ByVal value As Single)
            mPropertySet.item("SampleHomeReturnDistance").set(value)
        End Set
    End Property

    Public Property GratingPositionUnits As VelmeRel.Utility.Misc.ApplicationZunits
        Get
            Return mPropertySet.item("GratingPositionUnits").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Misc.ApplicationZunits)
            mPropertySet.item("GratingPositionUnits").set(value)
        End Set
    End Property
    Public Property GratingJogSpeed As frmMotionControl.JogSpeedValue
        Get
            Return mPropertySet.item("GratingJogSpeed").val_obj
        End Get
        Set(ByVal value As frmMotionControl.JogSpeedValue)
            mPropertySet.item("GratingJogSpeed").set(value)
        End Set
    End Property
    Public Property GratingPositionMode As frmMotionControl.PositionModeValue
        Get
            Return mPropertySet.item("GratingPositionMode").val_obj
        End Get
        Set(ByVal value As frmMotionControl.PositionModeValue)
            mPropertySet.item("GratingPositionMode").set(value)
        End Set
    End Property
    Public Property GratingBacklashDistance As Single
        Get
            Return mPropertySet.item("GratingBacklashDistance").val_obj
        End Get
        Set(ByVal value As Single)
            mPropertySet.item("GratingBacklashDistance").set(value)
        End Set
    End Property
    Public Property GratingHomeReturnDistance As Single
        Get
            Return mPropertySet.item("GratingHomeReturnDistance").val_obj
        End Get
        Set(ByVal value As Single)
            mPropertySet.item("GratingHomeReturnDistance").set(value)
        End Set
    End Property

    Public Property PhaseAmplitude As Boolean
        Get
            Return mPropertySet.item("PhaseAmplitude").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("PhaseAmplitude").set(value)
        End Set
    End Property

    Public Property PhaseAmplitudeThreshold As Single
        Get
            Return mPropertySet.item("PhaseAmplitudeThreshold").val_obj
        End Get
        Set(ByVal value As Single)
            mPropertySet.item("PhaseAmplitudeThreshold").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Returning Nothing from a Rectangle property yields the default empty Rectangle, so a missing
    ''' value reads as 0,0,0,0 rather than a null reference.
    ''' </summary>
    Public Property RegionOfInterest As Rectangle
        Get
            Dim val As Object = mPropertySet.item("RegionOfInterest").val_obj
            If val Is Nothing Then
                Return Nothing
            Else
                Return val
            End If
        End Get
        Set(ByVal value As Rectangle)
            mPropertySet.item("RegionOfInterest").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Default is the Results folder under the Personal special folder.
    ''' </summary>
    Public Property SaveImagePath As String
        Get
            Return mPropertySet.item("SaveImagePath").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("SaveImagePath").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Text only; it is not tied to CurrentGrating, so a caller that changes one must update the
    ''' other itself.
    ''' </summary>
    Public Property Grating As String
        Get
            Return mPropertySet.item("Grating").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("Grating").set(value)
        End Set
    End Property


    ''' <summary>
    ''' Holds an AnalysisEngine.ThermalSource_t value; the default is the simulation-mode profiling
    ''' camera.
    ''' </summary>
    Public Property ThermalSource As AnalysisEngine.ThermalSource_t
        Get
            Return mPropertySet.item("ThermalSource").val_obj
        End Get
        Set(ByVal value As AnalysisEngine.ThermalSource_t)
            mPropertySet.item("ThermalSource").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, so callers add or remove thermocouples on it directly, and those
    ''' changes reach the file at the next Save. Assigning a new list replaces the object that Load
    ''' will clear and refill.
    ''' </summary>
    Public Property ActiveThermocouple As List(Of Integer)
        Get
            Return mActiveThermocouple
        End Get
        Set(ByVal value As List(Of Integer))
            mActiveThermocouple = value
        End Set
    End Property

    Public Property OrganizeSavedResultFiles As frmThermalProfiler.OrganizeSavedFiles
        Get
            Return mPropertySet.item("OrganizeSavedResultFiles").val_obj
        End Get
        Set(ByVal value As frmThermalProfiler.OrganizeSavedFiles)
            mPropertySet.item("OrganizeSavedResultFiles").set(value)
        End Set
    End Property

    Public Property IncludeTrackedPartName As frmThermalProfiler.IncludeTrackedPartName
        Get
            Return mPropertySet.item("IncludeTrackedPartName").val_obj
        End Get
        Set(ByVal value As frmThermalProfiler.IncludeTrackedPartName)
            mPropertySet.item("IncludeTrackedPartName").set(value)
        End Set
    End Property

    Public Property ControlCriteria As VelmeRel.Engine.ThermalProfiler.ControlCriteria_t
        Get
            Return mPropertySet.item("ControlCriteria").val_obj
        End Get
        Set(ByVal value As VelmeRel.Engine.ThermalProfiler.ControlCriteria_t)
            mPropertySet.item("ControlCriteria").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Temperature value with its unit, stored whole as one item; the default is 0 °C.
    ''' </summary>
    Public Property ErrorBand As VelmeRel.Utility.Single_w_temperature
        Get
            Return mPropertySet.item("ErrorBand").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Single_w_temperature)
            mPropertySet.item("ErrorBand").set(value)
        End Set
    End Property
    Public Property LowerSampleWhileHeating As Boolean
        Get
            Return mPropertySet.item("LowerSampleWhileHeating").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("LowerSampleWhileHeating").set(value)
        End Set
    End Property
    ''' <summary>
    ''' Length value with its unit; the default is 0 mil.
    ''' </summary>
    Public Property LoweringDistance As VelmeRel.Utility.Single_w_length
        Get
            Return mPropertySet.item("LoweringDistance").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Single_w_length)
            mPropertySet.item("LoweringDistance").set(value)
        End Set
    End Property
    Public Property LoweringSpeed As VelmeRel.Utility.Single_w_length
        Get
            Return mPropertySet.item("LoweringSpeed").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Single_w_length)
            mPropertySet.item("LoweringSpeed").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Default points to a Profiles folder under the Personal special folder, unlike OutputPath's
    ''' Results folder.
    ''' </summary>
    Public Property OpenProfilePath As String
        Get
            Return mPropertySet.item("OpenProfilePath").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("OpenProfilePath").set(value)
        End Set
    End Property

    Public Property OutputPath As String
        Get
            Return mPropertySet.item("OutputPath").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("OutputPath").set(value)
        End Set
    End Property

    Public Property ProfileTableAutoScroll As Boolean
        Get
            Return mPropertySet.item("ProfileTableAutoScroll").val_obj
        End Get
        Set(ByVal value As Boolean)
            mPropertySet.item("ProfileTableAutoScroll").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Both graph and displacement image formats default to jpg, while ExportImageFileFormat
    ''' defaults to bmp.
    ''' </summary>
    Public Property DisplacementImageFileFormat As String
        Get
            Return mPropertySet.item("DisplacementImageFileFormat").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("DisplacementImageFileFormat").set(value)
        End Set
    End Property

    Public Property ProfileGraphFileFormat As String
        Get
            Return mPropertySet.item("ProfileGraphFileFormat").val_obj
        End Get
        Set(ByVal value As String)
            mPropertySet.item("ProfileGraphFileFormat").set(value)
        End Set
    End Property

    ''' <summary>
    ''' Live list like ActiveThermocouple. Only the first eight entries fit in slots when saved.
    ''' </summary>
    Public Property RecentPrefixName As List(Of String)
        Get
            Return mRecentPrefixName
        End Get
        Set(ByVal value As List(Of String))
            mRecentPrefixName = value
        End Set
    End Property

    ''' <summary>
    ''' Only the first four entries are saved, one per RecentProfile slot.
    ''' </summary>
    Public Property RecentProfile As List(Of String)
        Get
            Return mRecentProfile
        End Get
        Set(ByVal value As List(Of String))
            mRecentProfile = value
        End Set
    End Property

    ''' <summary>
    ''' Eight slots are available; entries beyond them are dropped on Save.
    ''' </summary>
    Public Property RecentSimulatedCameraSourceFile() As List(Of String)
        Get
            Return mRecentSimulatedCameraSourceFile
        End Get
        Set(ByVal value As List(Of String))
            mRecentSimulatedCameraSourceFile = value
        End Set
    End Property

   
    ''' <summary>
    ''' Same eight-slot limit, using the profiling folder slots.
    ''' </summary>
    Public Property RecentSimulatedProfilingCameraSourceFileFolder() As List(Of String)
        Get
            Return mRecentSimulatedProfilingCameraSourceFileFolder
        End Get
        Set(ByVal value As List(Of String))
            mRecentSimulatedProfilingCameraSourceFileFolder = value
        End Set
    End Property

    ''' <summary>
    ''' Time value with its unit; the default is 1 second.
    ''' </summary>
    Public Property TimePerProfileStep As VelmeRel.Utility.Single_w_time
        Get
            Return mPropertySet.item("TimePerProfileStep").val_obj
        End Get
        Set(ByVal value As VelmeRel.Utility.Single_w_time)
            mPropertySet.item("TimePerProfileStep").set(value)
        End Set
    End Property

    #End Region

End Class
