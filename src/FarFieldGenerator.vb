' Builds far-field intensity measurements of a light source by tracing rays from a RayEngine and
' binning each ray's flux into two 361×361 angular images, one per hemisphere. The images are
' turned into flux per solid angle, smoothed, and wrapped as SIGMeasurements that are written to
' the database. The shared entry GenerateFarFieldMeasurements opens the ray set and calls
' generateFFMeasurements, which runs GenerateImageArrays and then SmoothMeasurement (built on the
' spline-fit helpers). Each of its exits after setup goes through FinalizeFarField, which restores
' the source rotation and closes the status form. GetSampledFarFieldIntensity instead reuses the
' best stored forward and rearward far-field measurements from the SQL CE Measurement table,
' generating new ones only when none is found, and samples them into a 360×181 azimuth/inclination
' table. Cancellation travels from the status form's Cancelled event into mCancelRequested, which
' is checked between stages and inside the ray loop.
Imports RadiantCommon.Interpolation
Imports System.Data.SqlServerCe
Imports RadiantCommon
Imports RadiantCommonCS
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Every stage of a run shares these fields: they are reset at the start of generateFFMeasurements
''' and cleared in FinalizeFarField, so two overlapping runs on one instance would share the same
''' flags, status form and saved rotation.
''' </summary>
Public Class FarFieldGenerator
    ''' <summary>
    ''' Raised by UpdateStatus for every progress message, whether or not a status form is shown, so
    ''' callers can track progress without the built-in form.
    ''' </summary>
    Public Event StatusUpdate(ByVal StatusObj As RayStatusEventArg)
    ''' <summary>
    ''' Declared WithEvents so the UpdatingRayList handler below receives its events; it supplies
    ''' the rays, the total flux and the source rotation used during a run.
    ''' </summary>
    Dim WithEvents mRayEngine As RayEngine
    ''' <summary>
    ''' Copied from mCancelRequested at fixed checkpoints; reset to False at the start of each run.
    ''' </summary>
    Dim mCancelled As Boolean = False
    Dim mShowStatusForm As Boolean
    ''' <summary>
    ''' Exists only while a run that asked for a status form is active; FinalizeFarField closes it
    ''' and sets it back to Nothing, and that Nothing test decides whether the cursor is reset.
    ''' </summary>
    WithEvents Statusformobj As StatusForm
    ''' <summary>
    ''' Set from the status form's Cancelled event; the ray loop in GenerateImageArrays tests it on
    ''' every ray so a cancel stops tracing partway through.
    ''' </summary>
    Dim mCancelRequested As Boolean
    ''' <summary>
    ''' Rotation that was in force before the horizontal-source override; FinalizeFarField puts it
    ''' back.
    ''' </summary>
    Dim mSavedSourceRotation As Vector
    ''' <summary>
    ''' Guards the restore in FinalizeFarField so the saved rotation is applied only when it was
    ''' actually replaced, and only once per run.
    ''' </summary>
    Dim mSourceRotationSet As Boolean = False

    ''' <summary>
    ''' With no engine supplied, a new RayEngine is built; a supplied engine is used as is, with
    ''' whatever ray set it already has open.
    ''' </summary>
    Public Sub New(Optional rayEng As RayEngine = Nothing)
        If rayEng Is Nothing Then
            mRayEngine = New RayEngine(0)
        Else
            mRayEngine = rayEng
        End If
    End Sub

    ''' <summary>
    ''' Feeds the status form (when shown), raises StatusUpdate, then pumps the message queue.
    ''' Pumping matters because the whole run is synchronous: it is what lets a click on the form's
    ''' Cancel button reach Statusformobj_Cancelled while rays are still being traced.
    ''' </summary>
    Private Sub UpdateStatus(ByVal StatusObj As RayStatusEventArg)
        If (mShowStatusForm) Then
            Statusformobj.StatusEvent = StatusObj
        End If
        RaiseEvent StatusUpdate(StatusObj)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Creates a throwaway generator with its own engine, opens the named ray set on the given
    ''' connection, then runs generation. The two outputs come back through the ByRef measurement
    ''' arguments, and the Boolean is generateFFMeasurements' result.
    ''' </summary>
    Public Shared Function GenerateFarFieldMeasurements(ByVal rsmName As String, ByVal connection As SqlCeConnection, ByVal showUIDelegate As RayEngine.UpdatingLUTEventHandler, ByVal hideUIDelegate As RayEngine.LUTInitializedEventHandler, ByVal direction As RadarPlotViewEnum, ByVal sourceFlux As Single, ByVal numberOfRays As Integer, ByVal numberOfSmooths As Integer, ByVal maxInclinationDegree As Single, ByVal showStatusForm As Boolean, ByRef ForwardMeas As SIGMeasurement, ByRef RearwardMeas As SIGMeasurement) As Boolean

        Dim frg As New FarFieldGenerator() 'create a new far field generator
        If showUIDelegate IsNot Nothing Then
            ' The caller's show/hide delegates are attached only around RSMOpenAndConnect so that
            ' they see LUT events raised while the ray set is opened.
            AddHandler frg.mRayEngine.UpdatingLUT, showUIDelegate
        End If
        If hideUIDelegate IsNot Nothing Then
            AddHandler frg.mRayEngine.LUTInitialized, hideUIDelegate
        End If
        frg.mRayEngine.RSMOpenAndConnect(rsmName, connection)
        ' Detaching right after opening keeps the caller's handlers from staying wired to the
        ' engine during generation.
        If showUIDelegate IsNot Nothing Then
            RemoveHandler frg.mRayEngine.UpdatingLUT, showUIDelegate
        End If
        If hideUIDelegate IsNot Nothing Then
            RemoveHandler frg.mRayEngine.LUTInitialized, hideUIDelegate
        End If
        Return frg.generateFFMeasurements(direction, sourceFlux, numberOfRays, numberOfSmooths, maxInclinationDegree, showStatusForm, ForwardMeas, RearwardMeas)

    End Function

    ''' <summary>
    ''' Drives a full run: resets flags, shows the optional status form, computes total flux, sets a
    ''' temporary source rotation for horizontal SIG300/SIG310 sources, builds the hemisphere
    ''' images, wraps and smooths them into measurements, writes each to the database and finally
    ''' cleans up. Returns False on cancel, on image failure, or when either output is still Nothing
    ''' at the end.
    ''' </summary>
    Private Function generateFFMeasurements(ByVal direction As RadarPlotViewEnum, ByVal sourceFlux As Single, ByVal numberOfRays As Integer, ByVal numberOfSmooths As Integer, ByVal maxInclinationDegree As Single, ByVal showStatusForm As Boolean, ByRef ForwardMeas As SIGMeasurement, ByRef RearwardMeas As SIGMeasurement) As Boolean

        ' The requested ray count is pushed into the engine before InitializeBase runs inside
        ' GenerateImageArrays, and it is later copied into each measurement's
        ' IllumOnAPlaneSettings.
        mRayEngine.NbrOfRaysToGenerate = numberOfRays
        mShowStatusForm = showStatusForm
        ' Both cancel flags are reset so a cancel from an earlier run on the same instance does
        ' not abort this one.
        mCancelled = False
        mCancelRequested = False
        ' Bounds 0 to 6 give seven slots, but GenerateImageArrays fills only slots 1 to 3 (X, Y,
        ' Z), and only slot 2 when the scan is not in colour; the rest stay Nothing.
        Dim ForwardPhotZenithal(6) As RiImageF 'used to hold smoothed zenithal view of photometric surfaces (intensity preserving)
        Dim BackwardPhotZenithal(6) As RiImageF 'used to hold smoothed zenithal view of photometric surfaces (intensity preserving)

        ' The wait cursor is set only here, and FinalizeFarField resets it only when a status form
        ' exists, so the two stay paired.
        If mShowStatusForm Then
            Cursor.Current = Cursors.WaitCursor
            Statusformobj = New StatusForm
            Statusformobj.Text = My.Resources.GeneratingFarFieldRadarPlotString
            Statusformobj.Show()
        End If

        UpdateStatus(New RayStatusEventArg("", My.Resources.CalculatingTotalFluxString, 0))
        mRayEngine.ProSourceVersion = 10

        'Calc total source flux and source Xfer factor to use below for intensity plots. 
        Dim CalcFlux As CIEColor = mRayEngine.CalculateTotalFlux(PhotometricTermType.Luminous, 0)

        ' When this program was developed, we wrote ray sets with the lamp pointing down the +x axis so that the lamp 
        ' is pointing on the operator's right in the rsm file. But since SIG 3.0 the scotopic lamp is pointing down 
        ' and to the left (180 degrees from its original orientation).  So we now need to rotate lamp 2 (the SIG310) 
        ' 90 degrees, so that inclination angles all work out correctly. 
        If (gSourceModel.SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG300 Or gSourceModel.SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG310) And gSourceModel.SourceInfo.SourceOrientation = RayGeneratorModule.SourceOrientationEnum.Horizontal Then
            ' The current rotation is saved before it is overwritten so that FinalizeFarField can
            ' restore it after the run.
            mSavedSourceRotation = mRayEngine.SourceRotation
            mSourceRotationSet = True
            ' Applies a quarter turn (π/2 radians) in the second component of the rotation vector
            ' only; the other two components are 0.
            mRayEngine.SourceRotation = New Vector(0, CSng(Math.PI / 2), 0)
        End If

        ' First cancel checkpoint, after the flux calculation; cleanup still runs so the rotation
        ' is restored.
        mCancelled = mCancelRequested
        If mCancelled Then
            FinalizeFarField()
            Return False
        End If

        ' ColorScan decides whether X and Z are traced as well as Y; it is passed down to select
        ' the ray colour type and which channels are filled.
        Dim Color As Boolean = gSourceModel.SourceInfo.ColorScan
        ' GenerateImageArrays returns False both on cancel and when the engine reports a negative
        ' ray count; either way the run is cleaned up and abandoned.
        If Not GenerateImageArrays(direction, Color, ForwardPhotZenithal, BackwardPhotZenithal, maxInclinationDegree, numberOfSmooths, CalcFlux, sourceFlux) Then
            FinalizeFarField()
            Return False
        End If

        Dim UOMstring As String
        Dim temp As New RadiantCommon.DBSettings
        ' The unit description gets the " - Horizontal" suffix only when this stored setting,
        ' upper-cased, ends with HORIZONTAL; any other value leaves the base text.
        Dim tempstring As String = temp.GetSetting("Source_Info", "SIG_Orientation", "")
        UOMstring = "Intensity (traced to infinity)"
        If tempstring.ToUpper.EndsWith("HORIZONTAL") Then
            UOMstring = UOMstring & " - Horizontal"
        End If
        'create the measurements
        Dim SensorXferFunction(3, 6) As Single '7 is the ubound(PhotometricImages) that is created from GenerateImageArrays
        ' Rows 1 to 3 form an identity on columns 1 to 3, and row 0 has a 1 in each of columns 1
        ' to 3; every other entry of the 4×7 matrix stays 0.
        SensorXferFunction(1, 1) = 1
        SensorXferFunction(2, 2) = 1
        SensorXferFunction(3, 3) = 1
        SensorXferFunction(0, 1) = 1
        SensorXferFunction(0, 2) = 1
        SensorXferFunction(0, 3) = 1
        ' Only the requested hemispheres get a Measurement; the other stays Nothing and is still
        ' passed to SmoothMeasurement as its second argument.
        Dim ForwardPhot As Measurement = Nothing
        Dim BackwardPhot As Measurement = Nothing
        ' Both is accepted by the forward branch here and by the backward branch below, so a Both
        ' run builds both measurements.
        If direction = RadarPlotViewEnum.Forward Or direction = RadarPlotViewEnum.Both Then
            ForwardPhot = New Measurement()
            Call ForwardPhot.CreateMeasurement(ForwardPhotZenithal, SensorXferFunction)
        End If
        If direction = RadarPlotViewEnum.Backward Or direction = RadarPlotViewEnum.Both Then
            BackwardPhot = New Measurement()
            Call BackwardPhot.CreateMeasurement(BackwardPhotZenithal, SensorXferFunction)
        End If

        If direction = RadarPlotViewEnum.Forward Or direction = RadarPlotViewEnum.Both Then
            'smooth the data
            SmoothMeasurement(ForwardPhot, BackwardPhot)

            'create an sigmeasurement for the database and the plot
            ForwardMeas = New SIGMeasurement(ForwardPhot)
            ' The metadata set here is what the database search later filters on: category
            ' FarFieldRadarData with InclinationAngleDeg 0 for forward and 180 for rearward.
            ForwardMeas.CoordinateSystem = MeasurementBase.CoordinateSystemType.Spherical
            ForwardMeas.Category = SIGMeasurement.CatagoryEnum.FarFieldRadarData
            ' Forward is tagged with inclination 0; getBestExistingFarFieldMeasurement finds
            ' forward candidates by exactly this value.
            ForwardMeas.InclinationAngleDeg = 0
            ForwardMeas.PhotometricTerm = PhotometricTermType.Luminous
            ForwardMeas.PhotometricUnit = PhotometricUnitType.Arbitrary
            ForwardMeas.SpectralResponse = gSourceModel.SourceInfo.SpectralType
            ForwardMeas.DistanceUnit = DistanceUnitType.Infinity
            ForwardMeas.Description = "Far-Field"
            'add the illumonoaplanesettings
            Dim illumOAPSets As New IllumOnAPlaneGenerator.IllumOnAPlaneSettings
            illumOAPSets.NumberOfSmooths = numberOfSmooths
            ' The ray count stored here is the first sort key when the stored measurements are
            ' searched, so runs with more rays win over newer runs with fewer.
            illumOAPSets.NumberOfRays = Convert.ToInt32(mRayEngine.NbrOfRaysToGenerate)
            ForwardMeas.IllumOnAPlaneSettings = illumOAPSets
            ForwardMeas.CalcIntensity()
            ' The description set above is replaced by the unit text after CalcIntensity, so the
            ' unit text is what gets written to the database.
            ForwardMeas.Description = UOMstring
            ForwardMeas.WriteToDatabase(CompressedFormat.SpecCompression, 0, 1)
        End If
        If direction = RadarPlotViewEnum.Backward Or direction = RadarPlotViewEnum.Both Then
            'smooth the data
            SmoothMeasurement(BackwardPhot, ForwardPhot)

            'create an sigmeasurement for the database and the plot
            RearwardMeas = New SIGMeasurement(BackwardPhot)
            RearwardMeas.CoordinateSystem = MeasurementBase.CoordinateSystemType.Spherical
            RearwardMeas.Category = SIGMeasurement.CatagoryEnum.FarFieldRadarData
            ' Rearward is tagged with inclination 180, the value getRearwardRadarID searches for.
            RearwardMeas.InclinationAngleDeg = 180
            RearwardMeas.PhotometricTerm = PhotometricTermType.Luminous
            RearwardMeas.PhotometricUnit = PhotometricUnitType.Arbitrary
            RearwardMeas.SpectralResponse = gSourceModel.SourceInfo.SpectralType
            RearwardMeas.DistanceUnit = DistanceUnitType.Infinity
            RearwardMeas.Description = "Far-Field"
            'add the illumonoaplanesettings
            Dim illumOAPSets As New IllumOnAPlaneGenerator.IllumOnAPlaneSettings
            illumOAPSets.NumberOfSmooths = numberOfSmooths
            illumOAPSets.NumberOfRays = Convert.ToInt32(mRayEngine.NbrOfRaysToGenerate)
            RearwardMeas.IllumOnAPlaneSettings = illumOAPSets
            RearwardMeas.CalcIntensity()
            RearwardMeas.Description = UOMstring
            RearwardMeas.WriteToDatabase(CompressedFormat.SpecCompression, 0, 1)

        End If

        'notify the user that the measurement has been complete
        FinalizeFarField()

        ' Success requires both ByRef outputs to be set; a hemisphere not generated in this run
        ' keeps whatever the caller passed in, so a single-direction run succeeds only if the
        ' other argument already held a measurement.
        If ForwardMeas Is Nothing Or RearwardMeas Is Nothing Then
            MsgBox(My.Resources.RadarPlotError)
            Return False
        End If

        ForwardMeas.DatabaseID = 1 'assign this to Sensor ID so that the radar plot data writer knows we are using measurements that already exist
        RearwardMeas.DatabaseID = 2
        Return True

    End Function

    ''' <summary>
    ''' Replaces m with a blend of two views of its data per pixel: a spline surface fitted on a
    ''' 12-pixel grid, and a local 7×7 circular block average of the raw values. Inside about 80/90
    ''' of the image radius, the choice between them depends on how much they disagree; in the outer
    ''' ring, the weight moves linearly toward the block average. Pixels outside the circle are
    ''' zeroed. The second parameter is not read here.
    ''' </summary>
    Private Sub SmoothMeasurement(ByRef m As Measurement, otherHemisphereMeasurement As Measurement)
        ' Relative-difference thresholds: above 0.10 the block average is used outright, between
        ' 0.05 and 0.10 the two are blended, and at or below 0.05 the spline value is kept.
        Dim pctFuncStart As Single = 0.1
        Dim pctFuncReplace As Single = .05
        Dim rMean As Single, pctFunc As Double
        Dim p As Integer

        Dim SamplingInterval As Integer = 6
        ' The image is 361 pixels square with its centre at index 180, the same layout
        ' GenerateImageArrays produces.
        Dim Size As Integer = 361
        Dim centerCol As Integer = (Size - 1) \ 2
        Dim centerRow As Integer = centerCol

        ' The spline grid spacing is twice the sampling interval, 12 pixels, giving 31 control
        ' points per axis over indices 0 to 360.
        Dim workingImg As MeasurementF = SmoothMeasurementWithSplineFit(m, 2 * SamplingInterval)

        Dim t As MeasurementBase.TristimlusType = MeasurementBase.TristimlusType.X
        Dim tris As Short(,)
        Dim trisF As Single(,)

        For t = MeasurementBase.TristimlusType.X To MeasurementBase.TristimlusType.Z
            ' Channels whose integer array is Nothing (X and Z in a Y-only scan) are skipped and
            ' keep their spline-fitted values.
            tris = m.GetTristimulusArray(t)
            If tris IsNot Nothing Then
                trisF = workingImg.GetTristimulusArrayF(t)

                For i As Integer = 0 To tris.GetUpperBound(0)
                    For j As Integer = 0 To tris.GetUpperBound(1)
                        rMean = Math.Sqrt((i - centerCol) ^ 2 + (j - centerRow) ^ 2) 'the radial distance from center for this pixel
                        ' Size / 2 is a floating division (180.5), so pixels whose centre lies
                        ' farther than that from the centre, i.e. the corners of the square, are
                        ' set to 0.
                        If rMean < Size / 2 Then
                            ' The 7×7 rectangle starts 3 pixels before (i, j) so that it is
                            ' centred on it; the integer average is multiplied by TrisScaleFactor
                            ' to bring it to the same units as the floating spline image.
                            Dim smoothedVal As Single = Radiantcommoncs.UnSafe.GetBlockAvgCircle(tris, New Rectangle(i - 3, j - 3, 7, 7), 0, p) * m.TrisScaleFactor
                            Dim interpolatedVal As Single = Radiantcommoncs.UnSafe.GetBlockAvgCircle(trisF, New Rectangle(i - 3, j - 3, 7, 7), 0, p)

                            ' Maps radius to 0 to 90, e.g. a pixel 90 pixels from centre gives 90
                            ' / 180.5 × 90 ≈ 44.9, so the 80 cut-off falls at about 160.4 pixels.
                            pctFunc = rMean / (Size / 2) * 90
                            If pctFunc <= 80 Then
                                ' Relative disagreement of the spline value from the block
                                ' average. A zero block average makes this infinite (the zero is
                                ' then taken) or NaN when both are zero (both tests fail and the
                                ' spline value stays).
                                Dim relationshipSmoothedValToInterp As Single = Math.Abs((interpolatedVal - smoothedVal) / smoothedVal)
                                If relationshipSmoothedValToInterp > pctFuncStart Then
                                    trisF(i, j) = smoothedVal
                                ElseIf relationshipSmoothedValToInterp > pctFuncReplace Then
                                    ' Linear crossfade across the 0.05 to 0.10 band, e.g. a
                                    ' disagreement of 0.08 gives the spline 0.4 and the block
                                    ' average 0.6; the two weights always sum to 1.
                                    Dim weightInterpVal As Single = (pctFuncStart - relationshipSmoothedValToInterp) / (pctFuncStart - pctFuncReplace)
                                    Dim weightSmoothVal As Single = (relationshipSmoothedValToInterp - pctFuncReplace) / (pctFuncStart - pctFuncReplace)
                                    trisF(i, j) = smoothedVal * weightSmoothVal + interpolatedVal * weightInterpVal
                                End If
                            Else
                                ' Outer ring ramp, e.g. pctFunc 85 gives 0.5 and 0.5, and at 90
                                ' the block average alone; the weights sum to 1.
                                Dim wSmooth As Double = (pctFunc - 80) / 10
                                Dim wBackup As Double = (90 - pctFunc) / 10
                                trisF(i, j) = smoothedVal * wSmooth + interpolatedVal * wBackup
                            End If
                        Else
                            trisF(i, j) = 0
                        End If
                    Next
                Next

            End If

        Next
        ' The ByRef argument is replaced by a new Measurement built from the blended floating
        ' image, which is why the callers pass their measurement variables directly.
        m = New Measurement(workingImg, 0)
    End Sub

    ''' <summary>
    ''' Undoes the per-run setup; called on every exit of generateFFMeasurements after the status
    ''' form is created, including cancellation and failure.
    ''' </summary>
    Private Sub FinalizeFarField()
        If mSourceRotationSet Then
            ' The property gives the stored angles, which are negated, so they are negated back.
            mRayEngine.SourceRotation = -1 * mSavedSourceRotation
            ' The flag is cleared so that a second call does not re-apply the negated rotation.
            mSourceRotationSet = False
        End If
        ' EndRayGen and the cursor reset sit inside this branch, so they run only for runs that
        ' created a status form.
        If Statusformobj IsNot Nothing Then
            Statusformobj.Close()
            Statusformobj = Nothing
            mRayEngine.EndRayGen()
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sets both this class's request flag, polled by the ray loop, and the engine's own cancel
    ''' field.
    ''' </summary>
    Private Sub Statusformobj_Cancelled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Statusformobj.Cancelled
        mCancelRequested = True
        mRayEngine.mCancelled = True
    End Sub
    ''' <summary>
    ''' Traces every ray from the engine into two 361×361 flux images per channel (ForwardImage,
    ''' BackwardImage), indexed by inclination radius and azimuth around the centre. It then divides
    ''' each pixel by its solid angle to get intensity, smooths three times, and wraps the results
    ''' as RiImageF with a scale in degrees per pixel. Returns False on cancel or when
    ''' InitializeBase reports a negative count.
    ''' </summary>
    Private Function GenerateImageArrays(ByVal ViewType As RadarPlotViewEnum, ByVal Color As Boolean, ByRef ForwardImage() As RiImageF, ByRef BackwardImage() As RiImageF, ByVal MaxInclinationDegree As Single, ByVal NbrSmooths As Integer, ByVal CalcFlux As RadiantCommon.CIEColor, ByVal sourceFlux As Single) As Boolean
        Dim TotalFlux As Single = 0
        Dim rayCount As Integer = 0

        ' For the Image we will use the light pipe entrance opening, so 179 pixels = 180 degrees 
        Dim Size As Integer = 361
        ' Holds the maximum inclination converted to radians, e.g. 90° gives π/2 ≈ 1.5708.
        Dim InclinationDegreesToMillimeters As Single = MaxInclinationDegree * CSng(Math.PI / 180)
        ' Despite its name this is pixels per radian: for 90°, 360 / π ≈ 114.59, so the image edge
        ' 180 pixels from centre sits at π/2 radians.
        Dim lInclinationDegreesPerPixel As Double = (Size - 1) / (2 * InclinationDegreesToMillimeters)
        Dim centerCol As Integer = (Size - 1) \ 2
        Dim centerRow As Integer = centerCol

        'Set the distance units to mm for IllumPier, because it places the surface at the PlaneDistance 
        'from the center of the lamp moving out in the +Z direction. If the units were infinity, then the PlaneDistance 
        'would have no effect and the plane would be perpendicular to the X axis 
        mRayEngine.CoordinateSystem = RayEngine.CoordinateSystemEnum.RightHanded
        mRayEngine.DistanceUnit = DistanceUnitType.Millimeters
        Select Case ViewType
            Case RadarPlotViewEnum.Forward
                ' The first pair is used as an inclination window with a 10° margin past the
                ' plotted maximum, e.g. 90 gives 0 to 100 forward or 80 to 180 backward; every
                ' case covers 0 to 360 in the second pair.
                mRayEngine.SetGenerationRange(0, MaxInclinationDegree + 10, 0, 360)
            Case RadarPlotViewEnum.Both
                mRayEngine.SetGenerationRange(0, 180, 0, 360)
            Case RadarPlotViewEnum.Backward
                mRayEngine.SetGenerationRange(180 - MaxInclinationDegree - 10, 180, 0, 360)
        End Select
        ' Colour scans trace all three tristimulus values per ray; otherwise only Y is carried and
        ' only the Y images are filled.
        If Color Then mRayEngine.RayColorType = RayEngine.RayColorTypeEnum.TrisColor Else mRayEngine.RayColorType = RayEngine.RayColorTypeEnum.TrisY
        'pack in source flux from real measured test data
        mRayEngine.SourceFlux = sourceFlux
        UpdateStatus(New RayStatusEventArg(GetTrisString(mRayEngine.RayColorType), My.Resources.PreparingRaySetString, 0))

        'Get cnt of rays already generated, initialize static data in RayEngine, and set NbrOfRaysToGenerate
        'to  NbrOfRaysToGenerate
        Dim lTotalNumRaysGenerated = mRayEngine.InitializeBase()
        ' A negative count from the engine ends the run before any images are allocated; the
        ' caller cleans up.
        If lTotalNumRaysGenerated < 0 Then Return False

        ' Create the image arrays. 361x361 = 180 degrees half angle divided into 1/2 a degree pixels 
        Dim PhotFluxArray As Single()(,), PhotFluxZenithalArray As Single()(,)
        ' Index 0 is left unallocated; 1, 2 and 3 hold X, Y and Z, matching the FluxX, FluxY and
        ' FluxZ additions below.
        ReDim PhotFluxArray(3), PhotFluxZenithalArray(3)

        For i As Integer = 1 To 3
            ReDim PhotFluxArray(i)(Size - 1, Size - 1)
            ReDim PhotFluxZenithalArray(i)(Size - 1, Size - 1)
        Next

        ' Loop through the ray set performing the mapping from a hemisphere to a plane 
        Dim Ray As Ray

        Ray = mRayEngine.GetNextRay()
        ' Tracing stops when the engine returns Nothing or when a cancel arrives through
        ' UpdateStatus's message pumping.
        While Not Ray Is Nothing And Not mCancelRequested
            ' Progress is reported every 1000 rays, with the percentage clamped to 100.
            If rayCount Mod 1000 = 0 Then UpdateStatus(New RayStatusEventArg(GetTrisString(mRayEngine.RayColorType), My.Resources.GeneratedString & " " & Format(rayCount, "#,###,###,###") & " of " & Format(lTotalNumRaysGenerated, "#,###,###,###"), Math.Min(CInt(100 * (rayCount / lTotalNumRaysGenerated)), 100)))
            ' So now we have to dispense the x,y,z in a plane normal to the lamp axis 
            Dim alpha As Double
            Dim im1 As Single()(,)
            Dim im2 As Single()(,)
            ' The sign of the third direction component picks the hemisphere: positive goes to
            ' PhotFluxArray (forward), otherwise to PhotFluxZenithalArray. alpha is then the angle
            ' from that hemisphere's axis, from 0 to π/2.
            If Ray.Direction.C(2) > 0 Then
                alpha = Math.Acos(Ray.Direction.C(2))
                im1 = PhotFluxArray
                im2 = PhotFluxZenithalArray
            Else
                alpha = Math.Acos(-Ray.Direction.C(2))
                im1 = PhotFluxZenithalArray
                im2 = PhotFluxArray
            End If

            'Added this IF/Then to filter out these really funny values
            'that play havoc with the plot
            Dim rOffset As Double = alpha * lInclinationDegreesPerPixel
            ' Near-axis rays make sin(alpha) almost 0 and the division below blow up, so they are
            ' dropped straight into the centre pixel instead.
            If alpha > 0.0001 Then
                'determine the original position of the ray on the hemisphere
                Dim xOrig As Integer = CInt(centerCol - (rOffset * Ray.Direction.C(0)) / Math.Sin(alpha))
                Dim yOrig As Integer = CInt(centerRow - (rOffset * Ray.Direction.C(1)) / Math.Sin(alpha))


                'set the color based on xOrg,yOrg
                Dim xNear As Single
                Dim yNear As Single
                ' xNear and yNear are each offset's magnitude reduced by half a pixel, so r is the
                ' distance to the pixel's nearest corner. A centre row or column gives 0.5
                ' instead.
                If (yOrig <= centerRow) Then
                    yNear = (centerRow - yOrig) - 0.5
                Else
                    yNear = (centerRow - yOrig) + 0.5
                End If
                If (xOrig >= centerCol) Then
                    xNear = (xOrig - centerCol) - 0.5
                Else
                    xNear = (xOrig - centerCol) + 0.5
                End If
                Dim r As Single = Math.Sqrt(xNear ^ 2 + yNear ^ 2)

                ' Because each offset magnitude minus 0.5 is at most 180 here, xOrig and yOrig
                ' always stay within 0 to 360, so the additions below cannot go out of range.
                If r <= centerCol Then
                    im1(2)(xOrig, yOrig) += Ray.FluxY

                    ' Y is always accumulated; X and Z only for colour scans.
                    If color Then im1(1)(xOrig, yOrig) += Ray.FluxX : im1(3)(xOrig, yOrig) += Ray.FluxZ

                    'if alpha = pi/2, then the coords would not map to another point on the lense surface, so
                    'we need to calc a new angle that represents the point at max lense coord on the other side of the center
                    Dim newAlpha As Double
                    Dim xZenithal As Integer
                    Dim yZenithal As Integer
                    ' A ray exactly at the horizon is copied to the same pixel in the other image;
                    ' any other ray is mirrored to angle π − alpha, which keeps the same azimuth
                    ' because sin(π − alpha) = sin(alpha).
                    If alpha = CSng(Math.PI / 2) Then
                        xZenithal = xOrig
                        yZenithal = yOrig
                    Else
                        newAlpha = CSng(Math.PI) - alpha

                        ' The mirrored radius is usually off the grid, e.g. alpha = π/4 with a 90°
                        ' maximum gives 2.356 × 114.59 ≈ 270 pixels. The bounds test below then
                        ' discards the copy.
                        Dim rOffset2 As Double = newAlpha * lInclinationDegreesPerPixel
                        xZenithal = CInt(centerCol - (rOffset2 * Ray.Direction.C(0)) / Math.Sin(newAlpha))
                        yZenithal = CInt(centerRow - (rOffset2 * Ray.Direction.C(1)) / Math.Sin(newAlpha))

                    End If
                    If xZenithal >= 0 AndAlso xZenithal < Size AndAlso yZenithal >= 0 AndAlso yZenithal < Size Then
                        im2(2)(xZenithal, yZenithal) += Ray.FluxY
                        If color Then
                            im2(1)(xZenithal, yZenithal) += Ray.FluxX
                            im2(3)(xZenithal, yZenithal) += Ray.FluxZ
                        End If

                    End If
                End If
            Else
                ' On-axis rays go only to the centre of their own hemisphere; no copy is made in
                ' the other image.
                im1(2)(centerCol, centerRow) += Ray.FluxY
                If color Then
                    im1(1)(centerCol, centerRow) += Ray.FluxX
                    im1(3)(centerCol, centerRow) += Ray.FluxZ
                End If
            End If
            rayCount += 1
            TotalFlux += Ray.FluxY
            Ray = mRayEngine.GetNextRay()
        End While
        ' On cancel, the image arrays are discarded and mCancelled is set before returning False.
        If Not mCancelRequested Then

            'get flux/pixel at far-field plot
            UpdateStatus(New RayStatusEventArg("", My.Resources.BuildingIntensityPlotsString, 100))
            ' Angular size of one pixel, computed over Size (361) rather than Size − 1, e.g. π /
            ' 361 ≈ 0.008703 rad for a 90° maximum.
            Dim radianPerPixel As Single = InclinationDegreesToMillimeters * 2 / Size

            For i As Integer = 0 To PhotFluxArray(2).GetUpperBound(0)
                For j As Integer = 0 To PhotFluxArray(2).GetUpperBound(1)
                    'distance of this pixel from the center of the image
                    Dim rPix As Single = Math.Sqrt((i - centerCol) ^ 2 + (j - centerRow) ^ 2)
                    ' Inclination of this pixel in radians, the inverse of the rOffset mapping
                    ' used when binning.
                    Dim alpha As Double = rPix / lInclinationDegreesPerPixel

                    Dim DeltaArea As Single

                    ' The centre pixel gets 2 × 0.008703 × sin(0.0043515) ≈ 7.57e-5 sr for a 90°
                    ' maximum, since the ring formula below would divide by a zero pixel count.
                    If alpha = 0 Then
                        'handle alpha = 0 this way so deltaarea is correct, returns a divide by 0 otherwise
                        DeltaArea = 2.0F * radianPerPixel * Math.Sin(radianPerPixel / 2.0F)
                    Else
                        'area of the ring one pixel wide at inclination alpha on the unit sphere,
                        'divided by the number of pixels around that ring
                        Dim ringArea As Single = 4 * Math.PI * Math.Sin(radianPerPixel / 2.0F) * Math.Sin(alpha)
                        Dim ringPixels As Single = rPix * 2 * Math.PI
                        DeltaArea = ringArea / ringPixels

                    End If
                    For k As Integer = 1 To 3
                        ' Dividing accumulated flux by solid angle turns each pixel into
                        ' intensity; X and Z are converted only for colour scans.
                        If Color Or k = 2 Then
                            'divide by DeltaArea 
                            'SCALING divide by .99 for empirical scaling factor from measured data
                            PhotFluxArray(k)(i, j) = PhotFluxArray(k)(i, j) / (DeltaArea * 0.99F)
                            PhotFluxZenithalArray(k)(i, j) = PhotFluxZenithalArray(k)(i, j) / (DeltaArea * 0.99F)
                        End If
                    Next

                Next
            Next


            'reduce the surface by ratio of surface spatial res to measurement grid res so that we get
            'full spatial resolution
            Dim numDegreesPerMeasurementPixel As Single = Math.Min(gSourceModel.SourceInfo.AzimuthXIncDeg, gSourceModel.SourceInfo.InclinationIncDeg)
            ' Smoothing kernel width in pixels, truncated to Integer by rounding; e.g. a 2°
            ' measurement increment with a 90° maximum gives 361 × 2 / 360 ≈ 2.006, so 2.
            Dim sampleRate As Integer = Size * numDegreesPerMeasurementPixel / (4 * MaxInclinationDegree)

            ' Three smoothing passes are applied whatever value was passed in for the number of
            ' smooths.
            NbrSmooths = 3
            For t As Integer = 1 To 3
                If Color Or t = 2 Then
                    For i As Integer = 1 To NbrSmooths
                        PhotFluxArray(t) = ImageProcessUnSafe.Smooth(PhotFluxArray(t), New Size(sampleRate, sampleRate), New Rectangle(0, 0, Size, Size), 0)

                        PhotFluxZenithalArray(t) = ImageProcessUnSafe.Smooth(PhotFluxZenithalArray(t), New Size(sampleRate, sampleRate), New Rectangle(0, 0, Size, Size), 0)
                    Next

                    ' The scale 2 × max / 360 is degrees per pixel, e.g. 0.5° for a 90° maximum;
                    ' the centre is set to pixel 180 in both axes.
                    ForwardImage(t) = New RiImageF(PhotFluxArray(t))
                    ForwardImage(t).ScaleFactorCol = 2 * MaxInclinationDegree / (Size - 1)
                    ForwardImage(t).ScaleFactorRow = ForwardImage(t).ScaleFactorCol
                    ForwardImage(t).CenterCol = centerCol
                    ForwardImage(t).CenterRow = centerRow
                    BackwardImage(t) = New RiImageF(PhotFluxZenithalArray(t))
                    BackwardImage(t).ScaleFactorCol = 2 * MaxInclinationDegree / (Size - 1)
                    ' The row scale is copied from the forward column scale, which has the same
                    ' value as the backward column scale.
                    BackwardImage(t).ScaleFactorRow = ForwardImage(t).ScaleFactorCol
                    BackwardImage(t).CenterCol = centerCol
                    BackwardImage(t).CenterRow = centerRow
                End If
            Next
            Return True
        Else : mCancelled = True : Return False
        End If

    End Function

    ''' <summary>
    ''' Reports the engine's intermediate ray-list update with −1 as the progress value instead of a
    ''' percentage.
    ''' </summary>
    Private Sub mRayEngine_UpdatingRayList(ByVal sender As Object, ByVal e As System.EventArgs) Handles mRayEngine.UpdatingRayList
        UpdateStatus(New RayStatusEventArg("", My.Resources.UpdatingIntermediateRayListString, -1))
    End Sub

    ''' <summary>
    ''' Finds the stored forward far-field measurement (inclination 0) with the most rays, newest
    ''' first, then the latest rearward one (inclination 180) with the same ray and smooth counts.
    ''' It loads both with globalScaling applied. Returns False only when the connection cannot be
    ''' opened or the query throws; when nothing is found it returns True with both outputs set to
    ''' Nothing.
    ''' </summary>
    Private Function getBestExistingFarFieldMeasurement(ByRef forwardMeas As SIGMeasurement, ByRef rearwardMeas As SIGMeasurement, globalScaling As Single) As Boolean

        'go search the Measurement table for the best far field (ie at 0 degrees azimuth and inclination) measurement.
        'Start by searching for all the ones at 0 degrees
        Dim iOpenedConnection As Boolean

        ' iOpenedConnection records whether this call opened the connection, so that it closes
        ' only what it opened.
        If Not opengSourceModelConnectionIfItsClosed(iOpenedConnection) Then Return False

        Dim ThisTransaction As SqlCeTransaction = gSourceModel.connection.BeginTransaction
        Dim command As SqlCeCommand = gSourceModel.connection.CreateCommand()
        command.Transaction = ThisTransaction
        Dim retDBCode As Boolean = True
        Dim fluxSearchExists As Boolean = True
        Dim rsReader As SqlCeDataReader = Nothing
        Dim forwardMeasurementID As Integer
        Dim numberOfRays As Integer
        Dim numberOfSmooths As Integer
        Dim onOrAfterDateTime As DateTime
        Dim rearwardMeasurementID As Integer

        Try

            With command
                ' get list of forward measurements
                .CommandText = "SELECT MeasurementID, NumberOfRays, NumberOfSmooths, MeasurementDateTime " & _
                                "FROM Measurement " & _
                                "WHERE Catagory = " & SIGMeasurement.CatagoryEnum.FarFieldRadarData & " AND InclinationAngleDeg=0 " & _
                                "ORDER BY NumberOfRays DESC, MeasurementDateTime DESC" ' order by date time so the most recent run for one ray is on the top
                'every measurement for a particular ray set is the same data less error for the monte carlo randomness
                'this is so we can simply use the latest run measurement with the largest ray set

                rsReader = .ExecuteReader

                ' Read moves onto the first row, which under the ORDER BY has the highest ray
                ' count and, among equals, the newest date.
                If Not rsReader.Read Then
                    fluxSearchExists = False


                End If
            End With

        Catch ex As Exception
            ' A query failure is reported as a database error and also treated as no match, so
            ' both outputs are cleared.
            retDBCode = False
            fluxSearchExists = False
        End Try

        If Not (fluxSearchExists) Then
            forwardMeas = Nothing
            rearwardMeas = Nothing
        Else

            ' The ray count, smooth count and date of the chosen forward row are the keys used to
            ' look up its rearward partner.
            forwardMeasurementID = CType(rsReader.Item("MeasurementID"), Integer)
            numberOfRays = CType(rsReader.Item("NumberOfRays"), Integer)
            numberOfSmooths = CType(rsReader.Item("NumberOfSmooths"), Integer)
            onOrAfterDateTime = CType(rsReader.Item("MeasurementDateTime"), DateTime)

            ' The connection is still open here, so getRearwardRadarID finds it open and neither
            ' reopens nor closes it.
            rearwardMeasurementID = getRearwardRadarID(numberOfRays, numberOfSmooths, onOrAfterDateTime)

            ' The reader and transaction are finished and the connection closed before the two
            ' full reads, which go through the table adapters. iOpenedConnection is cleared so the
            ' close at the end does not repeat.
            rsReader.Close()
            ThisTransaction.Commit()
            If iOpenedConnection Then
                gSourceModel.connection.Close()
                iOpenedConnection = False
            End If

            ' Either read returns Nothing when its ID has no row or its load throws; a rearward ID
            ' of 0 (no partner found) is looked up like any other ID.
            forwardMeas = readMeasurementFromDatabase(forwardMeasurementID, globalScaling)
            rearwardMeas = readMeasurementFromDatabase(rearwardMeasurementID, globalScaling)

        End If

        ' Covers the path where no row was found or the query threw, leaving the reader open.
        If rsReader IsNot Nothing AndAlso rsReader.IsClosed = False Then
            rsReader.Close()
        End If
        ' On that path the transaction is disposed without a commit; it ran only a SELECT.
        ThisTransaction.Dispose()
        command.Dispose()

        If iOpenedConnection Then
            gSourceModel.connection.Close()
        End If

        Return (retDBCode)

    End Function

    ''' <summary>
    ''' Returns the ID of the newest rearward far-field measurement at azimuth 0 with the given ray
    ''' and smooth counts, or 0 when none matches, the connection cannot be opened or the query
    ''' throws.
    ''' </summary>
    Private Function getRearwardRadarID(ByVal numberOfRays As Integer, ByVal numberOfSmooths As Integer, ByVal onOrAfterDateTime As DateTime) As Integer
        Dim iOpenedConnection As Boolean
        ' Returning Nothing from an Integer function yields 0, the same value used for "not
        ' found".
        If Not opengSourceModelConnectionIfItsClosed(iOpenedConnection) Then Return Nothing

        Dim ThisTransaction As SqlCeTransaction = gSourceModel.connection.BeginTransaction
        Dim command As SqlCeCommand = gSourceModel.connection.CreateCommand()
        command.Transaction = ThisTransaction
        Dim measurementID As Integer = 0

        Try

            With command

                .CommandText = "SELECT MeasurementID FROM Measurement " & _
                                "WHERE Catagory = " & SIGMeasurement.CatagoryEnum.FarFieldRadarData & _
                                "      AND InclinationAngleDeg = 180" & _
                                "      AND AzimuthXAngleDeg = 0  " & _
                                "     AND NumberOfRays = @numberOfRays" & _
                                "      AND NumberOfSmooths = @numberOfSmooths " & "ORDER BY MeasurementDateTime DESC" ' order by date time so the most recent run for one ray is on the top
                'every measurement for a particular ray set is the same data less error for the monte carlo randomness
                'this is so we can simply use the latest run measurement with the largest ray set
                .Parameters.AddWithValue("@numberOfRays", numberOfRays)
                .Parameters.AddWithValue("@numberOfSmooths", numberOfSmooths)

                ' ExecuteScalar returns the first column of the first row, the newest match; with
                ' no rows it returns Nothing, which converts to 0.
                measurementID = CType(.ExecuteScalar, Integer)
            End With

        Catch ex As Exception

            measurementID = Nothing
        End Try
        ThisTransaction.Dispose()
        command.Dispose()

        If iOpenedConnection Then
            gSourceModel.connection.Close()
        End If

        Return (measurementID)
    End Function

    ''' <summary>
    ''' Makes sure gSourceModel's connection exists and is open, creating it from the
    ''' MeasurementConnectionString setting if needed. The ByRef flag is True only when this call
    ''' did the opening, so the caller knows to close it. Returns False when there is no source
    ''' model or opening fails.
    ''' </summary>
    Private Function opengSourceModelConnectionIfItsClosed(ByRef iOpenedTheConnection As Boolean) As Boolean
        iOpenedTheConnection = False
        If gSourceModel Is Nothing Then Return False
        If gSourceModel.connection Is Nothing Then
            gSourceModel.connection = New SqlCeConnection
            gSourceModel.connection.ConnectionString = My.MySettings.Default.MeasurementConnectionString
        End If
        If gSourceModel.connection.State <> ConnectionState.Open Then
            Try
                gSourceModel.connection.Open()
            Catch ex As Exception
                Return False
            End Try
            iOpenedTheConnection = True
        End If
        ' A final state check catches an Open call that returned without leaving the connection
        ' open.
        If gSourceModel.connection.State <> ConnectionState.Open Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Loads one Measurement row by ID into a new SIGMeasurement. It copies the scalar fields,
    ''' decodes the tristimulus blobs, and attaches spectrometer data when present, plus the plane
    ''' settings and image statistics from the ImageStats table. Returns Nothing when the row is
    ''' missing or either adapter fill throws.
    ''' </summary>
    Private Function readMeasurementFromDatabase(ByVal measurementID As Integer, globalScaling As Single) As SIGMeasurement

        Dim ms As New MeasurementDataSet.MeasurementDataTable

        Try
            ' The ID is a key, so at most one row is expected; zero rows means the ID is unknown
            ' (for example 0 from a failed rearward lookup).
            If gSourceModel.gMeasurementTA.FillByMeasurementID(ms, measurementID) = 0 Then Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try

        Dim r As MeasurementDataSet.MeasurementRow = ms(0)
        Dim m As New SIGMeasurement
        Dim sifm As New SIGMeasurement
        sifm.Category = CType(r("Catagory"), SIGMeasurement.CatagoryEnum)
        sifm.BinLevelCol = CType(r("BinLevelCol"), Short)
        sifm.BinLevelRow = CType(r("BinLevelRow"), Short)
        sifm.CCDTemperature = Convert.ToSingle(r("CCDTemperature"))
        sifm.CenterCol = Convert.ToInt32(r("CenterCol"))
        sifm.CenterRow = Convert.ToInt32(r("CenterRow"))
        sifm.Content = CType(r("Content"), Integer)
        sifm.CoordinateSystem = CType(r("CoordinateSystem"), Integer)
        sifm.DistanceUnit = CType(r("DistanceUnit"), Integer)
        sifm.MeasurementDateTime = CType(r("MeasurementDateTime"), DateTime)
        sifm.Description = CType(r("MeasurementDesc"), String)
        sifm.NbrAveraged = CType(r("NbrAveraged"), Short)
        Dim numberOfColumns As Integer = CType(r("NbrCols"), Integer)
        Dim numberOfRows As Integer = CType(r("NbrRows"), Integer)
        sifm.Notes = CType(r("Notes"), String)
        sifm.PhotometricTerm = CType(r("PhotometricTerm"), PhotometricTermType)
        sifm.PhotometricUnit = CType(r("PhotometricUnit"), PhotometricUnitType)
        sifm.ScaleFactorCol = CType(r("ScaleFactorCol"), Single)
        sifm.ScaleFactorRow = CType(r("ScaleFactorRow"), Single)
        sifm.InclinationAngleDeg = CType(r("InclinationAngleDeg"), Single)
        sifm.AzimuthXAngleDeg = CType(r("AzimuthXAngleDeg"), Single)
        sifm.InclinationPhysicalAngleDeg = CType(r("InclinationPhysicalDeg"), Single)
        sifm.AzimuthXPhysicalAngleDeg = CType(r("AzimuthXPhysicalDeg"), Single) 'this was misnamed AzumithYPhys when database designed
        sifm.RotationFlag = CType(r("RotationFlag"), Boolean)
        sifm.SpectralResponse = CType(r("SpectralResponse"), SpectralResponseType)
        ' The stored scale factor is multiplied by the caller's global scaling, e.g. a stored 0.5
        ' with globalScaling 2 gives 1.0; the raw arrays themselves are not changed.
        sifm.TrisScaleFactor() = CType(r("TrisScaleFactor"), Single) * globalScaling
        sifm.ScanSortSeq = CType(r("ScanSortSeq"), Integer)

        sifm.Photometric(MeasurementBase.TristimlusType.X) = CType(r("IntensityX"), Single)
        sifm.Photometric(MeasurementBase.TristimlusType.Y) = CType(r("IntensityY"), Single)
        sifm.Photometric(MeasurementBase.TristimlusType.Z) = CType(r("IntensityZ"), Single)

        ' For the CIE_xyY format all channels are decoded from the single TrisY blob; for other
        ' formats each channel has its own blob at index 0, 1 or 2, and a null blob leaves that
        ' channel unset.
        If CType(r("CompressionSaveType"), Integer) = CompressedFormat.CIE_xyY Then
            If Not (TypeOf (r("TrisY")) Is DBNull) Then
                sifm.SetTristimulusArrayAll(CType(r("CompressionSaveType"), Integer), CType(r("TrisY"), Byte()), numberOfColumns, numberOfRows)
            End If

        Else
            If Not (TypeOf (r("TrisX")) Is DBNull) Then sifm.SetTristimulusArray(0, CType(r("CompressionSaveType"), Integer), CType(r("TrisX"), Byte()), numberOfColumns, numberOfRows)
            If Not (TypeOf (r("TrisY")) Is DBNull) Then sifm.SetTristimulusArray(1, CType(r("CompressionSaveType"), Integer), CType(r("TrisY"), Byte()), numberOfColumns, numberOfRows)
            If Not (TypeOf (r("TrisZ")) Is DBNull) Then sifm.SetTristimulusArray(2, CType(r("CompressionSaveType"), Integer), CType(r("TrisZ"), Byte()), numberOfColumns, numberOfRows)

        End If




        ' Read stored data into Spect measurement object, if it finds it 
        If r("SpecIrradiance").GetType IsNot GetType(DBNull) Then
            ' Spectrometer fields are read only when the irradiance blob is not null; the
            ' chromaticity and CCT are then derived from the decoded spectrum rather than read
            ' from columns.
            Dim sm As New SpectrometerMeasurement
            Call sm.SetIrradianceArray(CompressedFormat.SpecCompression, CType(r("SpecIrradiance"), Byte()), CType(r("SpecNbrWaveLengths"), Integer), CType(r("SpecWavelengthBeg"), Single), CType(r("SpecWavelengthEnd"), Single))
            sm.ExposureTime = CType(r("SpecExposureTime"), Single)
            sm.MeasurementDateTime = CType(r("SpecMeasurementDateTime"), DateTime)
            sm.SaturationLevel = CType(r("SpecSaturationLevel"), Single)
            sm.UOM = CType(r("SpecUOM"), PhotometricUnitType)
            sm.UOMQuantity = CType(r("SpecUOMQuantity"), PhotometricTermType)
            sifm.SpectrometerMeasurement = sm
            Dim c As CIEColor = sm.CIEColor
            sifm.SpectCx = c.Cx
            sifm.SpectCy = c.Cy
            sifm.SpectCCT = c.CCTemp
            sifm.CRI = Convert.ToSingle(r("CRI"))
        End If

        ' Read in illumonaplane settings 
        Dim oag As New IllumOnAPlaneGenerator.IllumOnAPlaneSettings
        oag.NumberOfRays = Convert.ToInt32(r("NumberOfRays"))
        oag.NumberOfSmooths = Convert.ToInt32(r("NumberOfSmooths"))
        oag.PlaneDistance = Convert.ToSingle(r("PlaneDistance"))
        oag.PlaneFlux = Convert.ToDouble(r("PlaneFlux"))
        oag.PlaneHeight = Convert.ToSingle(r("PlaneHeight"))
        oag.PlaneResolutionX = Convert.ToInt32(r("PlaneResolutionX"))
        oag.PlaneResolutionY = Convert.ToInt32(r("PlaneResolutionY"))
        oag.PlaneWidth = Convert.ToSingle(r("PlaneWidth"))
        sifm.IllumOnAPlaneSettings = oag


        ' DatabaseID is set from the row, so a loaded measurement passes the non-zero ID test in
        ' GetSampledFarFieldIntensity.
        sifm.DatabaseID = CType(r("MeasurementID"), Integer)


        Dim imageStatsTable As New MeasurementDataSet.ImageStatsDataTable
        Try
            ' A failure loading image statistics discards the whole measurement, not just the
            ' statistics.
            gSourceModel.gImageStatsTA.FillByMeasurementID(imageStatsTable, measurementID)
        Catch ex As Exception
            Return Nothing
        End Try

        Dim imageStatNbr = 0
        For Each thisImageStat As MeasurementDataSet.ImageStatsRow In imageStatsTable
            Dim imageStats As New RadiantCommon.RiImageStats
            imageStats.ExposureMS = CType(thisImageStat("ExposureMillsec"), Double)
            imageStats.FilterPosition = CType(thisImageStat("FilterPosition"), Int16)
            imageStats.FilterPositionDescr = CType(thisImageStat("FilterPositionDescr"), String)
            imageStats.FilterPositionND = CType(thisImageStat("FilterPositionND"), Int16)
            imageStats.FilterPositionNDDescr = CType(thisImageStat("FilterPositionNDDescr"), String)
            imageStats.SetHistogram(CType(thisImageStat("Histogram"), Byte()))
            ' ImageStats slots are filled from index 1 upward in the order the adapter returns the
            ' rows.
            sifm.ImageStats(imageStatNbr + 1) = imageStats
            imageStatNbr += 1

        Next

        Return sifm

    End Function

    ''' <summary>
    ''' Samples intensity at every whole degree into an array indexed (azimuth 0 to 359, inclination
    ''' 0 to 180). Inclinations 0 to 90 come from the forward measurement at that inclination; 91 to
    ''' 180 come from the rearward one at 180 − inclination, e.g. 120 reads the rearward at 60. A
    ''' missing measurement yields zeros for its half.
    ''' </summary>
    Private Function getFarFieldIntensitySamples(ByRef forwardMeasurement As SIGMeasurement, ByRef rearwardMeasurement As SIGMeasurement) As RayEngine.stTrisIntensity(,)
        Dim intensitySamples(359, 180) As RayEngine.stTrisIntensity
        Dim angMeas As SIGMeasurement = forwardMeasurement
        For inclination As Integer = 0 To 180
            Dim arrayInclination As Integer
            If inclination <= 90 Then
                arrayInclination = inclination
            Else
                arrayInclination = 180 - inclination
            End If
            ' The switch happens once, at 91, so inclination 90 is still read from the forward
            ' measurement.
            If inclination = 91 Then angMeas = rearwardMeasurement
            For azimuth As Integer = 0 To 359
                Dim x As Single = azimuth
                Dim c As CIEColor
                If angMeas Is Nothing Then
                    c = New CIEColor(0, 0, 0)
                Else
                    ' The (azimuth, inclination) angle is converted to a pixel position of that
                    ' measurement before its colour is read.
                    Dim pixel As PointF = angMeas.AngletoPixel(New PointF(x, arrayInclination))
                    c = angMeas.GetColor(pixel.X, pixel.Y)
                End If

                intensitySamples(azimuth, inclination).trisXIntensity = c.X
                intensitySamples(azimuth, inclination).trisYIntensity = c.Y
                intensitySamples(azimuth, inclination).trisZIntensity = c.Z
            Next
        Next
        Return intensitySamples
    End Function

    ''' <summary>
    ''' Returns the sampled far-field table, preferring stored measurements and generating new ones
    ''' only when no stored forward measurement is found. Returns Nothing on a database error or a
    ''' failed generation.
    ''' </summary>
    Public Function GetSampledFarFieldIntensity(globalScaling As Single) As RayEngine.stTrisIntensity(,)
        Dim forwardMeas As New SIGMeasurement
        Dim rearwardMeas As New SIGMeasurement

        ' The placeholder objects are replaced (or set to Nothing) by the lookup; a False result
        ' means a database error, not "nothing found".
        If Not getBestExistingFarFieldMeasurement(forwardMeas, rearwardMeas, globalScaling) Then Return Nothing

        Dim sourceFlux As Single = gSourceModel.SourceInfo.ModelLumens
        ' OrElse keeps DatabaseID from being read when no measurement came back; a DatabaseID
        ' equal to its default value is treated as not stored.
        If forwardMeas Is Nothing OrElse forwardMeas.DatabaseID = Nothing Then
            ' Generates both hemispheres with 20,000,000 rays, 3 smooths, a 90° maximum and the
            ' status form shown, using the model's lumens as source flux and this instance's ray
            ' engine.
            If Not generateFFMeasurements(RadarPlotViewEnum.Both, sourceFlux, 20000000, 3, 90, True, forwardMeas, rearwardMeas) Then Return Nothing
        End If

        Dim intensitySamples = getFarFieldIntensitySamples(forwardMeas, rearwardMeas)
        Return intensitySamples

    End Function

