Imports Atalasoft.Imaging.Annotate

Partial Public Class frmCamera

    ''' <summary>
    ''' First step of the MP10 calibration wizard: the whole camera frame is measured as the
    ''' reference plane. The standard region of interest is kept for SetToMP10StandardMode to
    ''' restore, and the region cannot be edited until then.
    ''' </summary>
    Public Sub SetToAcquireMP10ReferencePlaneMode()
        If mMode = ModeValue.Standard Then
            MP10StandardModeROI = New RectangleF(myRegionOfInterest.Location, myRegionOfInterest.Size)
            ROISelected = myRegionOfInterest.Selected
        End If
        mMode = ModeValue.AcquireMP10ReferencePlane
        myRegionOfInterest.Selected = False
        myRegionOfInterest.Location = New PointF(0, 0)
        myRegionOfInterest.Size = New SizeF(myCameraResolution.Width, myCameraResolution.Height)
        annvwrImageDisplay.Annotations.InteractMode = AnnotateInteractMode.None
        EditGratingToolStripMenuItem.Enabled = False
        tsslPhaseAmplitude.Enabled = False
        myRegionOfInterest.Refresh()
        annvwrImageDisplay.Refresh()
    End Sub

End Class
