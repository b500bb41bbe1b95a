' Declares the designer-generated half of Form1: the controls placed on it, wired through
' WithEvents so that handlers elsewhere in the class can attach with Handles clauses, and the
' form's private state fields. The layout centres on a ZedGraph control, with a status strip, a
' context menu for points, a property grid, two numeric inputs and a main menu. Dispose frees the
' designer's component container and then the base form. The fields hold editing state such as
' undo data, the last file paths used, number formats and in-progress drag data, all of which
' start at their type defaults.
Option Explicit On
Option Strict On

Imports VelmeRel.Algorithms
Imports VelmeRel.ThermalProfile
Imports ZedGraph
Imports VelmeRel.Controls
Imports VelmeRel.Utility
Imports VelmeRel.Timing
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if releasing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' the container can be Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets any method in the class subscribe with a Handles
    ''' clause; assigning a new instance to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ZedGraphControl1 As ZedGraph.ZedGraphControl
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslXYposition As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panInstructions As System.Windows.Forms.Panel
    Friend WithEvents ctxmnuPoint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPointEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPointDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpSummary As System.Windows.Forms.GroupBox
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents nudWorkspaceSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWorkspaceSize As System.Windows.Forms.Label
    Friend WithEvents nudWorkspaceWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWorkspaceWindow As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HotTrackingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SegmentEndpointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rbtPoint As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#Region "Local Variables"
    Private myProfileTable As frmTable

    Private ToolSelectColor As Color

    Private UserClickedOffContextMenu As Boolean

    ''' <summary>
    ''' These Integer fields start at 0 until code assigns them, so nothing here ties them to the
    ''' Decimal values of the NumericUpDown controls.
    ''' </summary>
    Private WorkingInitialTemperature As Integer
    Private WorkingWorkspaceWindow As Integer
    Private WorkingWorkspaceSize As Integer

    ''' <summary>
    ''' Point stores whole-number coordinates, unlike the PointF and Double fields used for dragging
    ''' further down.
    ''' </summary>
    Private MouseDownGraphXY As Point
    Private MouseUpGraphXY As Point

    Private xDecimalPlaces As Integer
    Private yDecimalPlaces As Integer
    Private xFormat As String
    Private yFormat As String

    Private mPane As GraphPane
    Private myToolTip As ToolTip
    Private PreviousPoint As Point
    Private mHotTracking As Boolean
    Private mSnapToGrid As Boolean
    Private myMouse As VelmeRel.Utility.Mouse
    Private myCurrentTool As ProfileTool
    Private myAnnotateViewerCursor As Cursor

    Private MinimumTemperature As Integer
    Private MaximumTemperature As Integer
    Private HorizontalScrollbarShowing As Boolean

    ''' <summary>
    ''' A List keeps the menu items in insertion order and can hold duplicates.
    ''' </summary>
    Private mnuUndoItem As List(Of ToolStripMenuItem)

    Private LastOpenPath As String
    Private LastSavePath As String
    Private LastImportPath As String

    ''' <summary>
    ''' The non-generic Stack holds its items as Object, so with Option Strict On every popped or
    ''' peeked value needs an explicit cast back to its real type.
    ''' </summary>
    Private myUndoStack As Stack

    Private mPropertySet As VelmeRel.Utility.property_set
    Private mProperty As VelmeRel.Utility.property_item

    ''' <summary>
    ''' These fields hold the state of a drag on the graph; startX and startY are Double, while
    ''' startPt uses single precision.
    ''' </summary>
    Private startPt As PointF
    Private startX As Double
    Private startY As Double
    Private dragCurve As CurveItem
    ''' <summary>
    ''' dragIndex defaults to 0, which is also a valid point index, so it cannot show by itself that
    ''' no drag is in progress; dragCurve and startPair start as Nothing.
    ''' </summary>
    Private dragIndex As Integer
    Private startPair As PointPair
#End Region

End Class
