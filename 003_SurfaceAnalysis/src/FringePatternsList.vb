Imports System.ComponentModel
''' <summary>Class to build a list of fringe patterns for the fringe properties section of the tool</summary>
''' 
Public Class FringePatternsList
  Inherits StringConverter
  Private _FringePatterns() As String
  ''' <summary>Default constructor for the class to add various fringe patterns</summary>
  Public Sub New()
    ' The array order is the drop-down order. The grid offers only these names, so any new pattern
    ' must be added here.
    _FringePatterns = New String() {"Sinusoid", "Binary", "N-ary", "Triangle", "Square"}  'Add all the fringe patterns here
  End Sub
  Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
    ' Return True which means a combobox will serve as the UI for this property type
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As StandardValuesCollection
    ' Return a collection of all fringe patterns
    Return New StandardValuesCollection(_FringePatterns)
  End Function
  ''' <summary>
  ''' True makes the grid's drop-down non-editable, so text outside the list cannot be typed in.
  ''' </summary>
  Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
    ' Return true, meaning user can only enter fringes from the list
    Return True
  End Function
End Class
