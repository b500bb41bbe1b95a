' Abstracts a modal dialog that yields an instruction plus a starting and an ending step.
Imports VelmeRel.ThermalProfile

Public Interface IDeleteActionsDialog
    Function ShowDialog() As DialogResult
    Property Instruction() As InputProfileAction.ActionValue
    Property StartingStep() As Integer
    Property EndingStep() As Integer
End Interface
