' Holds the settings for a two-ring average filter. It has a 5-wide outer box and a 3-wide inner
' box, with a weight of 1 for the outer ring and 2 for the inner cells. The constructor fixes the
' four kernel values, and getter-only properties marked read-only expose them to the grid. The
' mask and edge fitting switches are the only values that can be edited. Callers read all six
' values when they run the filter.
Imports System.ComponentModel

''' <summary>
''' Settings for the VelmeRel average filter. Kernel sizes and weights are set only by the
''' constructor and have no setters, so neither the grid nor code can change them.
''' </summary>
Public Class FilterVelmeRelAverageProperties

    ''' <summary>
    ''' A 3-wide inner box centred in this 5-wide box leaves a ring one cell deep on each side,
    ''' because (5 - 3) / 2 = 1.
    ''' </summary>
    Private mOuterKernelSize As Byte
    Private mInnerKernelSize As Byte
    ''' <summary>
    ''' The weights are Bytes, so only whole numbers from 0 to 255 can be stored.
    ''' </summary>
    Private mOuterKernelWeight As Byte
    Private mInnerKernelWeight As Byte
    Private mMaskFlag As Boolean
    Private mLSF_Edge As Boolean

    <DesignOnly(False), Bindable(False), _
    DefaultValue(CByte(5)), [ReadOnly](True), _
    Browsable(True), Category("Design"), _
    Description("The size of the outter kernel is fixed to be 5")> _
    Public ReadOnly Property OuterKernelSize() As Byte
        Get
            Return mOuterKernelSize
        End Get

    End Property

    <DesignOnly(False), Bindable(False), Browsable(True), [ReadOnly](True), _
    DefaultValue(CByte(3)), _
    Category("Design"), Description("The size of the inner kernel is fixed to be 3")> _
    Public ReadOnly Property InnerKernelSize() As Byte
        Get
            Return mInnerKernelSize
        End Get

    End Property

    <DesignOnly(False), Bindable(False), DefaultValue(CByte(1)), _
    [ReadOnly](True), Browsable(True), Category("Design"), _
    Description("Outerkernel(the edge of the kernel) is weighted once")> _
    Public ReadOnly Property OuterKernelWeight() As Byte
        Get
            Return mOuterKernelWeight
        End Get

    End Property

    <DesignOnly(False), DefaultValue(CByte(2)), [ReadOnly](True), Bindable(False), Browsable(True), Category("Design"), _
     Description("Innerkernel(the nearest neighbors of the pixel) is weighted twice")> _
    Public ReadOnly Property InnerKernelWeight() As Byte
        Get
            Return mInnerKernelWeight
        End Get

    End Property


    <Bindable(False), DesignOnly(False), _
    DefaultValue(True), _
    [ReadOnly](False), Browsable(True), Category("Design"), _
    Description("Choose whether Mask is used")> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property


    <Category("Design"), DesignOnly(False), _
    Description("Choose whether the Least Square Fitting Algorithm is used on the edge"), _
    Bindable(False), [ReadOnly](False), Browsable(True), _
    DefaultValue(False)> _
    Public Property LSF_Edge() As Boolean
        Get
            Return mLSF_Edge
        End Get
        Set(ByVal value As Boolean)
            mLSF_Edge = value
        End Set
    End Property

    ''' <summary>
    ''' Only the two switches can be passed in. The four kernel values are set after them and
    ''' nothing else in this class writes to them, so every instance has sizes 5 and 3 and weights 1
    ''' and 2. With no arguments, masking is off and edge fitting is on.
    ''' </summary>
    Public Sub New(Optional ByVal MaskFlag As Boolean = False, Optional ByVal LSF_Edge As Boolean = True)
        mMaskFlag = MaskFlag
        mLSF_Edge = LSF_Edge
        mOuterKernelSize = 5
        mInnerKernelSize = 3
        mOuterKernelWeight = 1
        mInnerKernelWeight = 2
    End Sub
   
End Class
