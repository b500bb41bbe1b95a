' Holds the camera form's shared state: context menu items, pens and brushes, annotation layers
' and rectangles, calibration values, reference phase data, the grating, a delay timer and a
' keyboard hook. Each field starts at its type's default (Nothing, False, zero or an empty
' structure) until other members of the partial class assign it, and Option Strict On makes the
' file reject implicit narrowing conversions and late binding.
Option Strict On

Imports Atalasoft
Imports Atalasoft.Imaging
Imports Atalasoft.Imaging.Codec
Imports Atalasoft.Imaging.Annotate
Imports dotAnnotateExtensions = VelmeRel.dotAnnotateExtensions
Imports VelmeRel.PartTracking
Imports VelmeRel
Imports VelmeRel.Utility

Imports dotAnnotate = Atalasoft.Imaging.Annotate
Imports System.Drawing
Imports System.IO.Directory
Imports System.Threading.Thread



Partial Public Class frmCamera

    ''' <summary>
    ''' A class-level Dim is Private, so this field has the same access as the fields that follow.
    ''' </summary>
    Dim myPartTrackingForm As frmPartTracker
    Private AcquireModelContextMenuItem As ToolStripMenuItem
    Private AcquireImageModelContextMenuItem As ToolStripMenuItem
    Private AcquireRectangleModelContextMenuItem As ToolStripMenuItem
    Private TrackPartsContextMenuItem As ToolStripMenuItem


    Private TrackedPartsLayer As Annotate.Layer

    Private mSpecializedPartTrackingFunction As SpecializedPartTrackingFunctionValue
    Private EnableDisablePartTrackingContextMenuItem As ToolStripMenuItem

    Private PartTrackingSearchAreaPen As Pen
    Private PartTrackingSearchAreaBrush As Brush

    ''' <summary>
    ''' Starts as False, so administrator-only behaviour stays off until it is set.
    ''' </summary>
    Private AdministratorUser As Boolean

    Private StandardPen As Pen
    Private StandardBrush As Brush

    Private CalibrationPen As Pen
    Private AccuracyPen As Pen

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can respond to the timer, and assigning a new Timer
    ''' moves those handlers to the new instance.
    ''' </summary>
    Private WithEvents DelayTimer As Timer

    Private ROIcolor As Color

    Private mROIDisplayMode As ROIDisplayModeValue
    Private AcquisitonStarted As Boolean
    Private ROISelected As Boolean
    Private AcquisitionTitle As String

    Private myReferenceFile As String
    Private myReferencePhase As Algorithms.PhaseByte
    Private myWorkingReferenceDisplacement As Algorithms.Displacement

    Private CalibrateMP10GratingToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' WithEvents keeps the wizard's handlers attached to whichever instance is assigned here.
    ''' </summary>
    Private WithEvents myMP10CalibrationWizard As frmMP10Calibration
    ''' <summary>
    ''' RectangleF is a structure, so it holds floating-point bounds and is copied on assignment.
    ''' </summary>
    Private MP10StandardModeROI As RectangleF
    Private TheorecticalFringeHeight As Single_w_length
    Private FringeHeightVariation As Single_w_nondim
    Private myfrmTrackData As frmBrightnessStdDev

    Private CalibrateDAQFringeHeightToolStripMenuItem As ToolStripMenuItem

    Private CalibratedFringeValue As Single_w_length


    Private calUpperPlane As dotAnnotateExtensions.RectangleAnnotation

    Private calLowerPlane As dotAnnotateExtensions.RectangleAnnotation

    Private calUpperAndLowerPlanes As dotAnnotateExtensions.RectangleAnnotation
    Private myGroup As dotAnnotateExtensions.GroupAnnotation
    Private myBlockStepHeight As Single_w_length

    Private myLabel As dotAnnotateExtensions.AnnotationLabel

    Private CalibrateFringeValueToolStripMenuItem As ToolStripMenuItem
    Private EditGratingToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' False until phase data is marked as held in memory.
    ''' </summary>
    Private PhaseInMemory As Boolean

    Private myCameraResolution As Size

    ''' <summary>
    ''' WithEvents lets handlers follow this region-of-interest annotation when the field is
    ''' reassigned.
    ''' </summary>
    Private WithEvents myRegionOfInterest As dotAnnotateExtensions.RectangleAnnotation

    Private WithEvents ctxmnuAnnotateViewer As ContextMenuStrip
    Private AcquireContextMenuItem As ToolStripMenuItem


    Private ShrinkToFitContextMenuItem As ToolStripMenuItem

    Private FillROIContextMenuItem As ToolStripMenuItem

    Private OpenThermalProfilerContextMenuItem As ToolStripMenuItem
    Private SaveFullFieldImageContextMenuItem As ToolStripMenuItem

    Private SquareROIBoundsContextMenuItem As ToolStripMenuItem

    Private LiveViewContextMenuItem As ToolStripMenuItem

    Private mSaveImagePath As String


    Private myGrating As Algorithms.Grating
    Private Subscribed As Boolean
    Private mHideOnClose As Boolean

    Private mMode As ModeValue

    ''' <summary>
    ''' WithEvents lets Handles clauses receive the hook's events.
    ''' </summary>
    Private WithEvents myKeyboardHook As Utility.KeyboardHook

    Private ROISearchAreaLayer As Annotate.Layer

End Class
