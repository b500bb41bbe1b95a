' Adds a shared point queue, a recent-profile list field and a flag property to the thermal
' profiler form.
Imports ZedGraph
Imports System.Drawing
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic

Imports VelmeRel.ThermalProfile
Imports VelmeRel.Algorithms.Vision
Imports VelmeRel.Controls
Imports System.Runtime.ExceptionServices
Partial Public Class frmThermalProfiler
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every form instance uses one first-in, first-out queue.
    ''' </summary>
    Private Shared BackgroundSaveQueue As New Queue(Of Point)

    Private WithEvents myRecentProfile As VelmeRel.Utility.RecentFiles

    Public Property ShowModeChangeNotification() As Boolean
        Get
            Return mShowModeChangeNotification
        End Get
        Set(ByVal value As Boolean)
            ' Stored as given, with no check or side effect.
            mShowModeChangeNotification = value
        End Set
    End Property

End Class
