' Holds the settings for a weighted average filter whose weights come from a two-dimensional
' Single array supplied by the caller. The array is taken only through the constructor and kept in
' a private field that no property exposes, so it stays out of the PropertyGrid. Box size, masking
' and edge fitting are shown and edited under Design. The array's dimensions and KernelSize are
' stored separately from each other.
Imports System.ComponentModel

Public Class FilterCustomWeightedAverageProperties

    ''' <summary>
    ''' VB arrays are reference types, so this field refers to the caller's own array, and later
    ''' changes to that array are seen here.
    ''' </summary>
    Private mKernelArray(,) As Single
    Private mKernelSize As Byte
    Private mMaskFlag As Boolean
    Private mLSF_Edge As Boolean


    <Category("Design"), Browsable(True), [ReadOnly](False), _
    Description("Enter an odd number for the size for the filtering box"), _
    Bindable(False), DesignOnly(False), _
    DefaultValue(CByte(5))> _
    Public Property KernelSize() As Byte
        Get
            Return mKernelSize
        End Get
        Set(ByVal value As Byte)
            mKernelSize = value
        End Set
    End Property

    <Category("Design"), DesignOnly(False), _
    Description("Choose whether Mask is used"), Bindable(False), _
    Browsable(True), [ReadOnly](False), _
    DefaultValue(True)> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property

    <Category("Design"), DesignOnly(False), Browsable(True), _
    Description("Choose whether the Least Square Fitting Algorithm is used on the edge"), Bindable(False), _
    [ReadOnly](False), DefaultValue(False)> _
    Public Property LSF_Edge() As Boolean
        Get
            Return mLSF_Edge
        End Get
        Set(ByVal value As Boolean)
            mLSF_Edge = value
        End Set
    End Property


    ''' <summary>
    ''' Kernel2DArray is the only required argument. When the optional size is left out it is 5,
    ''' which is also the grid's DefaultValue for KernelSize.
    ''' </summary>
    Public Sub New(ByVal Kernel2DArray(,) As Single, Optional ByVal KernelSize As Byte = 5, _
    Optional ByVal MaskFlag As Boolean = False, _
    Optional ByVal LSF_Edge As Boolean = True)
        mKernelSize = KernelSize
        mKernelArray = Kernel2DArray
        mMaskFlag = MaskFlag
        mLSF_Edge = LSF_Edge

    End Sub
   
End Class
