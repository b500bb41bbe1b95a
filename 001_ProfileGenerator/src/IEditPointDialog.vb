' Abstracts a modal dialog that edits a System.Drawing.Point within minimum and maximum step
' bounds.
Imports VelmeRel.ThermalProfile

Public Interface IEditPointDialog
    Function ShowDialog() As DialogResult
    Property Point() As System.Drawing.Point
    Property MinimumStartStep() As Integer
    Property MaximumEndStep() As Integer
End Interface
