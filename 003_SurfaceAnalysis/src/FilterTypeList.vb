' Supplies a fixed list of filter type names for a string property in the PropertyGrid, which
' turns that property into a drop-down. Because the values are exclusive, the user can pick only
' one of the six names and cannot type another.
Imports System.ComponentModel

Public Class FilterTypeList
    Inherits StringConverter

    ''' <summary>
    ''' The order of the names here is the order they appear in the drop-down.
    ''' </summary>
    Private _FringePatterns() As String = {"Average", "VelmeRel Average", "Custom-Weighted Average", "LSF", "Median", "Edge"}
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_FringePatterns)

    End Function
    ''' <summary>
    ''' Returning True here blocks free text entry; if it returned False, the list would act only as
    ''' suggestions.
    ''' </summary>
    Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True


    End Function
End Class
