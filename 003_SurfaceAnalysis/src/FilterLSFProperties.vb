' Holds the settings for the least-square fitting filter: a box size and a mask switch, with no
' separate edge fitting switch. The constructor sets both values, and they are edited in the
' PropertyGrid under Design.
Imports System.ComponentModel

Public Class FilterLSFProperties
    Private mKernelSize As Byte
    Private mMaskFlag As Boolean

    <Category("Design"), [ReadOnly](False), _
    Description("Enter an odd number for the size for the filtering box"), _
    Bindable(False), _
    DefaultValue(CByte(5)), Browsable(True), _
   DesignOnlyAttribute(False)> _
    Public Property KernelSize() As Byte
        Get
            Return mKernelSize
        End Get
        Set(ByVal value As Byte)
            ' The value is stored unchecked, so even sizes and 0 pass through as given.
            mKernelSize = value
        End Set

    End Property

    <[ReadOnly](False), DesignOnly(False), _
    Description("Choose whether Mask is used"), Bindable(False), _
    DefaultValue(True), _
    Category("Design"), Browsable(True)> _
    Public Property MaskFlag() As Boolean
        Get
            Return mMaskFlag
        End Get
        Set(ByVal value As Boolean)
            mMaskFlag = value
        End Set
    End Property

    Public Sub New(Optional ByVal KernelSize As Byte = 5, Optional ByVal MaskFlag As Boolean = False)
        mKernelSize = KernelSize
        mMaskFlag = MaskFlag


    End Sub
   
End Class
