Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports RadiantCommon
Imports RadiantCommonCS


''' <summary>
''' Traces rays from the current source model onto a plane DistanceToPlane metres away and sums
''' their X, Y and Z flux per cell. It converts the sums to the chosen illuminance unit, smooths the
''' grids and packages them as a measurement. One instance keeps one ray engine across runs.
''' </summary>
Public Class IllumOnAPlaneGenerator
    '
    '   Purpose:  A class that generates an illuminance on a plane
    '
    '   Revision History:
    '   Date        Reason
    '   08/28/09    Original Code
    Private WithEvents Statusformobj As StatusForm
    Public Event StatusUpdate(ByVal StatusObj As RayStatusEventArg)
    ''' <summary>
    ''' Created once per instance, so range and colour settings carry over between runs. The source
    ''' rotation is put back after each run.
    ''' </summary>
    Private WithEvents mRayEngine As New RayEngine(0)
    Private mCancelRequested As Boolean
    Private mSavedSourceRotation As Vector
    Private mSourceRotationSet As Boolean = False
    Private mShowStatusForm As Boolean
    Private mSourceOffsetZ As Single
    Private mNbrSmooths As Integer
    Private mSourceFlux As Single
    Private mCancelled As Boolean = False
    Private mDistanceToPlane As Single = 2.0F '2 meters
    Private mPlaneResolutionX As Integer = 500
    Private mPlaneResolutionY As Integer = 500
    Private mPlaneWidth As Single = 1.0F '1 meter
    Private mPlaneHeight As Single = 1.0F '1 meter
    Private mIlluminanceUnit As PhotometricUnitType = PhotometricUnitType.IlluminanceLux

    Public Sub New()
        'required to use this class

    End Sub
    Public Sub New(ByVal DistanceToPlane As Single, ByVal PlaneResolutionX As Integer, _
                   ByVal PlaneResolutionY As Integer, ByVal PlaneWidth As Single, _
                   ByVal PlaneHeight As Single, ByVal IlluminanceUnit As PhotometricUnitType)

        '
        '   Purpose:    Constructor with settings
        '
        '   Revision History:
        '   Date        Reason
        '   09/02/09    Original Code
        mDistanceToPlane = DistanceToPlane
        mPlaneResolutionX = PlaneResolutionX
        mPlaneResolutionY = PlaneResolutionY
        mPlaneWidth = PlaneWidth
        mPlaneHeight = PlaneHeight
        mIlluminanceUnit = IlluminanceUnit
    End Sub
    Public Property ShowStatusForm() As Boolean
        '
        '   Purpose:    to show the status form
        '
        '   Revision History:
        '   Date        Reason
        '   08/28/09    Original Code
        Get
            Return mShowStatusForm
        End Get
        Set(ByVal value As Boolean)
            mShowStatusForm = value
        End Set
    End Property

    Public ReadOnly Property RayEngine() As RayEngine
        '
        '   Purpose :   Read only property of ray engine
        '               used for describing source geometry
        '
        '   Revision History:
        '   Date        Reason
        '   09/02/09    Original Code
        Get
            Return mRayEngine
        End Get
    End Property

    Public Property SourceOffsetZ() As Single
        '
        '   Purpose:    to offset the source in the z direction
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mSourceOffsetZ
        End Get
        Set(ByVal value As Single)
            mSourceOffsetZ = value
        End Set
    End Property
    Public Property NbrSmooths() As Integer
        '
        '   Purpose:    to smooth the plane measurement
        '
        '   Revision History:
        '   Date        Reason
        '   09/11/09    Original Code
        Get
            Return mNbrSmooths
        End Get
        Set(ByVal value As Integer)
            mNbrSmooths = value
        End Set
    End Property

    Public Property SourceFlux() As Single
        '
        '   Purpose:    to set the source Flux
        '
        '   Revision History:
        '   Date        Reason
        '   09/03/09    Original Code
        Get
            Return mSourceFlux
        End Get
        Set(ByVal value As Single)
            mSourceFlux = value
        End Set
    End Property


    Public ReadOnly Property Cancelled() As Boolean
        '
        '   Purpose:    to determine if computation was cancelled
        '               Value of true indicates it was cancelled
        '
        '   Revision History:
        '   Date        Reason
        '   09/02/09    Original Code
        Get
            Return mCancelled
        End Get
    End Property

    Public Property DistanceToPlane() As Single
        '
        '   Purpose:    the distance from the light to the 
        '               illuminance plane
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mDistanceToPlane
        End Get
        Set(ByVal value As Single)
            mDistanceToPlane = value
        End Set
    End Property

    Public Property PlaneResolutionX() As Integer
        '
        '   Purpose:    the number of points in the x direction in the
        '               final plane mesurement
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mPlaneResolutionX
        End Get
        Set(ByVal value As Integer)
            mPlaneResolutionX = value
        End Set
    End Property

    Public Property PlaneResolutionY() As Integer
        '
        '   Purpose:    the number of points in the Y direction in the
        '               final plane mesurement
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mPlaneResolutionY
        End Get
        Set(ByVal value As Integer)
            mPlaneResolutionY = value
        End Set
    End Property

    Public Property PlaneWidth() As Single
        '
        '   Purpose:    the width of the Plane
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mPlaneWidth
        End Get
        Set(ByVal value As Single)
            mPlaneWidth = value
        End Set
    End Property

    Public Property PlaneHeight() As Single
        '
        '   Purpose:    the Height of the Plane
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return mPlaneHeight
        End Get
        Set(ByVal value As Single)
            mPlaneHeight = value
        End Set
    End Property

    Public Property IlluminanceUnit() As PhotometricUnitType
        '
        '   Purpose: the unit of the Illuminance
        '
        '   Revision History:
        '   Date        Reason
        '   08/31/09    Original Code
        Get
            Return Me.mIlluminanceUnit
        End Get
        Set(ByVal value As PhotometricUnitType)
            ' only allow units of illuminance
            If value.ToString.StartsWith("Illuminance") = True Then
                Me.mIlluminanceUnit = value
            Else
                Me.mIlluminanceUnit = PhotometricUnitType.IlluminanceLux
            End If
        End Set
    End Property

    ''' <summary>
    ''' IllumMeas is replaced only when a run completes. On cancel or early exit it keeps its
    ''' incoming value, so check Cancelled after the call.
    ''' </summary>
    Public Sub GenerateIllumOnAPlaneMeasurement(ByRef IllumMeas As SIGMeasurement)
        '
        '   Purpose:    To generate the illuminance on a plane measurement
        '
        '   Revision History:
        '   Date        Reason
        '   09/02/09    Original Code
        Dim Meas As New Measurement
        Dim RiImages(6) As RiImageF
        Dim ColorScan As Boolean
        mCancelled = False
        mCancelRequested = False
        '
        '   get the color scan info
        '
        ColorScan = gSourceModel.SourceInfo.ColorScan
        '
        '   Show the forms
        If mShowStatusForm Then
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Statusformobj = New StatusForm
            Statusformobj.Text = My.Resources.GeneratingIlluminanceOnPlanePlotString
            Statusformobj.Show()
        End If
        '
        '   update the status
        UpdateStatus(New RayStatusEventArg("", My.Resources.CalculatingTotalFluxString, 0))
        '
        '   Set the source rotation if the source model is of SIG300 or SIG310 and is currently horizontal
        If (gSourceModel.SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG300 _
            Or gSourceModel.SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG310) _
            And gSourceModel.SourceInfo.SourceOrientation = SourceOrientationEnum.Horizontal Then
            '
            '   set the source rotation
            mSavedSourceRotation = mRayEngine.SourceRotation
            mSourceRotationSet = True
            mRayEngine.SourceRotation = New Vector(0, CSng(Math.PI / 2), 0)
        End If
        ' A cancel clicked during the first status update is honoured here, before any ray work
        ' starts.
        mCancelled = mCancelRequested
        If mCancelled Then
            FinalizeIllumGen()
            Exit Sub
        End If
        '
        '   check to see if gen dimensions are zero
        If mPlaneResolutionX = 0 Or mPlaneResolutionY = 0 Then
            FinalizeIllumGen()
            Exit Sub
        End If

        '
        '   get the center of the Plane
        Dim PlaneCenterX As Integer = mPlaneResolutionX \ 2
        Dim PlaneCenterY As Integer = mPlaneResolutionY \ 2
        '
        '   Get the maximum angle to the plane
        Dim MaxPlaneAngle As Single = CSng(Math.Atan2(Math.Sqrt(mPlaneWidth * mPlaneWidth / 4 + mPlaneHeight * mPlaneHeight / 4), mDistanceToPlane)) * (180 / CSng(Math.PI))
        '
        '   Set the ray dimensions
        Dim Ray As Ray
        Dim NbrRays As Long
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim xpos, ypos As Integer
        ' Cell size in metres and cell area in square metres. Example: 1 m over 500 cells is 0.002
        ' m, so AreaFactor is 4E-06 and dividing by it multiplies each summed flux by 250000.
        Dim PlaneXResolution As Single = mPlaneWidth / mPlaneResolutionX
        Dim PlaneYResolution As Single = mPlaneHeight / mPlaneResolutionY
        Dim AreaFactor As Single = PlaneXResolution * PlaneYResolution
        mRayEngine.CoordinateSystem = RayEngine.CoordinateSystemEnum.RightHanded
        mRayEngine.DistanceUnit = DistanceUnitType.Meter
        ' Rays are generated only out to 2 degrees past the corner angle, over all azimuths.
        ' Enlarging the plane or moving it closer widens this range.
        mRayEngine.SetGenerationRange(0, MaxPlaneAngle + 2, 0, 360)
        If ColorScan Then
            mRayEngine.RayColorType = RayEngine.RayColorTypeEnum.TrisColor
        Else
            mRayEngine.RayColorType = RayEngine.RayColorTypeEnum.TrisY
        End If
        mRayEngine.SourceFlux = mSourceFlux
        ' update the status
        UpdateStatus(New RayStatusEventArg(GetTrisString(mRayEngine.RayColorType), My.Resources.PreparingRaySetString, 0))
        '
        '   initialize the ray engine
        NbrRays = mRayEngine.InitializeBase
        If NbrRays < 0 Then
            FinalizeIllumGen()
            Exit Sub
        End If
        '
        '   Initialize Plane data
        '   The first element in this array is nothing 
        Dim PlaneData As Single()(,)
        ' Indices 1, 2 and 3 hold the X, Y and Z sums, and index 0 is never allocated. Each grid
        ' is (ResolutionX + 1) by (ResolutionY + 1).
        ReDim PlaneData(3)
        For i = 1 To 3
            ReDim PlaneData(i)(mPlaneResolutionX, mPlaneResolutionY)
        Next
        '
        '   Cycle through each ray and update
        '   the illuminance at each point on the plane
        Ray = mRayEngine.GetNextRay
        Dim NbrRayCounter As Integer = 0
        Dim TotalFluxY As Single = 0.0F
        Dim TotalPlaneFluxY As Single = 0.0F
        Do While Not (Ray Is Nothing) And Not mCancelRequested
            If NbrRayCounter Mod 1000 = 0 Then
                UpdateStatus(New RayStatusEventArg(GetTrisString(mRayEngine.RayColorType), _
                        My.Resources.GeneratedString & " " & Format(NbrRayCounter, "#,###,###,###") _
                        & " of " & Format(NbrRays, "#,###,###,###"), _
                        Math.Min(CInt(100 * (NbrRayCounter / NbrRays)), 100)))
            End If
            '
            '   translate ray to illumination plane
         
            Ray.Coordinate.C(0) += -Ray.Coordinate.C(2) * Ray.Direction.C(0) / Ray.Direction.C(2)
            Ray.Coordinate.C(1) += -Ray.Coordinate.C(2) * Ray.Direction.C(1) / Ray.Direction.C(2)
            ' The two lines above slide the ray back along its own direction to z = 0, so rays
            ' leaving different points of the source share one reference plane. Zeroing z here
            ' removes the rounding left by that step.
            Ray.Coordinate.C(2) = 0
            ' Advance by DistanceToPlane along the direction, scaled by its z component. x and y
            ' then land where the ray crosses z = DistanceToPlane, and the z line below ends at
            ' exactly that distance.
            Ray.Coordinate.C(0) += Ray.Direction.C(0) * mDistanceToPlane / Ray.Direction.C(2)
            Ray.Coordinate.C(1) += Ray.Direction.C(1) * mDistanceToPlane / Ray.Direction.C(2)
            Ray.Coordinate.C(2) += Ray.Direction.C(2) * mDistanceToPlane / Ray.Direction.C(2)
            ' Metres map to cell indices about the centre, with x and y negated. Example with
            ' width 1 m and resolution 500: x = 0.5 gives 250 - 250 = 0, x = -0.5 gives 500, and
            ' CInt rounds to the nearest cell.
            xpos = CInt(PlaneCenterX - mPlaneResolutionX * Ray.Coordinate.C(0) / mPlaneWidth)
            ypos = CInt(PlaneCenterY - mPlaneResolutionY * Ray.Coordinate.C(1) / mPlaneHeight)
            ' determine if ray hits the plane
            If xpos >= 0 Then
                If xpos <= mPlaneResolutionX Then
                    If ypos >= 0 Then
                        If ypos <= mPlaneResolutionY Then
                            ' update the intensity
                            PlaneData(2)(xpos, ypos) += Ray.FluxY()
                            '
                            ' add the flux in the X and Z
                            If ColorScan Then
                                PlaneData(1)(xpos, ypos) += Ray.FluxX()
                                PlaneData(3)(xpos, ypos) += Ray.FluxZ()
                            End If
                            ' Only rays landing on the plane add to TotalPlaneFluxY, which the
                            ' notes and settings report as plane flux. It is the raw sum, before
                            ' area and unit conversion.
                            TotalPlaneFluxY += Ray.FluxY()
                        End If
                    End If
                End If
            End If
           
            ' update the ray couinter
            NbrRayCounter += 1
            TotalFluxY += Ray.FluxY()
            ' get the next ray
            Ray = mRayEngine.GetNextRay
        Loop
        If mCancelRequested Then
            mCancelled = True
            FinalizeIllumGen()
            Exit Sub
        End If
        '
        '   convert data to the user defined units
        UpdateStatus(New RayStatusEventArg("", My.Resources.ConvertingToUserIlluminanceUnitsString, 100))
        '
        ' convert the colors
        For i = 0 To PlaneData(2).GetUpperBound(0)
            For j = 0 To PlaneData(2).GetUpperBound(1)
                ' from lumen per Plane element to lumen per meter^2
                For k = 1 To 3
                    ' convert from flux to flux density in lumens or lux
                    PlaneData(k)(i, j) = PlaneData(k)(i, j) / AreaFactor
                    ' convert to the final units
                    PlaneData(k)(i, j) = PlaneData(k)(i, j) * UOM.GetPhotometricConversionFactor(SpectralResponseType.VLambda, PhotometricTermType.IlluminanceEmitted, mIlluminanceUnit)
                Next
            Next
        Next
        '
        '   apply the smoothing filter
        UpdateStatus(New RayStatusEventArg("", My.Resources.ApplyingSmoothingString, 100))
        Dim TempAngle As Single
        '
        '   smoothing dimensions
        Dim SmoothX, SmoothY As Integer
        TempAngle = Math.Min(gSourceModel.SourceInfo.AzimuthXIncDeg, _
                    gSourceModel.SourceInfo.InclinationIncDeg)
        ' Kernel size in cells covers one angular step of the source data, scaled as if the
        ' resolution spanned 2 * MaxPlaneAngle degrees. Example: resolution 500, a 1 degree step
        ' and MaxPlaneAngle 19.47 give CInt(500 / 38.94) = 13, and the cap is 30.
        SmoothX = CInt(mPlaneResolutionX * TempAngle / (2.0F * MaxPlaneAngle))
        SmoothY = CInt(mPlaneResolutionY * TempAngle / (2.0F * MaxPlaneAngle))
        If SmoothX > 30 Then SmoothX = 30
        If SmoothY > 30 Then SmoothY = 30
        For k = 1 To 3
            ' Without a colour scan only the Y grid is filtered and imaged, so RiImages(1) and
            ' RiImages(3) stay Nothing. Slots 0 and 4 to 6 stay Nothing in every case.
            If ColorScan Or k = 2 Then
                ' smooth out the data using a smoothedmedian, because that works better
                PlaneData(k) = ImageProcessUnSafe.MedianFilter(PlaneData(k), New Size(5, 5), New Rectangle(0, 0, mPlaneResolutionX, mPlaneResolutionY), -1)
                '
                ' apply the mean filter multiple times
                For i = 1 To NbrSmooths
                    PlaneData(k) = ImageProcessUnSafe.Smooth(PlaneData(k), New Size(SmoothX, SmoothY), New Rectangle(0, 0, mPlaneResolutionX, mPlaneResolutionY), -1)
                Next
                RiImages(k) = New RiImageF(PlaneData(k))

                ' Scale is the cell size in metres and the centre is the integer centre cell,
                ' matching the mapping used when binning rays.
                RiImages(k).ScaleFactorCol = PlaneXResolution
                RiImages(k).ScaleFactorRow = PlaneYResolution
                RiImages(k).CenterCol = PlaneCenterX
                RiImages(k).CenterRow = PlaneCenterY

            End If
        Next
        '
        ' build the images
        '
        UpdateStatus(New RayStatusEventArg("", My.Resources.BuildingIntensityPlotsString, 100))
        '
        '   Build the confide matrix
        Dim Conf(3, 6) As Single
        Conf(1, 1) = 1.0F
        Conf(2, 2) = 1.0F
        Conf(3, 3) = 1.0F
        Conf(0, 1) = 1.0F
        Conf(0, 2) = 1.0F
        Conf(0, 3) = 1.0F
        Meas.CreateMeasurement(RiImages, Conf)
        '
        '   Set all other values
        IllumMeas = New SIGMeasurement(Meas)
        IllumMeas.CoordinateSystem = MeasurementBase.CoordinateSystemType.SIG
        IllumMeas.Category = SIGMeasurement.CatagoryEnum.IllumOnAPlaneData
        IllumMeas.InclinationAngleDeg = 0
        IllumMeas.PhotometricTerm = PhotometricTermType.IlluminanceEmitted
        IllumMeas.PhotometricUnit = mIlluminanceUnit
        IllumMeas.SpectralResponse = gSourceModel.SourceInfo.SpectralType
        IllumMeas.DistanceUnit = DistanceUnitType.Meter
        IllumMeas.Description = "Illuminance on a Plane"
        ' Pipe-separated key=value pairs written with current-culture ToString, so decimal
        ' separators follow the machine's locale.
        IllumMeas.Notes = "NbrOfRays=" & mRayEngine.NbrOfRaysToGenerate.ToString & _
                            "|PlaneDistanceMeters=" & mDistanceToPlane.ToString & _
                            "|PlaneWidthMeters=" & mPlaneWidth.ToString & _
                            "|PlaneHeightMeters=" & mPlaneHeight.ToString & _
                            "|ResolutionX=" & mPlaneResolutionX.ToString & _
                            "|ResolutionY=" & mPlaneResolutionY.ToString & _
                            "|NbrOfSmooths=" & mNbrSmooths.ToString & _
                            "|Flux=" & TotalPlaneFluxY.ToString
        '
        ' Set the routine settings
        Dim IllumSettings As New IllumOnAPlaneSettings
        ' Convert.ToInt32 throws OverflowException if the engine's ray count lies outside the
        ' Int32 range.
        IllumSettings.NumberOfRays = Convert.ToInt32(mRayEngine.NbrOfRaysToGenerate)
        IllumSettings.NumberOfSmooths = mNbrSmooths
        IllumSettings.PlaneDistance = mDistanceToPlane
        IllumSettings.PlaneFlux = TotalPlaneFluxY
        IllumSettings.PlaneHeight = mPlaneHeight
        IllumSettings.PlaneResolutionX = mPlaneResolutionX
        IllumSettings.PlaneResolutionY = mPlaneResolutionY
        IllumSettings.PlaneWidth = mPlaneWidth
        IllumMeas.IllumOnAPlaneSettings = IllumSettings
        IllumMeas.CalcIntensity()
        FinalizeIllumGen()
    End Sub
    ''' <summary>
    ''' Every exit path ends here. EndRayGen and the cursor reset run only when a status form was
    ''' shown. Clearing Statusformobj makes a repeat call do nothing.
    ''' </summary>
    Private Sub FinalizeIllumGen()
        '
        '   Purpose:    Finish off ray generation
        '
        '   Revision History
        '   Date        Reason
        '   08/28/09    Original Code
        If mSourceRotationSet Then
            ' The property gives the stored angles, which are negated, so they are negated back.
            mRayEngine.SourceRotation = -1 * mSavedSourceRotation
            mSourceRotationSet = False
        End If
        If Not Statusformobj Is Nothing Then
            Statusformobj.Close()
            Statusformobj = Nothing
            mRayEngine.EndRayGen()
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub mRayEngine_UpdatingRayList(ByVal sender As Object, ByVal e As System.EventArgs) Handles mRayEngine.UpdatingRayList
        '
        '   Purpose: To update status when the ray list
        '               is being updated in the ray engine
        '
        '   Revision History:
        '   Date        Reason
        '   08/28/09    Original Code
        UpdateStatus(New RayStatusEventArg("", My.Resources.UpdatingIntermediateRayListString, -1))
    End Sub

    Private Sub Statusformobj_Cancelled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Statusformobj.Cancelled
        '
        '   Purpose:    to tell the routine to break out of the loop
        '               and return
        '
        '   Revision History:
        '   Date        Reason
        '   08/28/09    Original Code
        mCancelRequested = True
        ' The engine is flagged as well, so the cancel reaches it and not only this class's ray
        ' loop.
        mRayEngine.mCancelled = True
    End Sub

    Private Sub UpdateStatus(ByVal StatusObj As RayStatusEventArg)
        '
        '   Purpose:    To update the status
        '
        '   Revision History:
        '   Date        Reason
        '   07/19/07    Original Code
        If mShowStatusForm Then Me.Statusformobj.StatusEvent = StatusObj
        RaiseEvent StatusUpdate(StatusObj)
        ' Pumping messages here lets the status form repaint and raise Cancelled. mCancelRequested
        ' only changes during this call, so the ray loop picks up a cancel at its next 1000-ray
        ' status update.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Snapshot of one run's inputs attached to the result. PlaneFlux is the raw summed Y flux of
    ''' rays that hit the plane, not a converted value.
    ''' </summary>
    Public Class IllumOnAPlaneSettings
        '
        '   Purpose:    A class that holds the 
        '               illum on a plane settings
        '
        '   Revision History
        '   Date        Reason
        '   09/09/09    Original Code
        Private mNumberOfRays As Integer
        Private mNumberOfSmooths As Integer
        Private mPlaneDistance As Single
        Private mPlaneWidth As Single
        Private mPlaneHeight As Single
        Private mPlaneResolutionX As Integer
        Private mPlaneResolutionY As Integer
        Private mPlaneFlux As Double
        Public Property NumberOfRays() As Integer
            Get
                Return mNumberOfRays
            End Get
            Set(ByVal value As Integer)
                mNumberOfRays = value
            End Set
        End Property
        Public Property NumberOfSmooths() As Integer
            '
            '   Purpose:    to smooth the plane measurement
            '
            '   Revision History:
            '   Date        Reason
            '   09/11/09    Original Code
            Get
                Return mNumberOfSmooths
            End Get
            Set(ByVal value As Integer)
                mNumberOfSmooths = value
            End Set
        End Property

        Public Property PlaneDistance() As Single
            '
            '   Purpose:    the distance from the light to the 
            '               illuminance plane
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneDistance
            End Get
            Set(ByVal value As Single)
                mPlaneDistance = value
            End Set
        End Property

       

        Public Property PlaneWidth() As Single
            '
            '   Purpose:    the width of the Plane
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneWidth
            End Get
            Set(ByVal value As Single)
                mPlaneWidth = value
            End Set
        End Property

        Public Property PlaneHeight() As Single
            '
            '   Purpose:    the Height of the Plane
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneHeight
            End Get
            Set(ByVal value As Single)
                mPlaneHeight = value
            End Set
        End Property

        Public Property PlaneResolutionX() As Integer
            '
            '   Purpose:    the number of points in the x direction in the
            '               final plane mesurement
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneResolutionX
            End Get
            Set(ByVal value As Integer)
                mPlaneResolutionX = value
            End Set
        End Property

        Public Property PlaneResolutionY() As Integer
            '
            '   Purpose:    the number of points in the Y direction in the
            '               final plane mesurement
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneResolutionY
            End Get
            Set(ByVal value As Integer)
                mPlaneResolutionY = value
            End Set
        End Property

        '
        '   sum of all the rays interecting the Plane
        Public Property PlaneFlux() As Double
            '
            '   Purpose:    the flux transmitted through the plane
            '
            '   Revision History:
            '   Date        Reason
            '   08/31/09    Original Code
            Get
                Return mPlaneFlux
            End Get
            Set(ByVal value As Double)
                mPlaneFlux = value
            End Set
        End Property
    End Class
End Class