#Region "SmoothMeasurementWithSplineFit"


    ''' <summary>
    ''' Copies m into a floating-point measurement and replaces each of its X, Y and Z arrays with a
    ''' spline surface fitted to coarse block averages. SmoothMeasurement passes 12 as the grid
    ''' spacing.
    ''' </summary>
    Private Function SmoothMeasurementWithSplineFit(ByVal m As Measurement, ByVal samplingInterval As Integer) As MeasurementF

        Dim result As New MeasurementF(m)

        Dim tris1 As Single(,) = Nothing
        Dim tris2 As Single(,) = Nothing
        Dim tris3 As Single(,) = Nothing

        tris1 = result.GetTristimulusArray(MeasurementF.TristimlusType.X)
        ' splineFitArray overwrites the returned array element by element and ignores a Nothing
        ' array.
        splineFitArray(tris1, samplingInterval)

        tris2 = result.GetTristimulusArray(MeasurementF.TristimlusType.Y)
        splineFitArray(tris2, samplingInterval)

        tris3 = result.GetTristimulusArray(MeasurementF.TristimlusType.Z)
        splineFitArray(tris3, samplingInterval)

        Return result

    End Function

    ''' <summary>
    ''' Samples a control point every samplingInterval pixels, using the average of a
    ''' samplingInterval-wide elliptical block around it. It fits a spline surface to those points
    ''' over the array's full size and writes the surface back into a, element by element.
    ''' </summary>
    Private Sub splineFitArray(ByVal a As Single(,), ByVal samplingInterval As Integer)

        If a Is Nothing Then Return

        Dim splineFittedData As Double(,)

        Dim i, j As Integer

        ' Grid bounds are the image bounds divided by the interval and rounded, e.g. 360 / 12 =
        ' 30, so 31 points per axis at 0, 12, …, 360, the last landing on the edge pixel.
        Dim ips(CInt(a.GetUpperBound(0) / samplingInterval), CInt(a.GetUpperBound(1) / samplingInterval)) As InterpolationPoint

        ' With an interval of 12 this is 6, so each block spans 6 pixels before to 5 pixels after
        ' its control point.
        Dim halfSamplingInterval As Integer = samplingInterval >> 1 'roughly half the sampling interval rounded down

        For i = 0 To ips.GetUpperBound(0)
            Dim pictureX As Integer = i * samplingInterval
            For j = 0 To ips.GetUpperBound(1)
                Dim pictureY As Integer = j * samplingInterval
                'calc the avg value around grid pt (i,j) which corresponds to 
                'image pt (pictureX, pictureY)
                Dim block As New Rectangle(pictureX - halfSamplingInterval, pictureY - halfSamplingInterval, samplingInterval, samplingInterval)
                Dim avgVal As Single = RadiantCommonCS.UnSafe.GetBlockAvgEllipse(a, block)
                ips(i, j) = New InterpolationPoint(New PointF(pictureX, pictureY), avgVal)
            Next
        Next

        'ok now create the spline surface
        Dim f As New FlatFieldSurfaceSpline
        ' The fit is evaluated over the full original size, e.g. 361×361, so every element of a is
        ' rewritten.
        splineFittedData = f.getSplineFit(ips, New Size(a.GetUpperBound(0) + 1, a.GetUpperBound(1) + 1))

        For i = 0 To splineFittedData.GetUpperBound(0)
            For j = 0 To splineFittedData.GetUpperBound(1)
                ' The Double result is clamped to the Single range before conversion so that very
                ' large fitted values become ±Single.MaxValue instead of infinity.
                a(i, j) = CSng(Math.Max(Math.Min(splineFittedData(i, j), Single.MaxValue), -Single.MaxValue))
            Next
        Next

    End Sub

#End Region

End Class
