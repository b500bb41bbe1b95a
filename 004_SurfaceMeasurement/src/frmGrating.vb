Imports VelmeRel.Algorithms
Imports VelmeRel.Utility

''' <summary>
''' Chooses the grating to measure with, among the gratings of the collection that are defined
''' the DefineBy way.
''' </summary>
Public Class frmGrating
    Inherits Form

    ''' <summary>
    ''' Must be set before the form loads, because Load calls into it without a check.
    ''' </summary>
    Private mGratings As GratingCollection
    ''' <summary>
    ''' On entry, it names the grating to preselect, matched by serial number. After OK, it holds
    ''' the grating that was picked. After Cancel, it keeps its earlier value.
    ''' </summary>
    Private mSelectedGrating As Grating
    Private mDefineBy As Grating.GratingDefinition
    ''' <summary>
    ''' Filled in the same order as the list box items, so a list index maps straight to its
    ''' grating.
    ''' </summary>
    Private mShown As New List(Of Grating)
    Private WithEvents lstGratings As New ListBox
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Text = "Select Grating"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 220)
        lstGratings.SetBounds(12, 12, 336, 160)
        OK_Button.Text = "OK"
        OK_Button.SetBounds(192, 184, 75, 23)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.SetBounds(273, 184, 75, 23)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {lstGratings, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Public Property Gratings() As GratingCollection
        Get
            Return mGratings
        End Get
        Set(ByVal value As GratingCollection)
            mGratings = value
        End Set
    End Property

    Public Property SelectedGrating() As Grating
        Get
            Return mSelectedGrating
        End Get
        Set(ByVal value As Grating)
            mSelectedGrating = value
        End Set
    End Property

    Public Property DefineBy() As Grating.GratingDefinition
        Get
            Return mDefineBy
        End Get
        Set(ByVal value As Grating.GratingDefinition)
            mDefineBy = value
        End Set
    End Property

    ''' <summary>One line per grating: serial number, frequency or pitch, fringe value.</summary>
    Private Sub frmGrating_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Only gratings defined the DefineBy way are listed.
        mShown = mGratings.FindAllDefinedBy(mDefineBy)
        For Each g As Grating In mShown
            Dim line As String = "S/N " & g.SerialNumber & "   "
            ' Pitch-defined gratings show their pitch in whole micrometres. All others show their
            ' frequency in whole lines per inch.
            If g.DefinedBy = Grating.GratingDefinition.PitchValue Then
                line &= "Pitch " & g.Pitch.val_as(units.length.micron).ToString("F0") & " um"
            Else
                line &= g.Frequency.val_as(units.length.inch).ToString("F0") & " lpi"
            End If
            ' The fringe value is shown in mils to three decimals.
            line &= "   Fringe Value " & g.FringeValue.val_as(units.length.mil).ToString("F3") & " mils"
            lstGratings.Items.Add(line)
            ' The match is by serial number, so a different object with the same serial is still
            ' found. If several gratings share a serial, the last one stays selected.
            If mSelectedGrating IsNot Nothing AndAlso g.SerialNumber = mSelectedGrating.SerialNumber Then
                lstGratings.SelectedIndex = lstGratings.Items.Count - 1
            End If
        Next
    End Sub

    Private Sub lstGratings_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstGratings.DoubleClick
        ' Goes through the OK handler, so a double click with no selection does nothing.
        OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' With no selection, the dialog stays open and SelectedGrating is unchanged.
        If lstGratings.SelectedIndex < 0 Then Return
        ' The index is valid here because mShown and the list items were built together.
        mSelectedGrating = mShown(lstGratings.SelectedIndex)
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
