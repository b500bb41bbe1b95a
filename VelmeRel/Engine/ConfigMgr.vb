Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports VelmeRel.Utility

Namespace VelmeRel.Engine

    ''' <summary>
    ''' The measurement the engine runs next: its regions, phase-amplitude threshold, filters and
    ''' phase-stepping algorithm, the current grating, and the engine's global properties.
    ''' </summary>
    Public Class ConfigMgr
        Private Shared mSingleton As ConfigMgr

        ''' <summary>Measurement kinds setup_measurement accepts.</summary>
        Public Enum MeasurementType
            DAQ
            DIC
        End Enum

        Private mGlobalProperties As New property_set
        Private mGrating As Grating

        Friend Measurement As MeasurementType = MeasurementType.DAQ
        Friend Regions As New SortedDictionary(Of String, Rectangle)
        Friend Threshold As Single
        Friend FilterList As New List(Of IFilter)
        Friend PhaseAlgorithm As Integer = 1

        Public Shared Function singleton() As ConfigMgr
            If mSingleton Is Nothing Then mSingleton = New ConfigMgr
            Return mSingleton
        End Function

        Protected Sub New()
            mGlobalProperties.name = "ConfigMgr"
            ' Milliseconds the fringe stage is left to settle after each phase step.
            mGlobalProperties.add(New property_item("PHASE_STEP_SETTLE_TIME", "0"))
            ' Frames per phase-stepped measurement.
            mGlobalProperties.add(New property_item("PHASE_STEPS", "4"))
        End Sub

        Public ReadOnly Property global_properties() As property_set
            Get
                Return mGlobalProperties
            End Get
        End Property

        Public Property Grating() As Grating
            Get
                Return mGrating
            End Get
            Set(ByVal value As Grating)
                mGrating = value
            End Set
        End Property

        ''' <summary>
        ''' Sets up a phase-stepped measurement of roi (or, when regions is given, of each named
        ''' region), with the phase-amplitude threshold, the filters applied to each displacement
        ''' and the phase-stepping algorithm (1 fixed shift, 6 random shift).
        ''' </summary>
        Public Sub setup_measurement(ByVal kind As String, ByVal roi As Rectangle, ByVal threshold As Single, _
                                     ByVal filters As List(Of IFilter), ByVal regions As SortedDictionary(Of String, Rectangle), _
                                     ByVal algorithm As Integer)
            Measurement = CType([Enum].Parse(GetType(MeasurementType), kind, True), MeasurementType)
            Me.Threshold = threshold
            FilterList = If(filters, New List(Of IFilter))
            PhaseAlgorithm = algorithm
            If regions IsNot Nothing AndAlso regions.Count > 0 Then
                Me.Regions = New SortedDictionary(Of String, Rectangle)(regions)
            Else
                Me.Regions = New SortedDictionary(Of String, Rectangle)
                Me.Regions.Add("ROI", roi)
            End If
        End Sub

        ''' <summary>Sets up a DIC acquisition: one frame from each camera, no analysis.</summary>
        Public Sub setup_DIC_measurement()
            Measurement = MeasurementType.DIC
            Regions = New SortedDictionary(Of String, Rectangle)
            FilterList = New List(Of IFilter)
        End Sub
    End Class

End Namespace
