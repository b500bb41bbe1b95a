' Abstracts a modal dialog that edits one action at a step, capped by a maximum allowable step and
' tied to an owner form.
Imports VelmeRel.ThermalProfile

Public Interface IEditActionDialog
    Function ShowDialog() As DialogResult

    Property ActionStep() As Integer
    Property ActionCountIndex() As Integer
    Property MaximumAllowableStep() As Integer
    Property Action() As frmEditActionDialog.ActionValue
    Property OwnerForm() As System.Windows.Forms.Form
End Interface
