' Handles the end-of-analysis event for the camera form. It turns the engine's results into
' displacement data and opens the phase, surface or multi-ROI windows that show them. Pre-profile
' tracking, a running thermal profiler and DAQ fringe-height calibration end the handler at once.
' In Standard mode with a tracking form, the mean full-field image is searched for parts, and each
' occurrence is cut out and processed on its own. Otherwise one result is stamped with a fresh
' acquisition ID and then handled by mode: reference subtraction and smoothing, an accuracy check,
' reference-plane capture, or one of two fringe-value calibrations. Standard mode ends with the
' windows enabled in the user configuration.
Option Strict On
Option Explicit On
Option Infer Off

Imports ZedGraph

Imports VelmeRel
Imports VelmeRel.Graphing
Imports VelmeRel.Timing
Imports VelmeRel.Utility
Imports VelmeRel.Utility.units
Imports VelmeRel.Utility.Misc
Imports VelmeRel.PartTracking
Imports VelmeRel.Engine
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Filters
Imports VelmeRel.Algorithms.Gauges
Imports VelmeRel.Graphing.Util
Imports VelmeRel.ThermalProfile
Imports VelmeRel.Graphing.VTK
Imports VelmeRel.Graphing.OpenGL
Imports VelmeRel.Controls.VB
Imports VelmeRel.Engine.Framework
Imports UtilUnits = VelmeRel.Utility.units.length


Imports Velmerel.StudioControls
Imports System.Threading


