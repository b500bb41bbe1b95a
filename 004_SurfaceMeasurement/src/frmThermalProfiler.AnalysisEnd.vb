Imports System.Threading
Imports VelmeRel.Algorithms
Imports VelmeRel.Engine
Imports Velmerel.StudioControls.ROIViewer

Partial Public Class frmThermalProfiler

    ''' <summary>
    ''' Takes the results of a measurement made during a run: each region's result gets its file in
    ''' the temporary result folder (one file per acquisition, or a folder of one file per tracked
    ''' part), its regions are kept for the result tab, and the files are saved in the background
    ''' while the tab shows the save progress.
    ''' </summary>
    Private Sub Engine_ANALYSIS_END_Handler(ByVal e As EventResult)
        If Not ThermalProfiler.singleton.IsRunning Then Exit Sub
        AcquisitionCounter += 1
        Dim tracked As Boolean = PartTrackingAvailable AndAlso Globals.Singleton.PartTrackingForm.PartTrackingEnabled
        If tracked Then IO.Directory.CreateDirectory(IO.Path.Combine(TemporaryResultFolder, AcquisitionCounter.ToString))
        Dim saveQueue As New Queue(Of Object)
        Dim rois As New SortedDictionary(Of String, ROI)
        For Each kvp As KeyValuePair(Of String, zenvetra_disp) In e.Results
            Dim file As String = If(tracked, _
                IO.Path.Combine(TemporaryResultFolder, AcquisitionCounter.ToString, kvp.Key & ".zenvetra_disp"), _
                IO.Path.Combine(TemporaryResultFolder, AcquisitionCounter.ToString & ".zenvetra_disp"))
            kvp.Value.disp.Tag = file
            zenvetraPhaseFileLookup(AcquisitionCounter.ToString & "," & kvp.Key) = file
            rois.Add(kvp.Key, New ROI(kvp.Key, kvp.Value.disp.offset, kvp.Value.disp.size))
            saveQueue.Enqueue(kvp.Value)
        Next
        TrackedROIs.Add(rois)
        ' The acquisition's tab shows the save progress in place of "Acquiring data..." until its
        ' files are saved; the finished save then puts the phase and displacement there.
        If AcquisitionCounter <= TabControl1.TabCount Then
            Dim page As TabPage = TabControl1.TabPages(AcquisitionCounter - 1)
            page.Controls.Clear()
            page.Controls.Add(SaveProgressBar)
        End If
        RaiseEvent SaveQueueAdded(AcquisitionCounter, saveQueue.Count)
        ThreadPool.QueueUserWorkItem(AddressOf BackgroundFileSave, saveQueue)
    End Sub

End Class
