' Declares the batch-processing form's controls and per-form state, and disposes its component
' container. The form implements IBatchProcessing and holds four operation objects, myBatch,
' myBatchMask, myBatchRotate and myBatchCrop, each declared WithEvents so that methods with
' Handles clauses can receive their events. The controls are grouped by operation: rotate naming,
' crop partition and naming, the gauge and graph lists, the chord tree and the mask thumbnail.
' Dispose releases the container only on explicit disposal and then always calls the base form.
Imports VelmeRel.Algorithms
Imports VelmeRel.Utility
Imports VelmeRel.dotAnnotateExtensions
Imports VelmeRel.AtalasoftSupport
Imports VelmeRel.Graphing
Imports VelmeRel.Timing
Imports VelmeRel.Graphing.Plot2D
Imports VelmeRel.Partition
Imports System.Windows.Forms
Imports System.Drawing
Imports VelmeRel.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form
    Implements IBatchProcessing

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form's Dispose run even if disposing the container throws, so
        ' base resources are still released.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched; the Nothing check covers a container that was never created.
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
    ''' Rotate output choices: overwrite or create new files, optional tagging, and a destination
    ''' folder or rotated subfolder.
    ''' </summary>
    Friend WithEvents grpRotateNamingOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseForRotateDestinationFolder As System.Windows.Forms.Button
    Friend WithEvents chkSaveInRotatedSubfolder As System.Windows.Forms.CheckBox
    Friend WithEvents txtRotateDestinationFolder As System.Windows.Forms.TextBox
    Friend WithEvents chkRotateTagTheFiles As System.Windows.Forms.CheckBox
    Friend WithEvents rbtRotateCreateNewFiles As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRotateOverwriteFiles As System.Windows.Forms.RadioButton
    Friend WithEvents CropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Crop tab: the partition file to apply, subfolder recursion, and naming by ROI name, by
    ''' source filename, or by appending or prepending one to the other, with optional ROI or
    ''' phase-image subfolders.
    ''' </summary>
    Friend WithEvents tabpageCrop As System.Windows.Forms.TabPage
    Friend WithEvents btnBrowseForPartitionFile As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPartitionToApply As System.Windows.Forms.TextBox
    Friend WithEvents chkCropIncludeSubfolders As System.Windows.Forms.CheckBox
    Friend WithEvents grpCropDestinationOptions As System.Windows.Forms.GroupBox
    Friend WithEvents grpCropNamingOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseForCropDestinationFolder As System.Windows.Forms.Button
    Friend WithEvents chkSaveInCroppedSubfolder As System.Windows.Forms.CheckBox
    Friend WithEvents txtCropDestinationFolder As System.Windows.Forms.TextBox
    Friend WithEvents rbtCropCreateNewFiles As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCropOverwriteFiles As System.Windows.Forms.RadioButton
    Friend WithEvents lblPartitionDescription As System.Windows.Forms.Label
    Friend WithEvents rbtCropAppendROINameToSource As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCropPrependROINameToSource As System.Windows.Forms.RadioButton
    Friend WithEvents chkCropSaveInPhaseImageSubfolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkCropSaveInROISubfolders As System.Windows.Forms.CheckBox
    Friend WithEvents rbtCropUseROIName As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCropUseSourceFilename As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshSourceFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShiftGaugeDown As System.Windows.Forms.Button
    Friend WithEvents btnShiftGaugeUp As System.Windows.Forms.Button
    ''' <summary>
    ''' Checked lists let gauges and graphs be ticked individually, with separate up and down
    ''' buttons beside the gauge list.
    ''' </summary>
    Friend WithEvents chklstGauges As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblGauges As System.Windows.Forms.Label
    Friend WithEvents chkCompensate As System.Windows.Forms.CheckBox
    Friend WithEvents ctxmnuAnalysisCompensate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectCompensationFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveTableAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents lblGraphs As System.Windows.Forms.Label
    Friend WithEvents chklstGraphs As System.Windows.Forms.CheckedListBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetFromPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGaugeList As System.Windows.Forms.Label
    Friend WithEvents btnAddChordSet As System.Windows.Forms.Button
    Friend WithEvents chkChord As System.Windows.Forms.CheckBox
    Friend WithEvents treeChord As System.Windows.Forms.TreeView
    Friend WithEvents picMaskDisplay As System.Windows.Forms.PictureBox
    Friend WithEvents ctxmnuBatchMaskThumbnail As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkSmoothDisplacement As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#Region "Class Variables"
    ''' <summary>
    ''' Because of WithEvents, assigning a new instance to one of these fields moves the Handles
    ''' wiring to that instance automatically; setting it to Nothing detaches it.
    ''' </summary>
    Private WithEvents myBatch As BatchAnalyze
    Private myPhysicalSize As SizeF_w_length
    Private myMask As MatrixByte
    Private myMaskImage As Image

    Private myNumericalFormat As String

    ''' <summary>
    ''' A single zenvetra_phase held apart from the myZenvetraPhase list below.
    ''' </summary>
    Private myRelativeReference As zenvetra_phase

    Private myGraphScaleIncrease As Single

    Private WithEvents myBatchMask As BatchMask
    Private WithEvents myBatchRotate As BatchRotate
    Private WithEvents myBatchCrop As BatchCrop

    Private myZenvetraPhase As List(Of zenvetra_phase)

    ''' <summary>
    ''' One Integer per operation, so analyze, mask, crop and rotate figures are kept apart from
    ''' each other.
    ''' </summary>
    Private FilesToAnalyze As Integer
    Private FilesToMask As Integer
    Private FilesToCrop As Integer
    Private FilesToRotate As Integer

    Private myTooltip As ToolTip

    ''' <summary>
    ''' WithEvents lets this tooltip's own events be handled, unlike myTooltip above; its size is
    ''' stored alongside.
    ''' </summary>
    Private WithEvents myMaskImageTooltip As ToolTip
    Private myMaskImageToolTipSize As Size

    ''' <summary>
    ''' The chord menu and its delete item are kept as fields so the item can be referred to after
    ''' the menu is built.
    ''' </summary>
    Private WithEvents ctxmnuChord As ContextMenuStrip
    Private ctxmnuDeleteChord As ToolStripItem
#End Region

#Region "Constants"
    ''' <summary>
    ''' Held as Int32; -9999999 is below 2^24 (16777216), so it converts exactly to Single and
    ''' Double when compared with them.
    ''' </summary>
    Private Const ErrorValue As Int32 = -9999999
#End Region

#Region "Private Class Variables"
    ''' <summary>
    ''' State for the analysis pass: whether analysis has run, the current ModeValue, the output
    ''' list and the sorting column header.
    ''' </summary>
    Private mAnalyzed As Boolean
    Private mMode As ModeValue
    Private mOutput As List(Of Output)
    Private m_SortingColumn As ColumnHeader
    Private myExtrema As List(Of GaugeRange)
    Private OutputSelectedFromUserConfiguration As Boolean
    ''' <summary>
    ''' Not declared WithEvents, so Handles clauses cannot target it and its events need AddHandler.
    ''' </summary>
    Private ListViewWithScrollEvent1 As ListViewWithScrollEvent
    Private ExtremaValue As List(Of TextBox)
    ''' <summary>
    ''' Only the menu is WithEvents; the set-to-source item is a plain field, so its own events
    ''' cannot be bound by Handles.
    ''' </summary>
    Private WithEvents ctxmnuDestination As ContextMenuStrip
    Private ctxmnuSetToSource As ToolStripItem
#End Region

End Class
