' Keeps the action filter group enabled exactly when the actions group is enabled.
Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents myRecentFiles As VelmeRel.Utility.RecentFiles

    Private Sub grpActions_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpActions.EnabledChanged
        ' Copied on every change, so the filter never stays usable while actions are disabled.
        grpActionFilter.Enabled = grpActions.Enabled
    End Sub

End Class
