' Holds the settings for the edge filter, whose description ties it to a 3x3 Sobel kernel. The
' constructor takes only the mask switch, fixes the kernel size at 3 and turns edge fitting on.
' The grid shows the size and the fitting flag as read-only, so MaskFlag is the only setting
' editable there.
Imports System.ComponentModel

Public Class FilterEdgeProperties

    Private mKernelSize As Byte
    Private mMaskFlag As Boolean
    Private mLSF_Edge As Boolean

    ''' <summary>
    ''' ReadOnly(True) locks this value only in the PropertyGrid; the setter below still lets code
    ''' change the size.
    ''' </summary>
    <Category("Design"), DesignOnly(False), _
    Description("Edge filtering uses Sobel algorithm which takes 3x3 kernel size"), _
    Bindable(False), Browsable(True), [ReadOnly](True), _
    DefaultValue(CByte(3))> _
    Public Property KernelSize() As Byte
        Get
            Return mKernelSize
        End Get
        Set(ByVal value As Byte)
            mKernelSize = value
        End Set
    End Property

 
    <Category("Design"), DesignOnly(False), Browsable(True), _
    Description("Choose whether Mask is used"), Bindable(False), _
    DefaultValue(True), [ReadOnly](False)> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property
   
    <Category("Design"), Browsable(True), _
    Description("The Least Square Fitting Algorithm is used on the edge and mask points"), _
    DesignOnly(False), Bindable(False), _
    DefaultValue(False), [ReadOnly](True)> _
    Public ReadOnly Property LSFFlag() As Boolean
        Get
            Return mLSF_Edge
        End Get

    End Property

    Public Sub New(Optional ByVal MaskFlag As Boolean = False)
        mMaskFlag = MaskFlag
        mLSF_Edge = True
        mKernelSize = 3
    End Sub
   
End Class
