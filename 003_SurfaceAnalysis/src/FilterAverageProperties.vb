' Holds the settings for the plain average filter: a box size and two switches, one for masking
' and one for least-square fitting on edge points. The constructor fills three private fields, and
' each property passes its field straight through so a PropertyGrid can show and edit it under the
' Design category. Nothing is derived or validated here; callers read the values when they run the
' filter.
Imports System.ComponentModel

Public Class FilterAverageProperties

    Private mKernelSize As Byte
    Private mMaskFlag As Boolean
    Private mLSF_Edge As Boolean
    
    <Bindable(False), Category("Design"), _
    DefaultValue(CByte(5)), [ReadOnly](False), Browsable(True), _
    DesignOnlyAttribute(False), _
     Description("Enter an odd number for the size for the filtering box")> _
    Public Property KernelSize() As Byte
        Get
            Return mKernelSize
        End Get
        Set(ByVal value As Byte)
            ' Any Byte from 0 to 255 is stored as given, so even sizes and 0 reach callers
            ' unchanged; the description only asks for an odd number.
            mKernelSize = value
        End Set

    End Property

    <Bindable(False), Category("Design"), _
    DefaultValue(True), _
    [ReadOnly](False), Browsable(True), DesignOnlyAttribute(False), _
    Description("Choose whether Mask is used")> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property

    <Bindable(False), Category("Design"), _
    DefaultValue(True), _
    [ReadOnly](False), Browsable(True), DesignOnlyAttribute(False), _
    Description("Choose whether the Least Square Fitting Algorithm is used on the edge and mask points")> _
    Public Property LSF_Edge() As Boolean
        Get
            Return mLSF_Edge
        End Get
        Set(ByVal value As Boolean)
            mLSF_Edge = value
        End Set
    End Property


    ''' <summary>
    ''' The parameters share the property names and shadow them inside this method, so the fields
    ''' are set through their m-prefixed names.
    ''' </summary>
    Public Sub New(Optional ByVal KernelSize As Byte = 5, Optional ByVal MaskFlag As Boolean = False, Optional ByVal LSF_Edge As Boolean = True)
        mKernelSize = KernelSize
        mMaskFlag = MaskFlag
        mLSF_Edge = LSF_Edge

    End Sub
   
End Class
