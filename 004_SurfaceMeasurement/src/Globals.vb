' Holds one shared set of imaging objects for the application: two annotate viewers, an ROI
' viewer, a display ROI rectangle, two Atalasoft images, the part tracking form, a pre-profile
' tracking flag and a displacement smoothing filter. Callers reach them through
' Globals.Singleton(), so every caller sees the same instances. The viewers, ROI and filter are
' created once and exposed read-only. The images, form and flag are plain settable slots that stay
' Nothing or False until some caller assigns them.
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Annotate
Imports VelmeRel.PartTracking
Imports VelmeRel.dotAnnotateExtensions
Imports Velmerel.StudioControls
Imports VelmeRel.Algorithms.Filters

Public Class Globals
    Private Shared Instance As Globals
    Private mDisplacementSmoothingFilter As MovingAverage
    Private mPreProfileTrack As Boolean
    Private mPartTrackingForm As frmPartTracker
    ''' <summary>
    ''' Created with the instance and never replaced, since the property has no setter; callers
    ''' change it in place.
    ''' </summary>
    Private mDisplayROI As New RectangleAnnotation
    Private mROIViewer As New ROIViewer(ROIViewer.DataSourceModeValue.WhatYouSeeIsWhatYouGet)
    Private mAnnotateViewer1 As New AnnotateViewer
    Private mAnnotateViewer2 As New AnnotateViewer
    Private mAtalasoftImage1 As AtalaImage
    Private mAtalasoftImage2 As AtalaImage
    Public Property PartTrackingForm() As frmPartTracker
        Get
            Return mPartTrackingForm
        End Get
        Set(ByVal value As frmPartTracker)
            mPartTrackingForm = value
        End Set
    End Property
    Public ReadOnly Property DisplayROI() As RectangleAnnotation
        Get
            Return mDisplayROI
        End Get
    End Property
    Public ReadOnly Property ROIViewer() As ROIViewer
        Get
            Return mROIViewer
        End Get
    End Property
    Public ReadOnly Property AnnotateViewer1() As AnnotateViewer
        Get
            Return mAnnotateViewer1
        End Get
    End Property
    Public ReadOnly Property AnnotateViewer2() As AnnotateViewer
        Get
            Return mAnnotateViewer2
        End Get
    End Property
    Public Property AtalasoftImage1() As AtalaImage
        Get
            Return mAtalasoftImage1
        End Get
        Set(ByVal value As AtalaImage)
            mAtalasoftImage1 = value
        End Set
    End Property
    Public Property AtalasoftImage2() As AtalaImage
        Get
            Return mAtalasoftImage2
        End Get
        Set(ByVal value As AtalaImage)
            mAtalasoftImage2 = value
        End Set
    End Property
    Public ReadOnly Property DisplacementSmoothingFilter() As MovingAverage
        Get
            Return mDisplacementSmoothingFilter
        End Get
    End Property

    ''' <summary>
    ''' Protected, so outside code cannot create a second instance and must go through Singleton().
    ''' </summary>
    Protected Sub New()
        ' Settings are applied only here, so every user of DisplacementSmoothingFilter shares this
        ' one configured filter.
        mDisplacementSmoothingFilter = New MovingAverage(5, 3, 2)
        mDisplacementSmoothingFilter.edgemode = EdgeMode_t.kJustUseEnd
    End Sub
    Public Shared Function Singleton() As Globals
        ' Created lazily on the first request; later calls return the same object.
        If Instance Is Nothing Then
            Instance = New Globals
        End If
        Return Instance
    End Function

    Public Property PreProfileTrack() As Boolean
        Get
            Return mPreProfileTrack
        End Get
        Set(ByVal value As Boolean)
            mPreProfileTrack = value
        End Set
    End Property
End Class
