Option Explicit On 

Imports System.Drawing.RotateFlipType
Imports VelmeRel.Algorithms.ProcessingColor
Imports VelmeRel.Algorithms.ProcessingFilters

Imports VelmeRel.Controls.VB
Imports VB = VelmeRel.Utility.VB
Imports VelmeRel.Algorithms.Gauge

Partial Public Class frmBatchProcessing
    Inherits System.Windows.Forms.Form
    Implements IBatchProcessing


    ' tooltip for mask thumbnail

End Class
