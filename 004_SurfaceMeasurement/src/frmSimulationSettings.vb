' A settings form for the simulated camera that stores its choices in the UserConfiguration
' singleton and saves them on each change. The choices are noise simulation, what a loaded source
' file applies (ROI, grating fringe value, phase amplitude threshold), and a most-recently-used
' list of source files. The RecentSimulatedCameraSourceFile list and the combobox items are built
' in the same order, so combobox index i always refers to list entry i. Both the browse path and
' the combobox path load a file through frmMain.LoadSimulatedCameraImage before touching the list.
' The profiler-state handler is attached in the constructor and detached on Disposed.
Imports VelmeRel.Engine
Imports VelmeRel.Engine.Drivers
Imports VelmeRel.ThermalProfile
Imports VelmeRel.PartTracking
Imports VelmeRel.Utility
Imports System.IO
Imports Path = System.IO.Path

Public Class frmSimulationSettings

    ''' <summary>
    ''' When true, closing the form only hides it, so the same instance can be shown again.
    ''' </summary>
    Dim mHideOnClose As Boolean
    ''' <summary>
    ''' Re-entrancy guard, because clearing and refilling the combobox inside its own
    ''' SelectedIndexChanged handler raises that event again.
    ''' </summary>
    Private ChangingCameraSourceFileIndex As Boolean
    ''' <summary>
    ''' The index of the last successfully loaded entry, or -1 before any load; reselecting this
    ''' index does nothing.
    ''' </summary>
    Private PreviousComboxboxIndex As Integer
    Private myToolTip As ToolTip

    Sub New(ByVal HideOnClose As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mHideOnClose = HideOnClose

        AddHandler EventMgr.singleton.PROFILER_STATE_CHANGED, AddressOf ThermalProfiler_STATE_CHANGED

        ' These assignments can fire the CheckedChanged handlers below, which write the same
        ' values back and save the configuration.
        chkSetROIToSourceImageBounds.Checked = UserConfiguration.Singleton().OnCameraFileLoadSetROI
        chkUseFileGratingFringeValue.Checked = UserConfiguration.Singleton().OnCameraFileLoadSetGratingFringeValue
        chkUseFilePhaseAmplitudeThreshold.Checked = UserConfiguration.Singleton().OnCameraFileLoadSetPhaseAmplitude
        ' The noise checkbox is read from the camera driver's SimulateNoise property, not from the
        ' saved configuration.
        chkCameraNoise.Checked = CType(DriverMgr.singleton().drv_camera().global_properties.Item(ICameraDriver.PropertyName.SimulateNoise).val, Boolean)

        myToolTip = New ToolTip
        AddHandler cmbCameraSourceFile.DropDown, AddressOf Misc.AdjustComboboxDropDownWidth
        PreviousComboxboxIndex = -1
        myToolTip.SetToolTip(btnBrowseForCameraSourceFile, "Browse For Camera Source File")

        If UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Count > 0 Then
            Dim FilesForDeletion As New List(Of Integer)
            Dim Index As Int32
            For Each FileName As String In UserConfiguration.Singleton().RecentSimulatedCameraSourceFile
                If File.Exists(FileName) = False Then
                    FilesForDeletion.Add(UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.IndexOf(FileName))
                End If
            Next
            If FilesForDeletion.Count > 0 Then
                ' Indices are collected in ascending order and removed from the highest down, so
                ' earlier removals don't shift later ones. For example, missing files at 1 and 3
                ' are removed as 3, then 1.
                FilesForDeletion.Reverse()
                For Each Index In FilesForDeletion
                    UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.RemoveAt(Index)
                Next
            End If
        End If
        For Each FileName As String In UserConfiguration.Singleton().RecentSimulatedCameraSourceFile
            cmbCameraSourceFile.Items.Add(Path.GetFileNameWithoutExtension(FileName))
        Next
        If cmbCameraSourceFile.Items.Count > 0 Then
        End If
    End Sub

    Private Sub frmCameraControl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = mHideOnClose
        Me.Hide()
    End Sub

    Private Sub frmSimulationSettings_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        RemoveHandler EventMgr.singleton.PROFILER_STATE_CHANGED, AddressOf ThermalProfiler_STATE_CHANGED
    End Sub

    Private Sub chkCameraNoise_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCameraNoise.CheckedChanged
        ' The value is kept in two places, the configuration's SimulateLiveView and the driver's
        ' SimulateNoise property, and both are updated before saving.
        UserConfiguration.Singleton().SimulateLiveView = chkCameraNoise.Checked
        DriverMgr.singleton().drv_camera().global_properties.Item(ICameraDriver.PropertyName.SimulateNoise).set(UserConfiguration.Singleton().SimulateLiveView)
        UserConfiguration.Singleton().Save()
    End Sub

    Private Sub cmbCameraSourceImage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCameraSourceFile.SelectedIndexChanged
        ' Changes made below (RemoveAt, Clear, SelectedIndex = 0) re-raise this event, and the
        ' flag makes those nested calls return at once.
        If ChangingCameraSourceFileIndex Then Exit Sub
        ChangingCameraSourceFileIndex = True
        Dim NewSelectedItem As String = CType(cmbCameraSourceFile.SelectedItem, String)
        '
        If PreviousComboxboxIndex <> cmbCameraSourceFile.SelectedIndex Then
            ' The combobox index doubles as the list index because both collections are filled in
            ' the same order.
            Dim TempFilename As String = UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Item(cmbCameraSourceFile.SelectedIndex)
            If File.Exists(TempFilename) = False Then
                MessageBox.Show("Selected file no longer exists.", "Source File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.RemoveAt(cmbCameraSourceFile.SelectedIndex)
                cmbCameraSourceFile.Items.RemoveAt(cmbCameraSourceFile.SelectedIndex)
                ' After a vanished file is dropped, the first remaining entry is selected. The
                ' guard is still set, so this reselection doesn't re-enter the handler.
                If cmbCameraSourceFile.Items.Count > 0 Then cmbCameraSourceFile.SelectedIndex = 0
                ChangingCameraSourceFileIndex = False
                Exit Sub
            End If
            Dim NewSourceFileName As String
            NewSourceFileName = UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Item(cmbCameraSourceFile.SelectedIndex)
            ' The file is loaded before the list is reordered, so a file that fails to load leaves
            ' the list and the selection record unchanged.
            Try
                Dim CurrentAppMainform As frmMain = Application.OpenForms("frmMain")
                CurrentAppMainform.LoadSimulatedCameraImage(NewSourceFileName, False)
            Catch ex As Exception
                MessageBox.Show("The selected file is invalid.")
                ChangingCameraSourceFileIndex = False
                Exit Sub
            End Try
            ' This moves the chosen file to the front. With [A, B, C] and C chosen at index 2, it
            ' becomes [C, A, B], and the rebuilt combobox selects index 0.
            UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.RemoveAt(cmbCameraSourceFile.SelectedIndex)
            UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Insert(0, NewSourceFileName)
            '
            cmbCameraSourceFile.Items.Clear()
            For Each FileName As String In UserConfiguration.Singleton().RecentSimulatedCameraSourceFile
                cmbCameraSourceFile.Items.Add(Path.GetFileNameWithoutExtension(FileName))
            Next
            cmbCameraSourceFile.SelectedIndex = 0
            PreviousComboxboxIndex = cmbCameraSourceFile.SelectedIndex
            myToolTip.SetToolTip(cmbCameraSourceFile, NewSourceFileName)
            '
            UserConfiguration.Singleton().Save()
        End If
        ChangingCameraSourceFileIndex = False
    End Sub

    Private Sub btnBrowseForCameraSourceImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseForCameraSourceFile.Click
        Me.LaunchSelectFileDialog()
    End Sub

    ''' <summary>
    ''' Shows an open dialog limited to Phase and Displacement files, loads the chosen file, then
    ''' puts it at the front of the recent list, which holds at most 8 entries.
    ''' </summary>
    Private Sub LaunchSelectFileDialog()
        Dim TempFileTypeFilters As FileType
        Dim FilterString As String
        Dim OpenFile As New OpenFileDialog

        OpenFile.Title = "Select File"
        OpenFile.FileName = ""  ' Set an empty full path and filename.
        Dim FileList As New List(Of FileType)
        FileList.Add(FileType.Phase)
        FileList.Add(FileType.Displacement)
        For Each TempFileTypeFilters In FileList
            ' FilterString starts as Nothing, which VB concatenation treats as an empty string.
            ' Each pass adds "Description Files (*.ext)|*.ext|".
            FilterString += TempFileTypeFilters.Description + " Files (*." + TempFileTypeFilters.Extension + ")|*." + TempFileTypeFilters.Extension + "|"
        Next
        ' This drops the trailing "|" left by the last pass; the dialog filter must not end with
        ' an empty pair.
        FilterString = FilterString.Remove(FilterString.Length - 1, 1)
        OpenFile.Filter = FilterString
        If (OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim NewSourceFileName As String
            NewSourceFileName = OpenFile.FileName
            ' FilterIndex is 1-based, hence the -1. GetExtension includes the dot, and both
            ' extensions are compared in lower case.
            If (Path.GetExtension(NewSourceFileName).ToLower() = "." + FileList(OpenFile.FilterIndex - 1).Extension.ToLower()) Then
                Try
                    ' Loading comes first, so a file that fails to load is never added to the
                    ' recent list.
                    Dim CurrentAppMainform As frmMain = Application.OpenForms("frmMain")
                    CurrentAppMainform.LoadSimulatedCameraImage(NewSourceFileName, False)
                Catch ex As Exception
                    MessageBox.Show("The selected file is invalid.")
                    Exit Sub
                End Try

                ' An existing entry is removed first, so re-picking a listed file moves it to the
                ' front instead of duplicating it, and the count drops below the cap.
                If UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Contains(NewSourceFileName) Then
                    UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Remove(NewSourceFileName)
                End If
                ' The oldest entry, at the end, is dropped. With 8 entries and a new file, the
                ' last one goes and the new file becomes entry 0, keeping 8.
                If UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Count = 8 Then
                    UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.RemoveAt(UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Count - 1)
                End If
                If UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Contains(NewSourceFileName) Then
                    UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Remove(NewSourceFileName)
                End If
                UserConfiguration.Singleton().RecentSimulatedCameraSourceFile.Insert(0, NewSourceFileName)

                cmbCameraSourceFile.Items.Clear()
                For Each FileName As String In UserConfiguration.Singleton().RecentSimulatedCameraSourceFile
                    cmbCameraSourceFile.Items.Add(Path.GetFileNameWithoutExtension(FileName))
                Next
                cmbCameraSourceFile.SelectedIndex = 0
                myToolTip.SetToolTip(cmbCameraSourceFile, NewSourceFileName)

                UserConfiguration.Singleton().Save()
            Else
                MessageBox.Show("Invalid file selection.", "Select File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' When the dialog is cancelled, the last loaded selection is restored, or the
            ' selection is cleared if it is still -1. Because this index equals
            ' PreviousComboxboxIndex, the change handler does not reload anything.
            cmbCameraSourceFile.SelectedIndex = PreviousComboxboxIndex
        End If
    End Sub

    Private Sub chkSetROIToSourceFileBounds_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetROIToSourceImageBounds.CheckedChanged
        UserConfiguration.Singleton().OnCameraFileLoadSetROI = chkSetROIToSourceImageBounds.Checked
        UserConfiguration.Singleton().Save()
    End Sub

    Private Sub chkSetGratingFringeValue_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseFileGratingFringeValue.CheckStateChanged
        UserConfiguration.Singleton().OnCameraFileLoadSetGratingFringeValue = chkUseFileGratingFringeValue.Checked
        UserConfiguration.Singleton().Save()
    End Sub

    Private Sub chkSetPhaseAmplitudeThreshold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseFilePhaseAmplitudeThreshold.CheckedChanged
        UserConfiguration.Singleton().OnCameraFileLoadSetPhaseAmplitude = chkUseFilePhaseAmplitudeThreshold.Checked
        UserConfiguration.Singleton().Save()
    End Sub

    Private Sub ThermalProfiler_STATE_CHANGED(ByVal e As EventProfilerStateChanged)
        ' The profiler event can be raised off the UI thread, so it is marshalled with Invoke. It
        ' is handled only while the form is visible.
        If Me.Visible Then Me.Invoke(New VelmeRel.Engine.EventMgr.PROFILER_STATE_CHANGED_delegate(AddressOf ThermalProfiler_STATE_CHANGED_Handler), New Object() {e})
    End Sub

    Private Sub ThermalProfiler_STATE_CHANGED_Handler(ByVal e As EventProfilerStateChanged)
        ' The settings panel is locked while the profiler runs and re-enabled when it stops.
        Panel1.Enabled = Not ThermalProfiler.singleton.IsRunning
    End Sub

End Class
