' Contract for a modal fit dialog exposing the fit method, polynomial order, whether a sphere fit
' is allowed and whether masked points are retained.
Imports VelmeRel.Algorithms

Public Interface IfrmFitData

    Function ShowDialog() As System.Windows.Forms.DialogResult

    Property FitMethod() As frmFitData.FitMethodValue
    Property AllowSphereFit() As Boolean
    Property RetainMaskedPoints() As Boolean
    Property PolynomialOrder() As Integer

End Interface
