' Holds the settings for the median filter: a box size, a mask switch and an edge least-square
' fitting switch. It has the same shape as the average filter's settings. The constructor fills
' three private fields, which pass-through properties expose in the PropertyGrid's Design
' category. Because it is a separate class, it carries its own descriptions and grid defaults.
Imports System.ComponentModel

Public Class FilterMedianProperties

    Private mKernelSize As Byte
    Private mMaskFlag As Boolean
    Private mLSF_Edge As Boolean

    <Bindable(False), DesignOnly(False), _
    Description("Enter an odd number for the size for the filtering box"), _
    Browsable(True), Category("Design"), [ReadOnly](False), _
    DefaultValue(CByte(5))> _
    Public Property KernelSize() As Byte
        Get
            Return mKernelSize
        End Get
        Set(ByVal value As Byte)
            mKernelSize = value
        End Set
    End Property


    <Bindable(False), DesignOnly(False), _
    [ReadOnly](False), Browsable(True), Category("Design"), _
    Description("Choose whether Mask is used"), _
    DefaultValue(True)> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property


    <Bindable(False), DesignOnly(False), _
    DefaultValue(False), _
    [ReadOnly](False), Browsable(True), Category("Design"), _
    Description("Choose whether the Least Square Fitting Algorithm is used on the edge")> _
    Public Property LSF_Edge() As Boolean
        Get
            Return mLSF_Edge
        End Get
        Set(ByVal value As Boolean)
            mLSF_Edge = value
        End Set
    End Property


    ''' <summary>
    ''' Called with no arguments, this gives a box size of 5, masking off and edge fitting on.
    ''' </summary>
    Public Sub New(Optional ByVal KernelSize As Byte = 5, Optional ByVal MaskFlag As Boolean = False, Optional ByVal LSF_Edge As Boolean = True)
        mKernelSize = KernelSize
        mMaskFlag = MaskFlag
        mLSF_Edge = LSF_Edge


    End Sub
   
End Class
