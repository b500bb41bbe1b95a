' Modal dialog for picking a radiant or convective thermal source. The caller sets ThermalSource
' and ConvectiveEnabled before showing it; Shown checks the matching radio button, and OK writes
' the choice back to ThermalSource.
Imports VelmeRel.Engine
Imports System.Drawing.Printing
Imports VelmeRel.Utility
Public Class frmThermalSource
    Private mThermalSource As AnalysisEngine.ThermalSource_t

    ''' <summary>
    ''' Disabling convective also shows the not-available label, so the two change together.
    ''' </summary>
    Public Property ConvectiveEnabled() As Boolean
        Get
            Return rbtConvective.Enabled
        End Get
        Set(ByVal value As Boolean)
            rbtConvective.Enabled = value
            lblConvectiveNotAvailable.Visible = Not value
        End Set
    End Property
    Public Property ThermalSource() As AnalysisEngine.ThermalSource_t
        Get
            Return mThermalSource
        End Get
        Set(ByVal value As AnalysisEngine.ThermalSource_t)
            mThermalSource = value
        End Set
    End Property
    ''' <summary>
    ''' Anything but radiant being checked is stored as convective, including neither button
    ''' checked.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbtRadiant.Checked Then
            mThermalSource = AnalysisEngine.ThermalSource_t.radiant
        Else
            mThermalSource = AnalysisEngine.ThermalSource_t.convective
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any value other than radiant checks the convective button, even when that button is
    ''' disabled.
    ''' </summary>
    Private Sub frmThermalSource_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If mThermalSource = AnalysisEngine.ThermalSource_t.radiant Then
            rbtRadiant.Checked = True
        Else
            rbtConvective.Checked = True
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