Partial Public Class frmCamera
   Inherits System.Windows.Forms.Form

   Private Sub Engine_ANALYSIS_END_Handler(ByVal e As VelmeRel.Engine.EventResult)

      ' Pre-profile tracking acquisitions end here, with no processing or display.
      If Globals.Singleton().PreProfileTrack = True Then

         Exit Sub

      End If

      ' Both conditions are always evaluated because Or does not short-circuit. Either one stops
      ' all handling of the results.
      If ThermalProfiler.singleton.IsRunning Or mMode = ModeValue.CalibrateDAQFringeHeight Then

         Exit Sub

      End If


      ' Lets pending UI messages run before the long processing below.
      Application.DoEvents()

      Dim disp As zenvetra_disp
      Dim zenvetra_sim As zenvetra_disp

      ' Only the first entry in key order is kept in disp. Its phase timestamp and its grating are
      ' used below.
      For Each kvp As KeyValuePair(Of String, zenvetra_disp) In e.Results

         disp = kvp.Value

         Exit For

      Next

      ' The acquisition timestamp becomes the title of every window opened below. If there is no
      ' phase, the previous title is kept.
      If disp.phase IsNot Nothing Then

         AcquisitionTitle = disp.phase.metadata(AcquisitionInfo.PropertyName.AcquireTimestamp).val

      End If

      ' One new GUID string is stamped as the AcquisitionID on the rasters, phase and displacement
      ' of this run, so that they can be matched later.
      Dim item As String = Guid.NewGuid.ToString
      Dim rv As SortedDictionary(Of String, zenvetra_disp)
      ' Part tracking is handled only in Standard mode with a tracking form present. And evaluates
      ' both sides.
      If (Not (myPartTrackingForm Is Nothing)) And (mMode = ModeValue.Standard) Then

         ' Any specialized function above AllAlgorithms ends the handler here after focusing the
         ' tracking form. Of those, only AcquireImageModel does any work in the Select.
         If mSpecializedPartTrackingFunction > SpecializedPartTrackingFunctionValue.AllAlgorithms Then

            Select Case mSpecializedPartTrackingFunction

               Case SpecializedPartTrackingFunctionValue.AcquireImageModel

                  For Each kvp As KeyValuePair(Of String, zenvetra_disp) In e.Results

                     ' Every intensity frame of the first result is converted to MatrixByte and
                     ' averaged into one float matrix. That matrix is turned back into bytes to
                     ' form the image model, which is installed as model index 0.
                     Dim MeanImage As MatrixFloat = MatrixByte.matrix_mean(kvp.Value.intensity.ConvertAll(New Converter(Of IntensityByte, MatrixByte)(AddressOf IntensityByte.to_matrixbyte)))

                     Dim model As New MatrixByte(MeanImage)


                     Me.myPartTrackingForm.SetImageModel(model.cast(GetType(Byte)))
                     Me.myPartTrackingForm.SelectedModelIndex = 0

                     Exit For

                  Next

            End Select

            Me.myPartTrackingForm.Focus()

            Exit Sub

         End If

         ' With TrackParts selected but tracking disabled on the form, only the search, overlay
         ' and status run, because the per-part loop needs tracking enabled and TrackParts exits
         ' before any window opens.
         If Me.myPartTrackingForm.PartTrackingEnabled Or mSpecializedPartTrackingFunction = SpecializedPartTrackingFunctionValue.TrackParts Then

            ' The search image is the mean of all full-field frames, not of one result, so every
            ' part is found in a single pass.
            Dim MeanImage As MatrixFloat = MatrixByte.matrix_mean(e.Intensity_FullField.ConvertAll(New Converter(Of IntensityByte, MatrixByte)(AddressOf IntensityByte.to_matrixbyte)))

            Dim modelimage As New MatrixByte(MeanImage)

            ' The searched image is optionally kept in the tracking form's target list under the
            ' acquisition title.
            If Me.myPartTrackingForm.RetainAcquiredTargetImages = True Then

               Me.myPartTrackingForm.AddTargetImage(modelimage.make_bitmap, Me.AcquisitionTitle)

            End If

            Dim searchresult As ModelFinderSearchResult = Me.myPartTrackingForm.SearchImage(modelimage)

            ' The corners and names are read below by the running index i, in step with
            ' searchresult.Occurrence.
            Dim CornersAndName As List(Of frmPartTracker.CornersAndName) = Me.myPartTrackingForm.DrawSearchResults(searchresult.Occurrence, Me.TrackedPartsLayer)

            Me.TrackedPartsLayer.Lock()
            Dim ServiceMode As String = String.Empty
            ' With tracking enabled and three occurrences, the status reads "Part Tracking:
            ' Enabled - 3 instances found".
            Select Case Me.myPartTrackingForm.PartTrackingEnabled

               Case False
                  ServiceMode = "Disabled"

               Case True
                  ServiceMode = "Enabled"

            End Select

            Me.tsslPartTracking.Text = "Part Tracking: " + ServiceMode + " - " + CType(searchresult.Occurrence.Count, String) + " instances found"

            rv = New SortedDictionary(Of String, zenvetra_disp)

            ' Builds one zenvetra_disp per occurrence, keyed by its partition path.
            If Me.myPartTrackingForm.PartTrackingEnabled Then
               ' i must advance on every path through the loop, including the failure path, or
               ' later occurrences would take the wrong name and corner.
               Dim i As Integer = 0

               For Each occur As PartTracking.Occurrence In searchresult.Occurrence
                  Dim disp_sim As New zenvetra_disp
                  ' Starts from the matched model's bounds. With an inset margin, each side moves
                  ' in by the margin: bounds of 100x80 at (10,10) with a margin of 5 become 90x70
                  ' at (15,15).
                  Dim rectFbounds As RectangleF = Me.myPartTrackingForm.PartTracker.ModelBounds(occur.ModelIndex)
                  If Me.myPartTrackingForm.PartTracker.InsetMarginEnabled(occur.ModelIndex) Then
                     Dim insetmargin As PartTracker.InsetMarginType = Me.myPartTrackingForm.PartTracker.InsetMargin(occur.ModelIndex)
                     Dim Intmargin As Integer = insetmargin.Value

                     rectFbounds.Inflate(-Intmargin, -Intmargin)

                  End If
                  ' The full-field rasters inside the rounded bounds are extracted with this
                  ' occurrence's four forward transformation coefficients, so each part is taken
                  ' at its found pose.
                  disp_sim.intensity = IntensityByte.extract(e.Intensity_FullField, Rectangle.Round(rectFbounds), occur.ForwardTransformationCoefficient.A, occur.ForwardTransformationCoefficient.B, occur.ForwardTransformationCoefficient.C, occur.ForwardTransformationCoefficient.D)

                  ' The grating is taken from the first engine result, because the tracked parts
                  ' have no grating of their own.
                  disp_sim.grating = disp.grating
                  ' All rasters of this occurrence share one list holding coefficients A to D.
                  Dim ftc As New List(Of Single)
                  ftc.Add(occur.ForwardTransformationCoefficient.A)
                  ftc.Add(occur.ForwardTransformationCoefficient.B)
                  ftc.Add(occur.ForwardTransformationCoefficient.C)
                  ftc.Add(occur.ForwardTransformationCoefficient.D)

                  For Each pix As IntensityByte In disp_sim.intensity

                     pix.part_tracking_ftc = ftc
                     pix.part_tracking_upper_left = rectFbounds.Location
                     pix.angle = occur.Angle
                     pix.metadata(AcquisitionInfo.PropertyName.PartitionFullPath).set(CornersAndName.Item(i).Name)

                     ' The raster offset is the occurrence's first corner, rounded to whole
                     ' pixels.
                     Dim ptexteriorcorner As Point = Point.Round(CornersAndName.Item(i).Corners(0))

                     pix.offset = (ptexteriorcorner)

                     pix.metadata(AcquisitionInfo.PropertyName.AcquisitionID).set(item)
                     pix.zoomfactor = occur.Scale

                  Next

                  ' The phase amplitude threshold applies only when enabled in the user
                  ' configuration. Otherwise 0 is passed.
                  Dim PhaseAmp As Single

                  If UserConfiguration.Singleton.PhaseAmplitude Then

                     PhaseAmp = UserConfiguration.Singleton.PhaseAmplitudeThreshold
                  Else
                     PhaseAmp = 0.0F

                  End If
                  disp_sim.phase = New PhaseByte(disp_sim.intensity, Nothing, PhaseAmp)
                  ' The grating is looked up by the configured serial number. Its fringe value in
                  ' mils scales phase into displacement.
                  Dim gid As Integer = GratingCollection.Singleton.IndexWithSerialNumber(UserConfiguration.Singleton.Grating)
                  ' If the displacement cannot be built, the occurrence is left out of rv. i still
                  ' advances, so later names stay aligned.
                  Try

                     disp_sim.disp = New Displacement(disp_sim.phase, GratingCollection.Singleton.Item(gid).FringeValue.val_as(units.length.mil))

                  Catch ex As Exception

                     i = i + 1

                     Continue For

                  End Try
                  ' For MP10 equipment with reference data, the reference is extracted over the
                  ' displacement's own offset and size with the same coefficients. The first
                  ' extracted item is tagged with the grating, linked through reference_id and
                  ' then subtracted.
                  If (AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10) Then

                     If (Not (MP10Reference.ReferenceData Is Nothing)) Then
                        Dim KMirrorList As New List(Of Displacement)

                        KMirrorList.Add(MP10Reference.ReferenceData)

                        disp_sim.reference = Displacement.extract(KMirrorList, New Rectangle(disp_sim.disp.offset.X, disp_sim.disp.offset.Y, disp_sim.disp.cols, disp_sim.disp.rows), occur.ForwardTransformationCoefficient.A, occur.ForwardTransformationCoefficient.B, occur.ForwardTransformationCoefficient.C, occur.ForwardTransformationCoefficient.D).Item(0)

                        disp_sim.reference.metadata(AcquisitionInfo.PropertyName.GratingID).set(Me.myGrating.id)

                        disp_sim.phase.reference_id = disp_sim.phase.reference_id + disp_sim.reference.id

                        disp_sim.disp.subtract(disp_sim.reference)
                     End If

                  End If

                  ' LSFRotate and then the optional global smoothing run on every tracked
                  ' displacement, whether or not a reference was subtracted.
                  Dim lsf As IFilter = New LSFRotate()

                  lsf.apply(disp_sim.disp)

                  If UserConfiguration.Singleton.SmoothDisplacement Then

                     Globals.Singleton.DisplacementSmoothingFilter.apply(disp_sim.disp)

                  End If

                  ' The unit label is set to the configured surface units for the multi-ROI
                  ' display.
                  disp_sim.disp.unit = New units.length(UserConfiguration.Singleton.SurfaceUnits.ToString)

                  ' The key is the displacement's PartitionFullPath metadata. SortedDictionary.Add
                  ' throws if two occurrences share one key.
                  rv.Add(disp_sim.disp.metadata(AcquisitionInfo.PropertyName.PartitionFullPath).val, disp_sim)

                  i = i + 1

               Next

            End If

            ' TrackParts only refreshes the overlay and status text. No result windows open.
            If mSpecializedPartTrackingFunction = SpecializedPartTrackingFunctionValue.TrackParts Then

               Exit Sub

            End If
            ' rv is empty when tracking is disabled, so the loop is skipped, or when every
            ' occurrence failed.
            If rv.Count = 0 Then

               MessageBox.Show("No displacement calculated", MdiParent.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

               Exit Sub

            End If
            ' The window gets every per-part result, the searched image as a bitmap and the first
            ' occurrence's name.
            Dim frmMultiRoi As New Velmerel.StudioControls.frmMultiROIDIsplay(rv, modelimage.make_bitmap, True, CornersAndName.Item(0).Name)

            frmMultiRoi.ZUnits = UserConfiguration.Singleton.SurfaceUnits

            frmMultiRoi.ROIViewer.PhaseVisible = True

            frmMultiRoi.Text = (Me.AcquisitionTitle)
            frmMultiRoi.MdiParent = Me.MdiParent
            frmMultiRoi.Show()

            Exit Sub

         End If

      End If

      ' Outside the tracking path, zenvetra_sim ends as the last entry in key order.
      rv = e.Results
      ' rv now refers to e.Results, so the window loops at the end walk every result, while the
      ' mode branches use only zenvetra_sim.
      For Each kvp As KeyValuePair(Of String, zenvetra_disp) In rv

         zenvetra_sim = kvp.Value

      Next


      ' Without a displacement there is nothing to show or calibrate, so the user is told and the
      ' handler ends.
      If (zenvetra_sim.disp Is Nothing) Then

         MessageBox.Show("No displacement calculated", MdiParent.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

         Exit Sub

      End If

      ' The acquisition ID is stamped only on zenvetra_sim's data, not on the other entries of rv.
      For Each raster As IntensityByte In zenvetra_sim.intensity

         raster.metadata(AcquisitionInfo.PropertyName.AcquisitionID).set(item)

      Next

      If zenvetra_sim.phase IsNot Nothing Then

         zenvetra_sim.phase.metadata(AcquisitionInfo.PropertyName.AcquisitionID).set(item)

      End If

      zenvetra_sim.disp.metadata(AcquisitionInfo.PropertyName.AcquisitionID).set(item)


      ' AccuracyCheck, AcquireMP10ReferencePlane and both calibrations open their own windows and
      ' exit. Standard, and any mode not listed, falls through to the configured output windows.
      Select Case mMode

         Case ModeValue.Standard

            ' The reference copy is cropped to the phase's offset and size so that it lines up
            ' pixel for pixel. LSFRotate runs here only when a reference was subtracted.
            If (AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10) Then

               If (Not (MP10Reference.ReferenceData Is Nothing)) Then

                  zenvetra_sim.reference = New Displacement(MP10Reference.ReferenceData)

                  zenvetra_sim.reference.crop(zenvetra_sim.phase.offset.X, zenvetra_sim.phase.offset.Y, zenvetra_sim.phase.cols, zenvetra_sim.phase.rows)

                  zenvetra_sim.reference.metadata(AcquisitionInfo.PropertyName.GratingID).set(Me.myGrating.id)

                  zenvetra_sim.phase.reference_id = zenvetra_sim.phase.reference_id + zenvetra_sim.reference.id

                  zenvetra_sim.disp.subtract(zenvetra_sim.reference)

                  Dim wrap_filter As New LSFRotate

                  wrap_filter.apply(zenvetra_sim.disp)

               End If

            End If

            ' Smoothing runs on the displacement kept in zenvetra_sim after any reference
            ' subtraction.
            If UserConfiguration.Singleton.SmoothDisplacement Then

               Globals.Singleton.DisplacementSmoothingFilter.apply(zenvetra_sim.disp)

            End If


         ' The reference is subtracted here without LSFRotate, without a grating tag and without
         ' changing reference_id.
         Case ModeValue.AccuracyCheck

            If (AnalysisEngine.singleton.Equipment = AnalysisEngine.Equipment_t.MP10) Then

               If (Not (MP10Reference.ReferenceData Is Nothing)) Then

                  Dim referenceData As New Displacement(MP10Reference.ReferenceData)

                  referenceData.crop(zenvetra_sim.phase.offset.X, zenvetra_sim.phase.offset.Y, zenvetra_sim.phase.cols, zenvetra_sim.phase.rows)

                  zenvetra_sim.disp.subtract(referenceData)

               End If

            End If

            ' rect is the full-width top 37.5% of the rows, and boxdefaults is the same size
            ' starting at 62.5%. For 400 rows these are rows 0 to 149 and 250 to 399. A plane
            ' fitted to the top band is removed from the whole surface, then the Offset gauge
            ' compares the two bands.
            Dim rect As New Rectangle

            rect.Width = zenvetra_sim.disp.cols
            rect.Height = CType(0.375 * zenvetra_sim.disp.rows, Integer)

            Dim boxdefaults As Rectangle = rect

            boxdefaults.Y = CType(0.625 * zenvetra_sim.disp.rows, Integer)

            zenvetra_sim.disp.subtract_plane(zenvetra_sim.disp.fit_plane1(rect))

            zenvetra_sim.disp.unit = New units.length(UserConfiguration.Singleton.SurfaceUnits.ToString)

            Dim offset_gauge As Offset = New Offset
            Dim acclevel As Single_w_unit = offset_gauge.calc(zenvetra_sim.disp, rect, boxdefaults)

            PhaseWindow(Me.AcquisitionTitle + " (Accuracy Check)", zenvetra_sim, Me.StatusStrip1.Items, System.Drawing.Size.Empty)
            Dim v1 As New Util.View

            v1.Altitude = 45

            v1.Rotation = 30

            ' Micrometers are shown with one decimal ("F1"), other units with three ("F3").
            Dim precision As Integer

            If UserConfiguration.Singleton.SurfaceUnits = Misc.ApplicationZunits.Micrometer Then

               precision = 1

            Else

               precision = 3

            End If

            SurfaceWindow(Me.AcquisitionTitle + " (Accuracy Check)", "Measured Offset: " + acclevel.ToString("F" + CType(precision, String)), zenvetra_sim, v1)

            Exit Sub

         ' A copy of the phase is kept as the reference phase, and the wizard is told. The
         ' displacement copy, smoothed by a 31-wide moving average with minimum edge handling,
         ' becomes the working reference that CalibrateMP10FringeValue subtracts later.
         Case ModeValue.AcquireMP10ReferencePlane

            If (mMode = ModeValue.AcquireMP10ReferencePlane) Then

               Me.myReferencePhase = New PhaseByte(zenvetra_sim.phase)

               Me.myMP10CalibrationWizard.ReferencePlaneAcquired(Me.AcquisitionTitle)

               ' Lets the wizard repaint before the filtering.
               Application.DoEvents()

               Me.myWorkingReferenceDisplacement = New Displacement(zenvetra_sim.disp)

               Dim filt As MovingAverage = New MovingAverage(31, 1, 1)

               filt.edgemode = EdgeMode_t.Minimum
               filt.apply(Me.myWorkingReferenceDisplacement)

               PhaseWindow(Me.AcquisitionTitle + " (Reference Plane)", zenvetra_sim, Me.StatusStrip1.Items, System.Drawing.Size.Empty)

               Dim v1 As New Util.View

               v1.Altitude = 45

               v1.Rotation = 30

               ' Rotation is applied to a further copy, so the stored working reference stays
               ' unrotated. The range label is written in mils.
               Dim rotate_display As Displacement = New Displacement(Me.myWorkingReferenceDisplacement)
               Dim rotate_filter As New LSFRotate
               rotate_filter.apply(rotate_display)
               Dim range As String = "Max - Min = " + ((rotate_display.max - rotate_display.min).ToString("F1")) + " mils"

               ' Only the displayed displacement is replaced. The stored working reference is
               ' unchanged.
               zenvetra_sim.disp = rotate_display

               SurfaceWindow(Me.AcquisitionTitle + " (Reference Plane)", range, zenvetra_sim, v1)

               Exit Sub

            End If

         Case ModeValue.CalibrateMP10FringeValue

            ' The grating's fringe value is copied and relabeled in microns for the wizard.
            Dim MP10GratingPitchInmicrons As New Single_w_length(Me.myGrating.FringeValue)

            MP10GratingPitchInmicrons.unit = UtilUnits.micron

            '' Compute the calibrated fringe value
            Dim dispAcc1 As Displacement = New Displacement(zenvetra_sim.disp)
            ' The lateral resolution is set on this copy only; zenvetra_sim keeps its own until it is
            ' replaced below.
            dispAcc1.lres = New SizeF_w_length(New SizeF(13, 13), UtilUnits.micron())
            ' Requires a working reference from a prior reference-plane capture. It is cropped to
            ' the block's region and subtracted.
            Dim RefDisp As New Displacement(Me.myWorkingReferenceDisplacement)

            RefDisp.crop(dispAcc1.offset.X, dispAcc1.offset.Y, dispAcc1.cols, dispAcc1.rows)
            dispAcc1.subtract(RefDisp)

            ' rect is the top 40% of the rows, and boxdefaults starts at 60%. For 250 rows that
            ' gives height 100 at Y 0, and height 100 at Y 150.
            Dim rect As Rectangle
            rect.X = 0
            rect.Y = 0
            rect.Width = dispAcc1.size.Width
            rect.Height = CInt(0.4 * dispAcc1.size.Height)

            Dim boxdefaults As Rectangle = rect

            boxdefaults.Y = CType(0.6 * dispAcc1.size.Height, Integer)
            dispAcc1.subtract_plane(dispAcc1.fit_plane1(rect))

            Dim offset_gauge As Offset = New Offset


            Dim acclevel As Single_w_unit = offset_gauge.calc(dispAcc1, rect, boxdefaults)
            ' The calibrated value is the phase fringe value divided by the measured offset, times
            ' the known step height in mils. For example, 2.0 / 4.0 * 5 gives 2.5.
            Me.CalibratedFringeValue = New Single_w_length(zenvetra_sim.phase.fringevalue / acclevel.val * myBlockStepHeight.val_as(UtilUnits.mil), UtilUnits.mil)
            ''The calibrated value gives us micrometers
            Me.CalibratedFringeValue.unit = UtilUnits.micron

            ' The phase window shows the unleveled data. The surface view then gets the
            ' reference-subtracted, leveled copy.
            PhaseWindow(Me.AcquisitionTitle + " (Calibration Block)", zenvetra_sim, Me.StatusStrip1.Items, System.Drawing.Size.Empty)

            Dim v1 As New Util.View

            v1.Altitude = 45

            v1.Rotation = 30
            Dim surfacetext As String = "Measured Offset: " + acclevel.val_as(UtilUnits.mil).ToString("F1") + " mils (" + acclevel.val_as(UtilUnits.inch).ToString("F4") + " inches)"
            zenvetra_sim.disp = dispAcc1
            SurfaceWindow(Me.AcquisitionTitle + " (Calibration Block)", surfacetext, zenvetra_sim, v1)

            ' The wizard receives the step height, the measured offset, the pitch copy, the
            ' calibrated value and the grating pitch, so it can finish the calibration.
            myMP10CalibrationWizard.BlockMeasured(myBlockStepHeight, acclevel, MP10GratingPitchInmicrons, Me.CalibratedFringeValue, Me.myGrating.Pitch)

            Exit Sub

         ' The bands are the top 35.294% of the rows and from 64.706% down. For 170 rows that
         ' gives height 60 at Y 0, and Y 110.
         Case (ModeValue.CalibrateFringeValue)

            Dim knownfringespacinginMils As New Single_w_length(Me.myGrating.FringeValue)
            knownfringespacinginMils.unit = UtilUnits.mil

            Dim rect As Rectangle

            rect.Width = zenvetra_sim.disp.cols
            rect.Height = CInt(0.35294 * zenvetra_sim.disp.rows)

            Dim boxdefaults As Rectangle = rect

            boxdefaults.Y = CInt(0.64706 * zenvetra_sim.disp.rows)

            Dim z As Single() = zenvetra_sim.disp.fit_plane1(rect)

            zenvetra_sim.disp.subtract_plane(z)

            Dim offset_gauge As Offset = New Offset
            Dim measuredoffset As Single_w_unit = offset_gauge.calc(zenvetra_sim.disp, rect, boxdefaults)

            ' The offset is set to mils before the ratio, so both fringe values share a unit.
            measuredoffset.unit = UtilUnits.mil

            ' The known fringe value in mils is divided by the measured offset and scaled by the
            ' step height. For example, 1.0 / 0.98 * 1.0 gives about 1.0204 mils.
            Me.CalibratedFringeValue = New Single_w_length(knownfringespacinginMils.val / measuredoffset.val * myBlockStepHeight.val_as(UtilUnits.mil), knownfringespacinginMils.unit)

            Me.CalibratedFringeValue.unit = UtilUnits.mil


            Dim CalibrationStatusText As String = "Block Offset: " + myBlockStepHeight.ToString("F5")
            CalibrationStatusText = CalibrationStatusText + Chr(13) + "Measured Offset: " + measuredoffset.val_as(UtilUnits.inch).ToString("F4") + " inches"
            CalibrationStatusText = CalibrationStatusText + Chr(13) + "Current Fringe Value: " + knownfringespacinginMils.ToString("F6")
            CalibrationStatusText = CalibrationStatusText + Chr(13) + "Calibrated Fringe Value: " + Me.CalibratedFringeValue.ToString("F6")

            PhaseWindow(Me.AcquisitionTitle + " (Calibration Block)", zenvetra_sim, Me.StatusStrip1.Items, System.Drawing.Size.Empty)

            Dim v1 As New Util.View
            v1.Altitude = 20
            v1.Rotation = 60

            Dim surfacetext As String = "Measured Offset: " + measuredoffset.ToString("F1") + " (" + measuredoffset.val_as(UtilUnits.inch).ToString("F4") + " inches)"

            SurfaceWindow(Me.AcquisitionTitle + " (Calibration Block)", surfacetext, zenvetra_sim, v1)

            ' Only Yes changes the grating: its fringe value, status, id, configuration and
            ' collection entry are updated and saved. No leaves the grating as it was, though
            ' CalibratedFringeValue is already set.
            If MessageBox.Show(CalibrationStatusText + Chr(13) + Chr(13) + "Update Fringe Value?", "Confirm Calibration Results", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

               Me.myGrating.FringeValue = New Single_w_length(Me.CalibratedFringeValue)
               UpdateGratingStatusInfo()
               Me.myGrating.regen_id()

               ConfigMgr.singleton.Grating = myGrating
               GratingCollection.Singleton.Item(GratingCollection.Singleton.IndexWithSerialNumber(Me.myGrating.SerialNumber)) = New Grating(Me.myGrating)

               GratingCollection.Singleton.Save()

            End If

            Exit Sub

      End Select

      ' At least one of the three output window kinds must be enabled, or nothing would be shown.
      If UserConfiguration.Singleton.FullFieldCompositeWindow = False And UserConfiguration.Singleton.PhaseWindow = False And UserConfiguration.Singleton.SurfaceWindow = False Then

         MessageBox.Show("No output selected", "Data Acquisition Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

         Exit Sub

      End If

      ' The composite joins the first full-field intensity frame with zenvetra_sim's phase, placed
      ' at the phase's offset and size.
      If UserConfiguration.Singleton.FullFieldCompositeWindow = True Then

         If zenvetra_sim.phase IsNot Nothing Then

            PhaseWindow(Me.AcquisitionTitle, CreateComposite(e.Intensity_FullField(0), zenvetra_sim.phase), Me.StatusStrip1.Items, New Rectangle(zenvetra_sim.phase.offset, zenvetra_sim.phase.size), Me.Size)

         End If

      End If

      Dim t As String

      ' With several results, the title gets the key text after its first "-": key "ab-Part2"
      ' gives "Title - Part2". A key with no "-" is appended whole.
      If UserConfiguration.Singleton.PhaseWindow = True Then

         For Each kvp As KeyValuePair(Of String, zenvetra_disp) In rv

            If rv.Count > 1 Then

               t = Me.AcquisitionTitle + " - " + (kvp.Key.Substring(kvp.Key.IndexOf("-") + 1))

            Else


               t = AcquisitionTitle


            End If

            If kvp.Value.phase IsNot Nothing Then

               PhaseWindow(t, kvp.Value, Me.StatusStrip1.Items, System.Drawing.Size.Empty)

            End If

         Next

      End If

      If UserConfiguration.Singleton.SurfaceWindow = True Then

         Dim v1 As New Util.View

         v1.Altitude = 45

         v1.Rotation = 30

         Dim precision As Integer

         If UserConfiguration.Singleton.SurfaceUnits = Misc.ApplicationZunits.Micrometer Then

            precision = 1

         Else

            precision = 3

         End If

         ' The suffix changes the AcquisitionTitle field itself, so it stays until the next phase
         ' timestamp replaces the title.
         If UserConfiguration.Singleton.SmoothDisplacement Then Me.AcquisitionTitle += " (Smoothed)"


         For Each kvp As KeyValuePair(Of String, zenvetra_disp) In rv

            ' Every entry gets the configured surface unit before its range label is built.
            kvp.Value.disp.unit = New units.length(UserConfiguration.Singleton.SurfaceUnits.ToString)

            If rv.Count > 1 Then

               t = Me.AcquisitionTitle + " - " + (kvp.Key.Substring(kvp.Key.IndexOf("-") + 1))

            Else


               t = AcquisitionTitle


            End If

            ' The unit label comes from zenvetra_sim, but every entry was given the same unit just
            ' above.
            SurfaceWindow(t, "Max - Min = " + ((kvp.Value.disp.max - kvp.Value.disp.min).ToString("F" + CType(precision, String)) + " " + zenvetra_sim.disp.unit.plural_name), kvp.Value, v1)

         Next

      End If


   End Sub

End Class
