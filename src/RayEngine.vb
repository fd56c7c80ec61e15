' Turns a scanned light-source model, stored in an SQL Server Compact database, into a stream of
' randomly sampled rays, and also maps incoming rays back to measured flux. RSMOpenAndConnect
' loads the model into the shared gSourceModel and loads or rebuilds the nearest-measurement
' lookup grids. Properties then set the range, flux, colour mode, orientation and origin surface.
' InitializeRaySet checks licensing and calls InitializeBase, which fixes the angular sampling
' grid, the flux per ray and the first queue of ray directions. GetNextRay consumes that queue one
' ray at a time, refilling it band by band through CreateRayQueue and loading each measurement
' image to place the ray's origin. The order open, configure, initialize, then GetNextRay is
' required, because each step reads state the previous one filled.
Option Explicit On 

Imports System.IO
Imports ICSharpCode.SharpZipLib.GZip
Imports RadiantCommon
Imports RadiantCommonCS
Imports RIHWSty
Imports System.Data.SqlServerCe

Partial Public Class RayEngine


    ''' <summary>
    ''' Shared by every instance, so SeedRandom on any engine changes the sequence for all of them.
    ''' It drives ray counts per cell, angles within a cell, pixel choice and jitter, and the
    ''' measurement picked for each ray.
    ''' </summary>
    Friend Shared RandomNumber As New Random
    ''' <summary>
    ''' Shared across instances: both the constructor and ProSourceVersion overwrite it, so the last
    ''' engine created or set decides the value every instance reports.
    ''' </summary>
    Private Shared mProSourceVer As Integer = 0
    ''' <summary>
    ''' GetNextRay mirrors X once for every ray and mirrors it back for LeftHanded output, so only
    ''' right-handed output from SIG models keeps the mirror.
    ''' </summary>
    Public Enum CoordinateSystemEnum
        RightHanded = 0
        LeftHanded = 1
    End Enum


    ''' <summary>
    ''' Chooses how measurement angles become plane rotations in GetNextRay and
    ''' getPlaneRotationMatrix, whether SetGenerationRange mirrors azimuth (SIG only), and whether
    ''' finer analysis steps are used (FPMS and NFMS).
    ''' </summary>
    Public Enum MachineTypes
        Undefined = -1
        SIG = 0
        FPMS = 1
        NFMS = 2
    End Enum

    ''' <summary>
    ''' TrisX, TrisY and TrisZ choose the tristimulus channel used for intensity; TrisColor adds
    ''' per-pixel X and Z flux; Spectral also gives each ray a wavelength. The RayColorType setter
    ''' maps these onto mTristimulusType, with TrisColor and Spectral using Y.
    ''' </summary>
    Public Enum RayColorTypeEnum
        TrisX = 0
        TrisY = 1
        TrisZ = 2
        TrisColor = 3
        Spectral = 4
    End Enum

    ''' <summary>
    ''' Only Measured is ever tested by name; every other value makes the spectral code use the
    ''' global spectrum supplied through SPD_User.
    ''' </summary>
    Public Enum SpectralGenerationMethodEnum
        Measured = 0
        UserSupplied = 1
        BlackBody = 2
        NarrowBand = 3
        StdIlluminant = 4
        UseAttached = 5
    End Enum

    ''' <summary>
    ''' GlobalSPD draws every wavelength from one distribution; AdjustByViewAngle rebuilds that
    ''' distribution whenever a new measurement image is loaded; AdjustByEmmisionLocation matches a
    ''' distribution to each pixel's colour and caches the results in mSPDQueue.
    ''' </summary>
    Public Enum SpectralAdjustmentMethodEnum
        GlobalSPD = 0
        AdjustByViewAngle = 1
        AdjustByEmmisionLocation = 2
    End Enum


    ''' <summary>
    ''' Read by ModifyRayOrigin: each value slides a ray's origin along its own line onto an axis,
    ''' plane, cylinder, sphere or box. Undefined makes GetNextRay skip that step, leaving the
    ''' origin where the measurement plane put it.
    ''' </summary>
    Public Enum RayOriginationMethodEnum
        Undefined = 0
        ClosestToAxisX = 1
        ClosestToAxisY = 2
        ClosestToAxisZ = 3
        OnSphereSurface = 4
        OnXCylinderSurface = 5
        OnYCylinderSurface = 6
        OnZCylinderSurface = 7
        OnXPlane = 8
        OnYPlane = 9
        OnZPlane = 10
        OnBoxSurface = 11
    End Enum


    Private Structure PixelSumStructure
        Dim PixelSum As UInteger
        Dim PixelNbr As Integer
    End Structure

    ''' <summary>
    ''' One far-field sample holding the three tristimulus intensities; GetSampledFarFieldIntensity
    ''' returns a 2-D array of these.
    ''' </summary>
    Public Structure stTrisIntensity
        Public trisXIntensity As Single
        Public trisYIntensity As Single
        Public trisZIntensity As Single
    End Structure

    ''' <summary>
    ''' Raised by GetNextRay just before it builds the next batch of ray directions, which can take
    ''' noticeable time.
    ''' </summary>
    Public Event UpdatingRayList(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised by InitRayTraceLUT only when it rebuilds the lookup grids from the measurements, not
    ''' when stored grids are reloaded.
    ''' </summary>
    Public Event UpdatingLUT(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised after freshly built lookup grids have been written back to the database.
    ''' </summary>
    Public Event LUTInitialized(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Holds the user range in degrees from SetGenerationRange plus everything
    ''' CalculateAnalysisRangeInfo and CalculateAnalysisRatio derive from it; the constructor's
    ''' defaults cover the whole sphere.
    ''' </summary>
    Private mRange As New AnalysisRangeStructure

    ''' <summary>
    ''' Measurement directions and intensities keyed by measurement ID. BuildMeasurementList
    ''' replaces it, RotateSource rotates its directions in place, and the nearest-neighbour and
    ''' reverse-tracing code read it.
    ''' </summary>
    Friend mMeasurementList As New Dictionary(Of UShort, MeasurementDirection)


    ''' <summary>
    ''' Current batch of ray directions, each tied to a measurement ID; mRayIndex is the next entry
    ''' GetNextRay will consume and is reset to 0 whenever CreateRayQueue builds a batch.
    ''' </summary>
    Private mRayQueue As New List(Of RayDirection)
    Private mRayIndex As Integer
    ''' <summary>
    ''' ID of the measurement image now held in mCurrentMeasurement. InitializeBase sets it to
    ''' UInt32.MaxValue, which no queue entry can carry because IDs are stored as UShort, so the
    ''' first ray always loads an image.
    ''' </summary>
    Private mCurrentDatabaseID As UInteger
    ''' <summary>
    ''' All four start as RotationX(0.0) and are rebuilt together by the SourceRotation setter;
    ''' until that setter runs they leave vectors unchanged.
    ''' </summary>
    Private mRotationMatrixLeftHanded As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(0.0)
    Private mRotationMatrixRightHanded As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(0.0)
    Private mRotationMatrixRightHandedOpposite As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(0.0)
    Private mRotationMatrixLeftHandedOpposite As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(0.0)
    ''' <summary>
    ''' The measurement image rays are currently drawn from; replaced whenever the queue reaches a
    ''' ray with a different measurement ID.
    ''' </summary>
    Private mCurrentMeasurement As SIGMeasurement = New SIGMeasurement
    ''' <summary>
    ''' Cumulative pixel weights for the current image, built by CreateImportanceWeghtedArray and
    ''' binary-searched by GetPixelNbr so pixels are picked in proportion to their brightness.
    ''' </summary>
    Private mPixelSum() As UnSafe.PixelSumStructure
    ''' <summary>
    ''' Scratch direction assigned before intensity lookups; GetNearestNeighborIntensity weights its
    ''' candidates against this field, so callers must set it before calling.
    ''' </summary>
    Private mCurrentDirection As Vector
    ''' <summary>
    ''' Resampled intensity grid over azimuth (columns) and inclination (rows). After it is built
    ''' its scale factors are converted to radians per cell, which GetInterpolatedIntensity and the
    ''' reverse ray tracers assume.
    ''' </summary>
    Private mRectMeasurement As MeasurementF
    Private Bilinear As New RadiantCommon.Interpolation.Linear
    ''' <summary>
    ''' Next inclination band CreateRayQueue will fill. Generation is split into batches, and this
    ''' index carries the position from one batch to the next; InitializeBase resets it to 0.
    ''' </summary>
    Private mNextInclinationStepToCreate As Integer
    ''' <summary>
    ''' Distribution wavelengths are drawn from under GlobalSPD and AdjustByViewAngle; set by
    ''' SPD_User or rebuilt per measurement image in GetNextRay.
    ''' </summary>
    Dim mSpectralPowerDistribution As SpectralPowerDistribution
    ''' <summary>
    ''' Global spectrum from SPD_User; when no measured spectrum is used it is transformed to match
    ''' image or pixel colours.
    ''' </summary>
    Dim mSpectrometerMeasurementGlobal As SpectrometerMeasurement
    ''' <summary>
    ''' Channel used for intensity lookups, set by the RayColorType setter; CalculateTotalFlux
    ''' forces it to Y as a side effect.
    ''' </summary>
    Private mTristimulusType As MeasurementBase.TristimlusType
    ''' <summary>
    ''' Distributions built for AdjustByEmmisionLocation and matched by colour in
    ''' SelectWavelengthFromModifiedSpectrum; cleared each time a new image is loaded and capped at
    ''' 500 entries.
    ''' </summary>
    Dim mSPDQueue As New List(Of SpectralPowerDistribution)

    ''' <summary>
    ''' Largest colour distance (DeltaUV) at which a cached distribution is reused for a ray; beyond
    ''' it a new one is transformed. It is also the tolerance handed to TransformSPD.
    ''' </summary>
    Public Property SpectralDUVTolerance() As Single = 0.003

    ''' <summary>
    ''' Flux histogram per nanometre starting at 380. InitializeBase sizes it to 401 bins (380 to
    ''' 780) for spectral runs on SPD models, and GetNextRay adds each ray's flux to the bin of its
    ''' wavelength.
    ''' </summary>
    Private IntegratedSPD() As Double
    ''' <summary>
    ''' Per-channel factors of 1 and an empty gray-level buffer, both handed to
    ''' CreateBitmapTrueColor by GetMeasurementImage.
    ''' </summary>
    Dim RGBFactor() As Single = {1, 1, 1}
    Dim GrayLevelArray(,) As Byte = New Byte(-1, -1) {}
    ''' <summary>
    ''' Exposes the grid built by InitializeBase or the reverse tracers; Nothing until one of them
    ''' has run.
    ''' </summary>
    Public Function RectangularMeasurement() As MeasurementF
        Return mRectMeasurement
    End Function
    ''' <summary>
    ''' String wrapper over the shared version number; the setter uses CInt, so a non-numeric string
    ''' throws.
    ''' </summary>
    Public Property ProSourceVersion() As String
        Get
            Return mProSourceVer.ToString
        End Get
        Set(ByVal ProVersion As String)
            mProSourceVer = CInt(ProVersion)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing unless the model's spectral type is SPD. The two adjusted methods report the
    ''' histogram GetNextRay has accumulated so far, so the result grows as rays are produced;
    ''' GlobalSPD returns the stored global spectrum.
    ''' </summary>
    Public Function GetIntegratedSPD() As SpectrometerMeasurement

        If gSourceModel.SourceInfo.SpectralType <> SpectralResponseType.SPD Then
            Return Nothing
        End If

        Select Case mSpectralAdjustmentMethod
            Case SpectralAdjustmentMethodEnum.AdjustByEmmisionLocation, SpectralAdjustmentMethodEnum.AdjustByViewAngle
                Return New SpectrometerMeasurement(IntegratedSPD, 380, 780)
            Case SpectralAdjustmentMethodEnum.GlobalSPD
                Return mSpectrometerMeasurementGlobal
            Case Else
                Return Nothing
        End Select


    End Function

    ''' <summary>
    ''' Read only by the three cylinder origin methods, which pull origins back to the end-cap
    ''' limits along the cylinder axis when this is True.
    ''' </summary>
    Public Property UseCylindricalEndCaps() As Boolean
        Get
            Return mUseCylindricalEndCaps
        End Get
        Set(ByVal NewValue As Boolean)
            mUseCylindricalEndCaps = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Face positions for OnBoxSurface; the defaults of ±999 make a large cube. InitializeBase
    ''' derives the box centre from these, so set them before initializing.
    ''' </summary>
    Public Property BoundingBoxLowerLimitX() As Single
        Get
            Return mBoundingBoxLowerLimitX
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxLowerLimitX = NewValue
        End Set
    End Property

    Public Property BoundingBoxLowerLimitY() As Single
        Get
            Return mBoundingBoxLowerLimitY
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxLowerLimitY = NewValue
        End Set
    End Property

    Public Property BoundingBoxLowerLimitZ() As Single
        Get
            Return mBoundingBoxLowerLimitZ
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxLowerLimitZ = NewValue
        End Set
    End Property

    Public Property BoundingBoxUpperLimitX() As Single
        Get
            Return mBoundingBoxUpperLimitX
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxUpperLimitX = NewValue
        End Set
    End Property

    Public Property BoundingBoxUpperLimitY() As Single
        Get
            Return mBoundingBoxUpperLimitY
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxUpperLimitY = NewValue
        End Set
    End Property

    Public Property BoundingBoxUpperLimitZ() As Single
        Get
            Return mBoundingBoxUpperLimitZ
        End Get
        Set(ByVal NewValue As Single)
            mBoundingBoxUpperLimitZ = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Limits along whichever axis the chosen cylinder uses, applied only when
    ''' UseCylindricalEndCaps is True.
    ''' </summary>
    Public Property CylindricalEndCapLowerLimit() As Single
        Get
            Return mCylindricalEndCapLowerLimit
        End Get
        Set(ByVal NewValue As Single)
            mCylindricalEndCapLowerLimit = NewValue
        End Set
    End Property

    Public Property CylindricalEndCapUpperLimit() As Single
        Get
            Return mCylindricalEndCapUpperLimit
        End Get
        Set(ByVal NewValue As Single)
            mCylindricalEndCapUpperLimit = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Name of the file last opened by RSMOpenAndConnect; empty until then.
    ''' </summary>
    Public ReadOnly Property RSM_FileName() As String
        Get
            Return mDatabaseName
        End Get
    End Property

    ''' <summary>
    ''' A blank name with a model already loaded only closes its connection. Otherwise a new model
    ''' replaces the shared gSourceModel, the flux is reset to the measured value, initialization is
    ''' cleared, the database updater runs and the lookup grids are reloaded or rebuilt, so any
    ''' earlier InitializeRaySet must be repeated.
    ''' </summary>
    Public Sub RSMOpenAndConnect(ByVal rsmFileName As String, ByVal conn As System.Data.SqlServerCe.SqlCeConnection)

        If Not gSourceModel Is Nothing AndAlso rsmFileName = "" Then
            If gSourceModel.connection.State = ConnectionState.Open Then
                gSourceModel.connection.Close()
            End If
            Exit Sub
        End If

        ' With a blank name this is reached only when no model exists yet, and the missing file
        ' raises the exception.
        If Not My.Computer.FileSystem.FileExists(rsmFileName) Then
            Throw New ApplicationException(My.Resources.Resources.RSMFileDoesNotExistMessage)
        End If
        gSourceModel = New SourceModelClass
        ' A caller-supplied connection is reused rather than a new one created, which
        ' GenerateCRIRadarPlots relies on when it reopens the same file.
        If Not conn Is Nothing Then
            gSourceModel.connection = conn
        Else
            ' Opens the file encrypted, in shared read mode, with a raised size limit.
            gSourceModel.connection = New System.Data.SqlServerCe.SqlCeConnection("Max Database Size=4090;Data Source=" & rsmFileName & _
                                                     ";Password=YOUR_DB_PASSWORD;Encrypt=TRUE;File Mode=Shared Read")
        End If
        gSourceModel.ConnecttoDB(rsmFileName, gSourceModel.connection)
        ' Any flux set earlier through SourceFlux is replaced by the model's measured lumens, so
        ' set SourceFlux after opening.
        mSourceFlux = MeasuredFlux
        ' GetNextRay refuses to run until InitializeRaySet is called again for the new model.
        mInitialized = False
        mDatabaseName = rsmFileName
        ' Runs before the lookup grids are handled, because InitRayTraceLUT reads and writes
        ' measurement rows in this same database.
        DatabaseUpdate.DBUpdater.Update(gSourceModel.connection)
        ' Clearing defeats InitRayTraceLUT's in-memory shortcut, so grids from a previous file are
        ' never reused.
        RayTraceLUTList.Clear()
        InitRayTraceLUT()
    End Sub

    Public Property OutputFileName() As String
        Get
            Return mOutputFileName
        End Get
        Set(ByVal NewFileName As String)
            ' Rejects empty names and names whose directory does not exist; a bare file name with
            ' no directory part is rejected too.
            If String.IsNullOrEmpty(NewFileName) OrElse Not My.Computer.FileSystem.DirectoryExists(Path.GetDirectoryName(NewFileName)) Then
                Throw New ApplicationException(My.Resources.Resources.DirectoryOfOutputFileDoesNotExistMessage)
            End If
            mOutputFileName = NewFileName
        End Set
    End Property

    ''' <summary>
    ''' Requested ray count; CalculateAnalysisRatio turns it into rays per unit flux and flux per
    ''' ray, so change it before InitializeRaySet.
    ''' </summary>
    Public Property NbrOfRaysToGenerate() As Long
        Get
            Return mNbrOfRaysToGenerate
        End Get
        Set(ByVal NewValue As Long)
            mNbrOfRaysToGenerate = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Set by InitializeBase: the exact queue size when the first batch already covers every band,
    ''' otherwise the requested count.
    ''' </summary>
    Public ReadOnly Property NbrOfRaysExpectedtoGenerate() As Long
        Get
            Return mNbrOfRaysExpectedtoGenerate
        End Get
    End Property

    ''' <summary>
    ''' Incremented by GetNextRay and reset by InitializeBase; it can differ from the expected count
    ''' because each cell's ray count is rounded randomly.
    ''' </summary>
    Public ReadOnly Property NbrOfRaysActuallyGenerated() As Long
        Get
            Return mNbrOfRaysActuallyGenerated
        End Get
    End Property


    ''' <summary>
    ''' Stored only; GetNextRay, SelectWavelengthFromModifiedSpectrum and MeasuredFluxInWatts test
    ''' it against Measured.
    ''' </summary>
    Public Property SpectralGenerationMethod() As SpectralGenerationMethodEnum
        Get
            Return mSpectralGenerationMethod
        End Get
        Set(ByVal SpectralGenMeth As SpectralGenerationMethodEnum)
            mSpectralGenerationMethod = SpectralGenMeth
        End Set
    End Property

    ''' <summary>
    ''' Read by InitializeBase to decide on colour rays and by GetNextRay for every spectral ray;
    ''' change it before initializing.
    ''' </summary>
    Public Property SpectralAdjustmentMethod() As SpectralAdjustmentMethodEnum
        Get
            Return mSpectralAdjustmentMethod
        End Get
        Set(ByVal SPDAdjustMeth As SpectralAdjustmentMethodEnum)
            mSpectralAdjustmentMethod = SPDAdjustMeth
        End Set
    End Property

    Public ReadOnly Property ColorScan() As Boolean
        Get
            Return gSourceModel.SourceInfo.ColorScan
        End Get
    End Property

    Public ReadOnly Property SpectralDataIncluded() As Boolean
        Get
            Return gSourceModel.SourceInfo.SpectralMeasurementIncluded
        End Get
    End Property

    ''' <summary>
    ''' Reads the date of the first row returned; with no rows, Nothing becomes the default Date
    ''' value.
    ''' </summary>
    Public ReadOnly Property DateScanned() As Date
        Get
            Dim dt As MeasurementDataSet.MeasurementDataTable

            dt = gSourceModel.gMeasurementTA.GetMeasurementDateTime
            If dt.Count > 0 Then
                Dim dr As MeasurementDataSet.MeasurementRow = dt.Rows(0)
                Return dr.MeasurementDateTime
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property NumberOfMeasurements() As Integer
        Get
            Return gSourceModel.SourceInfo.NumMeasurement
        End Get
    End Property

    ''' <summary>
    ''' Set WavelengthMin and WavelengthMax first, since the setter builds the distribution with the
    ''' limits current at that moment. The value must not be Nothing, because it is cloned.
    ''' </summary>
    Public Property SPD_User() As SpectrometerMeasurement
        Get
            Return mSpectrometerMeasurementGlobal
        End Get
        Set(ByVal NewSPD As SpectrometerMeasurement)
            mSpectrometerMeasurementGlobal = NewSPD.Clone
            mSpectralPowerDistribution = New SpectralPowerDistribution(mSpectrometerMeasurementGlobal, WavelengthMin, WavelengthMax)
        End Set
    End Property


    ''' <summary>
    ''' Also updates mTristimulusType so intensity lookups follow the chosen channel; TrisColor and
    ''' Spectral fall back to Y.
    ''' </summary>
    Public Property RayColorType() As RayColorTypeEnum
        Get
            Return mRayColorType
        End Get
        Set(ByVal NewColorType As RayColorTypeEnum)
            mRayColorType = NewColorType
            Select Case mRayColorType
                Case RayColorTypeEnum.TrisX
                    mTristimulusType = MeasurementBase.TristimlusType.X
                Case RayColorTypeEnum.TrisY
                    mTristimulusType = MeasurementBase.TristimlusType.Y
                Case RayColorTypeEnum.TrisZ
                    mTristimulusType = MeasurementBase.TristimlusType.Z
                Case Else
                    mTristimulusType = MeasurementBase.TristimlusType.Y
            End Select
        End Set
    End Property


    ''' <summary>
    ''' Only the final X mirror in GetNextRay depends on this setting.
    ''' </summary>
    Public Property CoordinateSystem() As CoordinateSystemEnum
        Get
            Return mCoordinateSystem
        End Get
        Set(ByVal NewCoordinateSystem As CoordinateSystemEnum)
            mCoordinateSystem = NewCoordinateSystem
        End Set
    End Property


    Public Property DistanceUnit() As RadiantCommon.DistanceUnitType
        Get
            Return mDistanceUnit
        End Get
        Set(ByVal NewValue As RadiantCommon.DistanceUnitType)
            mDistanceUnit = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Chooses the surface ModifyRayOrigin moves each ray's origin onto; Undefined skips that step
    ''' entirely.
    ''' </summary>
    Public Property RayOriginationMethod() As RayOriginationMethodEnum
        Get
            Return mRayOriginationMethod
        End Get
        Set(ByVal NewValue As RayOriginationMethodEnum)
            mRayOriginationMethod = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Radius used by the cylinder and sphere origin methods, compared against origins after
    ''' rotation and scaling.
    ''' </summary>
    Public Property RayOriginationRadius() As Single
        Get
            Return mRayOriginationRadius
        End Get
        Set(ByVal Newvalue As Single)
            mRayOriginationRadius = Newvalue
        End Set
    End Property

    ''' <summary>
    ''' Added to every ray origin as the last geometric step in GetNextRay, after rotation, scaling
    ''' and origin modification.
    ''' </summary>
    Public Property SourceTranslation() As Vector
        Get
            Return mSourceTranslation
        End Get
        Set(ByVal NewValue As Vector)
            mSourceTranslation = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Stores the negated angles, so the getter returns the opposite sign of what was set, and all
    ''' four matrices are built from those stored values. mSourceIsRotated becomes True when any
    ''' component is non-zero.
    ''' </summary>
    Public Property SourceRotation() As Vector
        Get
            Return mSourceRotation
        End Get
        Set(ByVal NewValue As Vector)
            mSourceRotation = New Vector(-NewValue.C(0), -NewValue.C(1), -NewValue.C(2))
            ' Composed Z, then Y, then X as written; the right-handed form on the next line
            ' differs only in the sign of the X angle.
            mRotationMatrixLeftHanded = New RotationZ(mSourceRotation.C(2)) * New RotationY(mSourceRotation.C(1)) * New RotationX(mSourceRotation.C(0))
            mRotationMatrixRightHanded = New RotationZ(mSourceRotation.C(2)) * New RotationY(mSourceRotation.C(1)) * New RotationX(-mSourceRotation.C(0))
            ' Reverses the order and negates every angle of the right-handed matrix, making it
            ' that matrix's inverse; GetNextRay and RotateRectangularMatrix rely on this to move
            ' into the unrotated source frame and back.
            mRotationMatrixRightHandedOpposite = New RotationX(mSourceRotation.C(0)) * New RotationY(-mSourceRotation.C(1)) * New RotationZ(-mSourceRotation.C(2))
            mRotationMatrixLeftHandedOpposite = New RotationZ(-mSourceRotation.C(2)) * New RotationY(-mSourceRotation.C(1)) * New RotationX(-mSourceRotation.C(0))
            If mSourceRotation.C(0) <> 0.0 Or mSourceRotation.C(1) <> 0.0 Or mSourceRotation.C(2) <> 0.0 Then
                mSourceIsRotated = True
            Else
                mSourceIsRotated = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Per-axis factors applied to each ray origin in GetNextRay after it has been rotated into
    ''' place; the direction is recomputed afterwards, so it follows the scaled origin.
    ''' </summary>
    Public Property SourceScale() As Vector
        Get
            Return mSourceScale
        End Get
        Set(ByVal NewVector As Vector)
            mSourceScale = NewVector
        End Set
    End Property

    ''' <summary>
    ''' Total flux spread over the whole sphere; only the share inside the range is carried by the
    ''' generated rays.
    ''' </summary>
    Public Property SourceFlux() As Single
        Get
            Return mSourceFlux
        End Get
        Set(ByVal NewFlux As Single)
            mSourceFlux = NewFlux
        End Set
    End Property

    ''' <summary>
    ''' Limits passed to every SpectralPowerDistribution built here; the defaults exclude no
    ''' wavelength.
    ''' </summary>
    Public Property WavelengthMin() As Single = 0.0F
    Public Property WavelengthMax() As Single = 1.0E+20F


    ''' <summary>
    ''' Requires a loaded model. Inclination is clamped to 0–180°, azimuth start to 0–360° and end
    ''' to 0–720°, with the span capped at 360°. For SIG models the azimuth bounds become 180° minus
    ''' each other, and both move up 360° if either is negative: 0–90 becomes 90–180, while 90–270
    ''' becomes −90–90 and then 270–450.
    ''' </summary>
    Public Sub SetGenerationRange(ByVal InclinationBeg As Single, ByVal InclinationEnd As Single, ByVal AzimuthXBeg As Single, ByVal AzimuthXEnd As Single)
        mRange.InclinationBegDeg = Math.Max(Math.Min(InclinationBeg, 180.0F), 0.0F)
        mRange.InclinationEndDeg = Math.Max(Math.Min(InclinationEnd, 180.0F), 0.0F)
        mRange.AzimuthXBegDeg = Math.Max(Math.Min(AzimuthXBeg, 360.0F), 0.0F)
        mRange.AzimuthXEndDeg = Math.Max(Math.Min(AzimuthXEnd, 720.0F), 0.0F)
        ' Example: 100 to 500 passes clamping with a 400° span, so the end becomes 460.
        If (mRange.AzimuthXEndDeg - mRange.AzimuthXBegDeg) > 360.0F Then
            mRange.AzimuthXEndDeg = mRange.AzimuthXBegDeg + 360.0F
        End If
        If gSourceModel.SourceInfo.MachineType = MachineTypes.SIG Then
            Dim tmpAzimuthXBeg, tmpAzimuthXEnd As Single
            tmpAzimuthXEnd = 180.0F - mRange.AzimuthXBegDeg
            tmpAzimuthXBeg = 180.0F - mRange.AzimuthXEndDeg
            If tmpAzimuthXBeg < 0 OrElse tmpAzimuthXEnd < 0 Then
                tmpAzimuthXBeg += 360.0F
                tmpAzimuthXEnd += 360.0F
            End If
            mRange.AzimuthXBegDeg = tmpAzimuthXBeg
            mRange.AzimuthXEndDeg = tmpAzimuthXEnd
        End If
        ' Checked after clamping and mirroring, so an end clamped below its start still throws.
        If mRange.InclinationBegDeg > mRange.InclinationEndDeg Then
            Throw New ApplicationException(My.Resources.Resources.AzimuthBegCannotBeGreaterThanAzimuthEndMessage)
        End If
        If mRange.AzimuthXBegDeg > mRange.AzimuthXEndDeg Then
            Throw New ApplicationException(My.Resources.Resources.PolarBegCannotBeGreaterThanPolarEndMessage)
        End If

    End Sub


    Public ReadOnly Property InclinationBegDeg() As Single
        Get
            Return mRange.InclinationBegDeg
        End Get
    End Property


    Public ReadOnly Property InclinationEndDeg() As Single
        Get
            Return mRange.InclinationEndDeg
        End Get
    End Property


    Public ReadOnly Property AzimuthXBegDeg() As Single
        Get
            Return mRange.AzimuthXBegDeg
        End Get
    End Property

    Public ReadOnly Property AzimuthXEndDeg() As Single
        Get
            Return mRange.AzimuthXEndDeg
        End Get
    End Property

    ''' <summary>
    ''' Flux carried by the rays of the chosen range; meaningful only after InitializeRaySet has
    ''' computed AnalyzedRatio.
    ''' </summary>
    Public ReadOnly Property RaySetFlux() As Single
        Get
            Return mRange.AnalyzedRatio * mRange.SourceFlux
        End Get
    End Property

    ''' <summary>
    ''' Model lumens as stored in the source info, independent of SourceFlux.
    ''' </summary>
    Public ReadOnly Property MeasuredFlux() As Single
        Get
            Return gSourceModel.SourceInfo.ModelLumens
        End Get
    End Property

    ''' <summary>
    ''' Converts model lumens to watts with a luminous efficacy taken from the stored integrated
    ''' spectrum (Measured, with spectra present) or else from the current distribution. A missing
    ''' row, any read failure or a zero efficacy returns 0. Example: 1000 lm at 250 lm/W gives 4 W.
    ''' Trichromatic models return lumens unchanged.
    ''' </summary>
    Public ReadOnly Property MeasuredFluxInWatts() As Single
        Get
            Dim spectrometerInfo As Single
            Dim powerDistribution As SpectralPowerDistribution
            If SpectralType = SpectralResponseType.Trichromatic Then
                Return MeasuredFlux
            End If

            If SpectralGenerationMethod = SpectralGenerationMethodEnum.Measured AndAlso gSourceModel.SourceInfo.SpectralMeasurementIncluded Then
                Try
                    Dim dt As MeasurementDataSet.MeasurementDataTable = gSourceModel.gMeasurementTA.GetIntegratedSpectrum

                    If Not dt Is Nothing AndAlso dt.Rows.Count <> 0 Then
                        Dim dr As MeasurementDataSet.MeasurementRow = dt.Item(0)

                        Dim specMeas As New SpectrometerMeasurement
                        ' The spectrum is stored compressed; the stored wavelength count and range
                        ' are needed to unpack it.
                        specMeas.SetIrradianceArray(CompressedFormat.SpectrometerMeasurementCompressedFormat, dr.SpecIrradiance, dr.SpecNbrWaveLengths, dr.SpecWavelengthBeg, dr.SpecWavelengthEnd)
                        specMeas.ExposureTime = dr.SpecExposureTime
                        specMeas.MeasurementDateTime = dr.SpecMeasurementDateTime
                        specMeas.SaturationLevel = dr.SpecSaturationLevel
                        specMeas.UOM = dr.SpecUOM
                        specMeas.UOMQuantity = dr.SpecUOMQuantity

                        powerDistribution = New SpectralPowerDistribution(specMeas, dr.SpecWavelengthBeg, dr.SpecWavelengthEnd)
                        spectrometerInfo = powerDistribution.LumensPerWatts
                    Else
                        spectrometerInfo = 0
                    End If
                Catch ex As Exception
                    spectrometerInfo = 0
                End Try
            ElseIf Not mSpectralPowerDistribution Is Nothing Then
                spectrometerInfo = mSpectralPowerDistribution.LumensPerWatts
            Else
                Return 0.0
            End If

            If spectrometerInfo = 0 Then
                Return 0
            End If
            Return gSourceModel.SourceInfo.ModelLumens / spectrometerInfo
        End Get
    End Property

    Public ReadOnly Property SpectralType() As SpectralResponseType
        Get
            Return gSourceModel.SourceInfo.SpectralType
        End Get
    End Property

    Public ReadOnly Property RatedFlux() As Single
        Get
            Return gSourceModel.SourceInfo.RatedLumens
        End Get
    End Property

    ''' <summary>
    ''' When True, origin methods that find no intersection zero the ray's flux instead of leaving
    ''' the origin at their fallback point.
    ''' </summary>
    Public Property SetRayIntensityZeroIfOutside() As Boolean
        Get
            Return mSetRayIntensityZeroIfOutside
        End Get
        Set(value As Boolean)
            mSetRayIntensityZeroIfOutside = value
        End Set
    End Property

    ''' <summary>
    ''' InitializeRaySet runs its license checks for standard models only when this value differs
    ''' from a fixed name.
    ''' </summary>
    Public Property ApplicationName() As String


    Dim mSourceFlux As Single
    Dim mMeasurementHandler As MeasurementHandler
    Dim mRayOriginationMethod As RayOriginationMethodEnum
    Dim mRayOriginationRadius As Single
    Dim mDistanceUnit As RadiantCommon.DistanceUnitType
    Dim mUseCylindricalEndCaps As Boolean
    Dim mBoundingBoxLowerLimitX As Single = -999.0F
    Dim mBoundingBoxLowerLimitY As Single = -999.0F
    Dim mBoundingBoxLowerLimitZ As Single = -999.0F
    Dim mBoundingBoxUpperLimitX As Single = 999.0F
    Dim mBoundingBoxUpperLimitY As Single = 999.0F
    Dim mBoundingBoxUpperLimitZ As Single = 999.0F
    ''' <summary>
    ''' Box centre, computed by InitializeBase for OnBoxSurface and used when a ray misses every
    ''' face.
    ''' </summary>
    Dim mBoundingBoxCenterX As Single
    Dim mBoundingBoxCenterY As Single
    Dim mBoundingBoxCenterZ As Single
    Dim mCylindricalEndCapLowerLimit As Single = -999.0F
    Dim mCylindricalEndCapUpperLimit As Single = 999.0F
    Dim mDatabaseName As String = ""
    Dim mOutputFileName As String = ""
    ''' <summary>
    ''' Camera distance in the ray distance unit; GetNextRay aims each ray from its origin toward
    ''' the point at this distance along the sampled direction.
    ''' </summary>
    Dim mCameraDistance As Single
    Dim mCameraDistanceSquared As Single
    Dim mNbrOfRaysToGenerate As Long
    Dim mNbrOfRaysExpectedtoGenerate As Long = 0
    Dim mNbrOfRaysActuallyGenerated As Long = 0
    Dim mSpectralGenerationMethod As SpectralGenerationMethodEnum
    Dim mSpectralAdjustmentMethod As SpectralAdjustmentMethodEnum
    Dim mRayColorType As RayColorTypeEnum
    Dim mCoordinateSystem As CoordinateSystemEnum
    Dim mSourceTranslation As Vector
    Dim mSourceRotation As Vector
    Dim mSourceIsRotated As Boolean
    Dim mSourceScale As Vector
    Dim mSetRayIntensityZeroIfOutside As Boolean
    ''' <summary>
    ''' GetNextRay refuses to run until InitializeBase sets this; opening a file, EndRayGen and
    ''' failed license checks clear it.
    ''' </summary>
    Dim mInitialized As Boolean = False
    ''' <summary>
    ''' Set only by the status form's cancel event.
    ''' </summary>
    Dim mTotalSpectrumCancelled As Boolean

    ''' <summary>
    ''' Checked after every ray while a queue is built; a cancel clears the partial queue.
    ''' </summary>
    Friend mCancelled As Boolean = False
    Friend useLinearInterpolationToFillSparseRegions As Boolean = True

    ''' <summary>
    ''' Number of measurement images ReverseRayTracing keeps cached.
    ''' </summary>
    Private mRRTBufferSize As Integer = 50

    ''' <summary>
    ''' Least-recently-used cache keyed by measurement ID: a hit is removed and re-added at the end,
    ''' and when full the entry at index 0, the oldest, is evicted.
    ''' </summary>
    Private MeasurementLUT As Specialized.OrderedDictionary
    ''' <summary>
    ''' Seven grids indexed (azimuth step, inclination step); grid k holds the ID of the k-th
    ''' nearest measurement to that direction, grid 0 the nearest.
    ''' </summary>
    Private RayTraceLUTList As New List(Of UInt16(,))
    ''' <summary>
    ''' Grid spacing in degrees, set by InitRayTraceLUT; every lookup divides angles by these two
    ''' values, so the grids must be initialized before any lookup.
    ''' </summary>
    Private InclinationDegreeStep As Double = 0
    Private AzimuthDegreeStep As Double = 0

    ''' <summary>
    ''' A direction tagged with the measurement it came from, built from spherical angles or from
    ''' Cartesian components, so InitRayTraceLUT can map the nearest directions back to IDs.
    ''' </summary>
    Private Class RayTraceVector
        Inherits RadiantCommon.Vector
        Public Sub New(ByVal Inclination As Single, ByVal Azimuth As Single, ByVal MeasID As Integer)
            MyBase.New(Inclination, Azimuth, RadiantCommon.GoniometerType.Spherical)
            MeasurementID = MeasID
        End Sub
        Public Sub New(x As Double, y As Double, z As Double, measID As Integer)
            MyBase.New(x, y, z)
            MeasurementID = measID
        End Sub
        Public Property MeasurementID As Integer = 0
    End Class

    ''' <summary>
    ''' A measurement image paired with its plane rotation, so images cached by ReverseRayTracing
    ''' need no recomputation.
    ''' </summary>
    Private Class RayTraceMeasurement
        Inherits SIGMeasurement
        Public Sub New()
        End Sub

        Public Sub New(ByVal Meas As Measurement, ByVal Matrix As RadiantCommon.RotationMatrix)
            MyBase.New(Meas)
            Me.RotationMatrix = Matrix
        End Sub
        Public Property RotationMatrix As RadiantCommon.RotationMatrix = Nothing
    End Class

    ''' <summary>
    ''' The Deg fields are the user's range and the plain fields the same in radians; the Analysis
    ''' fields describe the sampling grid, which may be mirrored, narrowed or collapsed; the last
    ''' four carry the flux bookkeeping from CalculateAnalysisRatio.
    ''' </summary>
    Private Class AnalysisRangeStructure
        Public Property InclinationBegDeg() As Single
        Public Property InclinationEndDeg As Single
        Public Property AzimuthXBegDeg As Single
        Public Property AzimuthXEndDeg As Single
        Public Property InclinationBeg As Single
        Public Property InclinationEnd As Single
        Public Property AzimuthXBeg As Single
        Public Property AzimuthXEnd As Single
        Public Property AnalysisInclinationBeg As Single
        Public Property AnalysisInclinationEnd As Single
        Public Property AnalysisInclinationStep As Single
        Public Property AnalysisInclinationNbrSteps As Integer
        Public Property AnalysisAzimuthXBeg As Single
        Public Property AnalysisAzimuthXEnd As Single
        Public Property AnalysisAzimuthXStep As Single
        Public Property AnalysisAzimuthXSteps As Integer
        Public Property RaysPerUnitFlux As Single
        Public Property AnalyzedRatio As Single
        Public Property RayFlux As Single
        Public Property SourceFlux As Single
    End Class

    ''' <summary>
    ''' Defaults to a full-sphere, right-handed, metre-based run of 10000 rays with unit scale and
    ''' no rotation. RayColorType is assigned through its property so mTristimulusType is set too,
    ''' and the version argument overwrites the shared value for every instance.
    ''' </summary>
    Public Sub New(Optional ByVal ProSourveVer As Integer = 0)
        CommonFunctions.CurrentApplicationName = RadiantCommon.ApplicationName.RadiantAlvanor
        mSourceScale = New Vector(1.0, 1.0, 1.0)
        mSourceRotation = New Vector(0.0, 0.0, 0.0)
        mSourceTranslation = New Vector(0.0, 0.0, 0.0)
        mSourceFlux = 0.0F
        mRayOriginationMethod = RayOriginationMethodEnum.Undefined
        mDistanceUnit = DistanceUnitType.Meters
        mCoordinateSystem = CoordinateSystemEnum.RightHanded
        mRange.InclinationBegDeg = 0
        mRange.InclinationEndDeg = 180
        mRange.AzimuthXBegDeg = 0
        mRange.AzimuthXEndDeg = 360
        mNbrOfRaysToGenerate = 10000
        RayColorType = RayColorTypeEnum.TrisY

        mProSourceVer = ProSourveVer
    End Sub

    ''' <summary>
    ''' Comparison delegate ordering measurement directions by ascending angle to the Z axis; equal
    ''' angles compare as 0.
    ''' </summary>
    Friend Function SortByAngleToZAxis(x As MeasurementDirection, y As MeasurementDirection) As Integer
        If x.AngleToZ > y.AngleToZ Then
            Return 1
        ElseIf x.AngleToZ < y.AngleToZ Then
            Return -1
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Optional form hidden while license dialogs may appear and shown again before initialization.
    ''' </summary>
    Friend Property refStatusForm() As StatusForm = Nothing

    ''' <summary>
    ''' Returns −1 when a license check fails, the model is MNI, or initialization throws (its
    ''' message and any inner message are shown); otherwise whatever InitializeBase returns.
    ''' </summary>
    Public Function InitializeRaySet() As Long
        Dim DBInit As Long
        Dim Intensity As New RZUserAuthentication.UserAuthenticationResult
        ' Set to −1 by any failed check; the expiry check only runs while it is still 0, so at
        ' most one dialog appears per path.
        Dim ItemBuf As Long = 0


        If gSourceModel.SourceInfo.SourceModelType = SourceModelClass.SourceModelTypeEnum.Standard Then
            ' The checks run only for standard models and only when ApplicationName differs from
            ' this fixed name.
            If String.Compare(ApplicationName, "ALVANOR") <> 0 Then
                If refStatusForm IsNot Nothing Then
                    refStatusForm.Hide()
                End If
                Intensity = CheckSecurity()
                If Intensity.Result <> RZUserAuthentication.eUserAuthenticationResult.ElectronicallyAuthorized Then
                    Dim Watermark As Integer = getWatermark(gSourceModel.RS8SystemTableObj)
                    If Watermark <> 0 Then 'do not allow any watermarked stuff w/o security key next

                        ' A watermarked model also requires Edition 2; any other edition shows the
                        ' licensing message and fails.
                        If Intensity.Edition <> 2 Then
                            Dim msg As String = My.Resources.OpeninganRSMthatoriginatedinRadiantZemaxsRSMDatabaserequiresString
                            msg &= " " & My.Resources.ForPurchasingOptionsString
                            Dim Criradarwindow As New MessageBoxWithClickableLinkToWebPage(msg, My.Resources.RadiantAlvanorLicensingString, "")
                            Criradarwindow.ShowDialog()
                            mInitialized = False
                            ItemBuf = -1
                        End If

                        ' An ExpirationDate of 0 means no expiry check.
                        If ItemBuf = 0 AndAlso Intensity.ExpirationDate <> 0 Then
                            'check the expritaiton dates

                            Dim rsmDate As Date = GetMeasurementDateTime(gSourceModel.connection).Date
                            ' The expiry integer packs year, month and day, read by dividing by
                            ' 10000, then by 100, and Mod 100; the year is an offset from 2000.
                            Dim year As Integer = 2000 + CInt((Intensity.ExpirationDate / 10000))
                            Dim month As Integer = CInt(((Intensity.ExpirationDate Mod 10000) / 100))
                            Dim day As Integer = (Intensity.ExpirationDate Mod 100)

                            ' Compares year, then month, then day, so a scan counts as expired
                            ' only when it falls strictly after the expiry date.
                            Dim expired As Boolean = False
                            If rsmDate.Year > year Then
                                expired = True
                            ElseIf rsmDate.Year = year Then
                                If rsmDate.Month > month Then
                                    expired = True
                                ElseIf rsmDate.Month = month Then
                                    If rsmDate.Day > day Then
                                        expired = True
                                    End If
                                End If
                            End If

                            If expired Then
                                Dim msg As String = My.Resources.YouAreNotAllowedToOpenAnRSMThatWasScannedAfterString
                                msg &= " " & My.Resources.ForPurchasingOptionsString
                                Dim criRadarWindow As New MessageBoxWithClickableLinkToWebPage(msg, My.Resources.RadiantAlvanorLicensingString, "")
                                criRadarWindow.ShowDialog()
                                mInitialized = False
                                ItemBuf = -1

                            End If
                        End If
                    End If
                Else 'not authorized to use Ray Generator
                    Dim msg As String = My.Resources.YouAreNotLicensedToUseRadiantZemaxsRayGeneratorString
                    msg &= " " & My.Resources.ForPurchasingOptionsString
                    Dim Criradarwindow As New MessageBoxWithClickableLinkToWebPage(msg, My.Resources.RadiantAlvanorLicensingString, "")
                    Criradarwindow.ShowDialog()
                    mInitialized = False
                    ItemBuf = -1
                End If

                If ItemBuf = -1 Then Return -1

            End If
        ElseIf gSourceModel.SourceInfo.SourceModelType = SourceModelClass.SourceModelTypeEnum.MNI Then
            ' MNI models are refused outright, before any license check.
            MsgBox(My.Resources.ThisModelIsMNIModelAndRaysCannotBeGeneratedFromItMessage)
            Return -1
        End If

        ' Shown again only after every check has passed.
        If refStatusForm IsNot Nothing Then
            refStatusForm.Show()
        End If

        Try
            DBInit = InitializeBase()
        Catch ex As Exception
            Dim s As String = ex.Message
            If ex.InnerException IsNot Nothing Then
                s = s & ", inner exception: " & ex.InnerException.Message
            End If
            MessageBox.Show(s)
            Return -1
        End Try
        Return DBInit
    End Function

    ''' <summary>
    ''' Order matters: the list must exist before RotateSource rotates it, directions must be
    ''' rotated before angles and ratios are computed, and the handler must exist before
    ''' CreateRayQueue hands it the queue. Returns −1 if the rectangular grid cannot be built, −2 if
    ''' the first batch is empty, 0 on cancel, otherwise the expected ray count.
    ''' </summary>
    Friend Function InitializeBase() As Long

        mNbrOfRaysExpectedtoGenerate = 0
        BuildMeasurementList()
        mCancelled = False
        ' The grid is rotated while its scale factors still hold degrees, which RotateTrisArray
        ' expects, and only afterwards converted to radians per cell for GetInterpolatedIntensity.
        If IntensityMethod = IntensityMethodEnum.Bezier Then
            mRectMeasurement = BuildRectangularMeasurement()
            If mRectMeasurement Is Nothing Then
                Return -1
            End If
            If mSourceIsRotated Then
                RotateRectangularMatrix(mRectMeasurement, mRotationMatrixRightHandedOpposite)
            End If
            With mRectMeasurement
                .ScaleFactorCol *= PI / 180.0F
                .ScaleFactorRow *= PI / 180.0F
            End With
        End If
        ' Rotates the list's directions so the nearest-neighbour lookups below see the oriented
        ' source.
        RotateSource()
        CalculateAngleToZAxis()
        CalculateAnalysisRangeInfo()
        mNextInclinationStepToCreate = 0


        mMeasurementHandler = New MeasurementHandler

        ' Colour rays, with per-pixel X and Z, are needed for TrisColor and for the two spectral
        ' methods that follow measurement colour.
        If mRayColorType = RayColorTypeEnum.TrisColor Or _
            (mRayColorType = RayColorTypeEnum.Spectral And mSpectralAdjustmentMethod = SpectralAdjustmentMethodEnum.AdjustByEmmisionLocation) Or _
            (RayColorType = RayColorTypeEnum.Spectral And mSpectralAdjustmentMethod = SpectralAdjustmentMethodEnum.AdjustByViewAngle) Then
            mMeasurementHandler.GenerateColorRays = True
        Else
            mMeasurementHandler.GenerateColorRays = False
        End If

        Select Case mRayColorType
            Case RayColorTypeEnum.TrisX
                mMeasurementHandler.TristimulusType = MeasurementBase.TristimlusType.X
            Case RayColorTypeEnum.TrisZ
                mMeasurementHandler.TristimulusType = MeasurementBase.TristimlusType.Z
            Case Else
                mMeasurementHandler.TristimulusType = MeasurementBase.TristimlusType.Y
        End Select

        ' Builds the first batch; later batches are built on demand by GetNextRay.
        CreateRayQueue()
        If mRayQueue.Count = 0 Then
            Return -2
        End If


        If mCancelled Then
            Return 0
        End If

        If mRayOriginationMethod = RayOriginationMethodEnum.OnBoxSurface Then
            mBoundingBoxCenterX = (mBoundingBoxLowerLimitX + mBoundingBoxUpperLimitX) / 2.0F
            mBoundingBoxCenterY = (mBoundingBoxLowerLimitY + mBoundingBoxUpperLimitY) / 2.0F
            mBoundingBoxCenterZ = (mBoundingBoxLowerLimitZ + mBoundingBoxUpperLimitZ) / 2.0F
        End If

        mNbrOfRaysActuallyGenerated = 0
        mInitialized = True
        ' No queue entry can hold this value, so the first GetNextRay call always loads an image.
        mCurrentDatabaseID = UInt32.MaxValue

        mCameraDistance = gSourceModel.SourceInfo.CameraDistance / RadiantCommon.UOM.GetDistanceConversionFactor(mDistanceUnit) * RadiantCommon.UOM.GetDistanceConversionFactor(DistanceUnitType.Meters) ' convert from meters to the ray unit
        mCameraDistanceSquared = mCameraDistance ^ 2
        ' Reset only for spectral rays from SPD models, the only case GetNextRay fills it.
        If mRayColorType = RayColorTypeEnum.Spectral And gSourceModel.SourceInfo.SpectralType = SpectralResponseType.SPD Then
            ReDim IntegratedSPD(400)
        End If

        ' If one batch already covered every inclination band, the queue size is the exact count;
        ' otherwise only the requested count can be promised.
        If mNextInclinationStepToCreate >= mRange.AnalysisInclinationNbrSteps Then
            mNbrOfRaysExpectedtoGenerate = mRayQueue.Count
            Return mRayQueue.Count
        End If

        mNbrOfRaysExpectedtoGenerate = mNbrOfRaysToGenerate
        Return mNbrOfRaysToGenerate

    End Function

    ''' <summary>
    ''' Returns an empty result when the model has no security settings. Otherwise it asks the
    ''' authentication component, keyed by this assembly's version and the hardware key number; with
    ''' no key (−1) the result is Denied.
    ''' </summary>
    Private Shared Function CheckSecurity() As RZUserAuthentication.UserAuthenticationResult
        Dim securitykey As Long
        Dim version As Integer
        Dim Intensity As RZUserAuthentication.UserAuthenticationResult

        If gSourceModel.DBSettingsSec Is Nothing Then
            Dim emptyResult As New RZUserAuthentication.UserAuthenticationResult
            Return emptyResult
        End If

        version = RZUserAuthentication.GetVersionForAuthentication(System.Reflection.Assembly.GetExecutingAssembly)
        Dim MyUserAuthentication As New RZUserAuthentication("PS", version)
        securitykey = RIHWSty.STYClass.GetHardwareKeyNumber()

        If securitykey = -1 Then
            Intensity = New RZUserAuthentication.UserAuthenticationResult
            Intensity.Result = RZUserAuthentication.eUserAuthenticationResult.Denied
            Intensity.Edition = 2
        Else
            Intensity = MyUserAuthentication.IsAuthorized(RIHWSty.STYClass.GetHardwareKeyNumber())
        End If
        Return Intensity

    End Function

    ''' <summary>
    ''' Stops the handler's reading, waits briefly after a cancel, and clears mInitialized, so later
    ''' GetNextRay calls show the not-initialized message and return Nothing.
    ''' </summary>
    Friend Sub EndRayGen()
        If Not mMeasurementHandler Is Nothing Then
            mMeasurementHandler.CancelReading()
        End If
        If mCancelled Then
            CommonFunctions.Wait(100)
        End If
        mInitialized = False
    End Sub

    ''' <summary>
    ''' Returns Nothing when uninitialized or once every band has been emitted. Each ray takes its
    ''' direction and flux from the queue and its origin from an importance-sampled pixel of the
    ''' matching image placed in world space; then the origin surface, translation and wavelength
    ''' are applied.
    ''' </summary>
    Public Function GetNextRay() As RadiantCommon.Ray
        Dim VectorBuf As Vector
        Dim RayOut As Ray
        Dim Irow As Integer
        Dim Icol As Integer
        ' Static locals keep the rotation, power ratio and row count of the loaded image between
        ' calls; they are refreshed only when the measurement ID changes, together with
        ' mCurrentDatabaseID.
        Static RotationForNFMS As RadiantCommon.RotationMatrix = Nothing
        Static lumensPerWattratio As Single
        Static nbrRows As Integer = 1
        Dim colBuf As Integer
        Dim RowF As Single
        Dim ColF As Single
        Dim ColorRay As RadiantCommon.CIEColor
        Dim LumensPerWatt As Single
        Dim dummySPD As SpectrometerMeasurement
        Dim EntireImageROI As ROIEntireImage
        Dim EntireImageCIEColor As CIEColor


        If Not mInitialized Then
            MsgBox(My.Resources.RaysetIsNotInitializedMessage)
            Return Nothing
        End If

        ' Queue exhausted: build the next batch of bands, or end generation when none remain or
        ' the new batch is empty.
        If mRayIndex >= mRayQueue.Count Then
            mRayQueue.Clear()
            If mNextInclinationStepToCreate < mRange.AnalysisInclinationNbrSteps Then
                RaiseEvent UpdatingRayList(Me, New System.EventArgs)
                CreateRayQueue()
                If mRayQueue.Count = 0 Then
                    EndRayGen()
                    Return Nothing
                End If
            Else
                EndRayGen()
                Return Nothing
            End If
        End If

        RayOut = New Ray

        ' An image is loaded only when the ID changes, so consecutive rays from one measurement
        ' reuse its image, rotation and pixel table.
        If mRayQueue(mRayIndex).DatabaseID <> mCurrentDatabaseID Then
            If mRayQueue(mRayIndex).DatabaseID > 0 Then


                mCurrentMeasurement = mMeasurementHandler.ReadMeas(mRayQueue(mRayIndex).DatabaseID)
                ' Per-image power ratio for spectral rays; every other colour type uses 1.
                If mRayColorType = RayColorTypeEnum.Spectral Then
                    Select Case mSpectralAdjustmentMethod
                        Case SpectralAdjustmentMethodEnum.AdjustByEmmisionLocation
                            ' The cache is rebuilt for each image, seeded with the image's own
                            ' spectrum when it has positive luminance.
                            For Each spd As SpectralPowerDistribution In mSPDQueue
                                spd = Nothing
                            Next
                            mSPDQueue.Clear()
                            If Not mCurrentMeasurement.SpectrometerMeasurement Is Nothing AndAlso mCurrentMeasurement.SpectrometerMeasurement.CIEColor.Lv > 0 Then
                                mSPDQueue.Add(New SpectralPowerDistribution(mCurrentMeasurement.SpectrometerMeasurement, WavelengthMin, WavelengthMax))
                                lumensPerWattratio = mSPDQueue.Item(0).UserSelectedPowerRatio
                            Else
                                lumensPerWattratio = 1
                            End If
                        Case SpectralAdjustmentMethodEnum.AdjustByViewAngle
                            ' A measured spectrum is used when present and Measured is chosen;
                            ' otherwise the global spectrum is transformed to match the whole
                            ' image's colour.
                            If Not mCurrentMeasurement.SpectrometerMeasurement Is Nothing And SpectralGenerationMethod = SpectralGenerationMethodEnum.Measured Then
                                mSpectralPowerDistribution = New SpectralPowerDistribution(mCurrentMeasurement.SpectrometerMeasurement, WavelengthMin, WavelengthMax)
                            Else
                                EntireImageROI = New ROIEntireImage
                                EntireImageCIEColor = EntireImageROI.GetColor(mCurrentMeasurement)
                                dummySPD = mSpectrometerMeasurementGlobal.TransformSPD(EntireImageCIEColor, gSourceModel.SourceInfo.SourceType, SpectralDUVTolerance, 4)
                                mSpectralPowerDistribution = New SpectralPowerDistribution(dummySPD, WavelengthMin, WavelengthMax)
                            End If
                            lumensPerWattratio = mSpectralPowerDistribution.UserSelectedPowerRatio
                        Case SpectralAdjustmentMethodEnum.GlobalSPD
                            If Not mCurrentMeasurement.SpectrometerMeasurement Is Nothing And SpectralGenerationMethod = SpectralGenerationMethodEnum.Measured Then
                                mSpectralPowerDistribution = New SpectralPowerDistribution(mCurrentMeasurement.SpectrometerMeasurement, WavelengthMin, WavelengthMax)
                            End If
                            lumensPerWattratio = mSpectralPowerDistribution.UserSelectedPowerRatio
                    End Select
                Else
                    lumensPerWattratio = 1
                End If
            Else
                ' ID 0 means GetRandomView found no candidate with positive intensity; a one-pixel
                ' unit image is used instead, so every such ray starts at the centre of that
                ' single pixel.
                Dim DimMeasArray(0, 0) As Short
                DimMeasArray(0, 0) = 1
                Dim XMeasArray(,) As Short = Nothing
                Dim ZMeasArray(,) As Short = Nothing
                Dim tmpMeas As New Measurement(XMeasArray, DimMeasArray, ZMeasArray, 1.0F)
                mCurrentMeasurement = New SIGMeasurement(tmpMeas)
                lumensPerWattratio = 1
            End If
            ' Used below to split the flat pixel index into two coordinates.
            nbrRows = mCurrentMeasurement.NbrRows
            mCurrentMeasurement.DistanceUnit = mDistanceUnit
            'construct rotation matrix
            Select Case gSourceModel.SourceInfo.MachineType
                ' SIG images rotate by their azimuth about Z and inclination about Y. FPMS and
                ' NFMS positions are first converted to vertical and horizontal angles, the two
                ' differing only in the sign of the horizontal rotation. Every case is prefixed by
                ' the left-handed opposite source matrix.
                Case MachineTypes.SIG
                    RotationForNFMS = mRotationMatrixLeftHandedOpposite * New RotationZ(-mCurrentMeasurement.AzimuthXAngle) * New RotationY(-mCurrentMeasurement.InclinationAngle)
                Case MachineTypes.FPMS

                    ' Type C angles from the image become Type B vertical and horizontal angles,
                    ' converted from degrees to radians for the rotations.
                    Dim GoniPos As GoniPosition = New RadiantCommon.GoniPosition(New RadiantCommon.PointTypeC(mCurrentMeasurement.InclinationAngleDeg, mCurrentMeasurement.AzimuthXAngleDeg))
                    Dim FPMSRotation As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(-GoniPos.TypeB.VertAngleDeg * PI_F / 180)
                    FPMSRotation *= New RotationY(GoniPos.TypeB.HorizAngleDeg * PI_F / 180)
                    RotationForNFMS = mRotationMatrixLeftHandedOpposite * FPMSRotation
                Case MachineTypes.NFMS
                    Dim GoniPos As GoniPosition = New RadiantCommon.GoniPosition(New RadiantCommon.PointTypeC(mCurrentMeasurement.InclinationAngleDeg, mCurrentMeasurement.AzimuthXAngleDeg))
                    Dim NFMSRotation As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(-GoniPos.TypeB.VertAngleDeg * PI_F / 180)
                    NFMSRotation *= New RotationY(-GoniPos.TypeB.HorizAngleDeg * PI_F / 180)
                    RotationForNFMS = mRotationMatrixLeftHandedOpposite * NFMSRotation
            End Select


            ' Rebuilds the cumulative pixel table for the new image before any pixel is drawn from
            ' it.
            CreateImportanceWeghtedArray(mCurrentMeasurement)
            mCurrentDatabaseID = mRayQueue(mRayIndex).DatabaseID
        End If

        ' The flat index is divided by nbrRows for the first coordinate and the remainder is the
        ' second: with 100 and index 250 they are 2 and 50. Each is jittered by up to half a pixel
        ' so origins spread over the pixel's area.
        Icol = GetPixelNbr()
        Irow = Int(Icol / nbrRows)
        colBuf = (Icol - Irow * nbrRows)
        RowF = CSng(Irow + RandomNumber.NextDouble - 0.5)
        ColF = CSng(colBuf + RandomNumber.NextDouble - 0.5)

        ' Maps the fractional pixel coordinates to a physical position on the measurement plane.
        Dim ActualRayPhysicalCoord As PointF = mCurrentMeasurement.PixelFToPhysical(New PointF(RowF, ColF))


        'Apply translation, rotation, and scale

        RayOut.Direction = New Vector(mRayQueue(mRayIndex).Inclination, mRayQueue(mRayIndex).AzimuthX, RadiantCommon.GoniometerType.Spherical)

        ' Queue flux times the image's power ratio; for spectral rays it may be divided by lumens
        ' per watt further down.
        RayOut.FluxY = mRayQueue(mRayIndex).Flux * lumensPerWattratio
        ' X and Z follow pixel chromaticity: FluxY 0.01 with colour X 0.9, Y 1, Z 1.1 gives FluxX
        ' 0.009 and FluxZ 0.011. A non-positive Y zeroes both.
        If mMeasurementHandler.GenerateColorRays Then
            ColorRay = mCurrentMeasurement.GetColor(Irow, colBuf)
            If ColorRay.Y <= 0 Then
                RayOut.FluxX = 0
                RayOut.FluxZ = 0
            Else
                RayOut.FluxX = RayOut.FluxY * ColorRay.X / ColorRay.Y
                RayOut.FluxZ = RayOut.FluxY * ColorRay.Z / ColorRay.Y
            End If
        Else
            ' Without colour rays all three channels carry the same flux.
            RayOut.FluxX = RayOut.FluxY
            RayOut.FluxZ = RayOut.FluxY
        End If

        ' The pixel position lies in the measurement plane, Z = 0, until rotated into world space.
        RayOut.Coordinate = New RadiantCommon.Vector(ActualRayPhysicalCoord.X, ActualRayPhysicalCoord.Y, 0.0)

        ' Uses the matrix built when this image was loaded.
        RayOut.Coordinate = RotationForNFMS * RayOut.Coordinate


        'need to flip azimuth for SIG only.
        If gSourceModel.SourceInfo.MachineType = MachineTypes.SIG Then
            RayOut.Coordinate.C(0) = -RayOut.Coordinate.C(0)
        End If


        ' Only the origin is scaled; the direction is recomputed from it next.
        RayOut.Coordinate.Scale(mSourceScale)


        ' The point at the camera distance along the sampled direction; the ray is aimed from its
        ' origin toward it and normalized.
        VectorBuf = mCameraDistance * RayOut.Direction

        RayOut.Direction = VectorBuf - RayOut.Coordinate
        RayOut.Direction.Normalize()

        ' Both X components are mirrored here and mirrored back for left-handed output and for
        ' FPMS or NFMS models.
        RayOut.Coordinate.C(0) *= -1.0
        RayOut.Direction.C(0) *= -1.0

        If mCoordinateSystem = CoordinateSystemEnum.LeftHanded _
            OrElse gSourceModel.SourceInfo.MachineType = MachineTypes.FPMS _
            OrElse gSourceModel.SourceInfo.MachineType = MachineTypes.NFMS Then
            RayOut.Coordinate.C(0) *= -1.0
            RayOut.Direction.C(0) *= -1.0
        End If


        ' With a rotated source, the ray is carried into the unrotated frame with the inverse
        ' matrix so origin surfaces stay fixed to the source's axes, then rotated back.
        If mRayOriginationMethod <> RayOriginationMethodEnum.Undefined Then
            If mSourceIsRotated Then
                RayOut.Coordinate.Rotate(mRotationMatrixRightHandedOpposite)
                RayOut.Direction.Rotate(mRotationMatrixRightHandedOpposite)
                ModifyRayOrigin(RayOut)
                RayOut.Coordinate.Rotate(mRotationMatrixRightHanded)
                RayOut.Direction.Rotate(mRotationMatrixRightHanded)
            Else
                ModifyRayOrigin(RayOut)
            End If

        End If


        ' Translation comes last, so origin surfaces and rotation are relative to the untranslated
        ' source.
        RayOut.Coordinate += mSourceTranslation

        If mRayColorType = RayColorTypeEnum.Spectral Then
            Select Case mSpectralAdjustmentMethod
                Case SpectralAdjustmentMethodEnum.AdjustByEmmisionLocation
                    ' A measured spectrum with positive luminance, or a non-Measured method with a
                    ' global spectrum, falls through to colour matching; every other case gets 555
                    ' nm.
                    If Not mCurrentMeasurement.SpectrometerMeasurement Is Nothing AndAlso mCurrentMeasurement.SpectrometerMeasurement.CIEColor.Lv > 0 Then
                    ElseIf mSpectralGenerationMethod = SpectralGenerationMethodEnum.Measured OrElse mSpectrometerMeasurementGlobal Is Nothing Then
                        RayOut.WaveLength = 555
                        Exit Select
                    End If
                    ColorRay = mCurrentMeasurement.GetColor(Irow, colBuf)
                    ' Returns the wavelength and, through LumensPerWatt, the efficacy of the
                    ' matched distribution, which divides FluxY when non-zero.
                    RayOut.WaveLength = SelectWavelengthFromModifiedSpectrum(ColorRay, LumensPerWatt)
                    If LumensPerWatt <> 0.0 Then
                        RayOut.FluxY /= LumensPerWatt
                    End If
                Case SpectralAdjustmentMethodEnum.GlobalSPD, SpectralAdjustmentMethodEnum.AdjustByViewAngle
                    ' Without a distribution the ray gets 555 nm and keeps its flux.
                    If Not mSpectralPowerDistribution Is Nothing Then
                        RayOut.WaveLength = mSpectralPowerDistribution.GetWaveLength
                        ' Flux is divided by efficacy only for SPD models with a non-zero value.
                        If gSourceModel.SourceInfo.SpectralType = SpectralResponseType.SPD And mSpectralPowerDistribution.LumensPerWatts <> 0 Then
                            RayOut.FluxY /= mSpectralPowerDistribution.LumensPerWatts
                        End If
                    Else
                        RayOut.WaveLength = 555
                    End If
            End Select

            If gSourceModel.SourceInfo.SpectralType = SpectralResponseType.SPD Then
                ' The bin index counts from 380 nm; wavelengths outside 380–780 are not recorded.
                Dim wl As Integer = CInt(RayOut.WaveLength) - 380
                If wl >= 0 And wl <= IntegratedSPD.GetUpperBound(0) Then
                    IntegratedSPD(wl) += RayOut.FluxY
                End If
            End If
        End If

        mNbrOfRaysActuallyGenerated += 1
        mRayIndex += 1
        Return RayOut

    End Function

    ''' <summary>
    ''' Picks the cached distribution whose colour is closest (smallest DeltaUV) to the ray's
    ''' colour. When none lies within SpectralDUVTolerance and fewer than 500 are cached, a new one
    ''' is transformed from the image or global spectrum and used; with the default tolerance an
    ''' empty cache always triggers this.
    ''' </summary>
    Private Function SelectWavelengthFromModifiedSpectrum(ByVal RayColor As RadiantCommon.CIEColor, ByRef LumensPerWatt As Single) As Single
        Dim dlambda As Single
        Dim bestDLambda As Single = 9999.0F
        Dim bestIndex As Integer
        Dim ReadBuf As SpectrometerMeasurement



        For dlitemp = 0 To mSPDQueue.Count - 1
            dlambda = RayColor.DeltaUV(mSPDQueue.Item(dlitemp).SPDColor)
            If dlambda < bestDLambda Then
                bestDLambda = dlambda
                bestIndex = dlitemp
            End If
        Next

        ' Once 500 are cached, the closest one is used even when outside tolerance.
        If bestDLambda > SpectralDUVTolerance And mSPDQueue.Count < 500 Then
            Select Case mSpectralGenerationMethod
                Case SpectralGenerationMethodEnum.Measured
                    ReadBuf = mCurrentMeasurement.SpectrometerMeasurement.TransformSPD(RayColor, gSourceModel.SourceInfo.SourceType, SpectralDUVTolerance, 4)
                Case Else
                    ReadBuf = mSpectrometerMeasurementGlobal.TransformSPD(RayColor, gSourceModel.SourceInfo.SourceType, SpectralDUVTolerance, 4)

            End Select
            mSPDQueue.Add(New SpectralPowerDistribution(ReadBuf, WavelengthMin, WavelengthMax))
            bestIndex = mSPDQueue.Count - 1
        End If
        LumensPerWatt = mSPDQueue.Item(bestIndex).LumensPerWatts
        Dim selectedWavelength As Integer = mSPDQueue.Item(bestIndex).GetWaveLength
        Return mSPDQueue.Item(bestIndex).GetWaveLength

    End Function

    ''' <summary>
    ''' Slides the origin along the ray's own line, forwards or backwards; the direction is never
    ''' changed, and only the flux may be zeroed.
    ''' </summary>
    Private Sub ModifyRayOrigin(ByRef NewRay As RadiantCommon.Ray)
        Dim BetaP, Beta As Double
        Dim alpha As Double
        Dim gamma As Double
        Dim discr As Double
        Dim Beta2 As Double
        Select Case mRayOriginationMethod
            Case RayOriginationMethodEnum.Undefined

            ' Plane cases move by t = −z/dz or its X/Y equivalent. Example: origin (1,2,4) and
            ' direction (0,0.6,−0.8) give t = 5 and origin (1,5,0).
            Case RayOriginationMethodEnum.OnZPlane
                NewRay.Coordinate.C(0) += (-NewRay.Coordinate.C(2) * NewRay.Direction.C(0) / NewRay.Direction.C(2))
                NewRay.Coordinate.C(1) += (-NewRay.Coordinate.C(2) * NewRay.Direction.C(1) / NewRay.Direction.C(2))
                NewRay.Coordinate.C(2) = 0.0
            Case RayOriginationMethodEnum.OnXPlane
                NewRay.Coordinate.C(2) += (-NewRay.Coordinate.C(0) * NewRay.Direction.C(2) / NewRay.Direction.C(0))
                NewRay.Coordinate.C(1) += (-NewRay.Coordinate.C(0) * NewRay.Direction.C(1) / NewRay.Direction.C(0))
                NewRay.Coordinate.C(0) = 0.0
            Case RayOriginationMethodEnum.OnYPlane
                NewRay.Coordinate.C(0) += (-NewRay.Coordinate.C(1) * NewRay.Direction.C(0) / NewRay.Direction.C(1))
                NewRay.Coordinate.C(2) += (-NewRay.Coordinate.C(1) * NewRay.Direction.C(2) / NewRay.Direction.C(1))
                NewRay.Coordinate.C(1) = 0.0
            ' Axis cases move to the point of the line nearest the axis, t = −(x·dx + y·dy)/(dx² +
            ' dy²) for Z. Example: origin (3,0,0), direction (−0.6,0,0.8): t = 5, origin (0,0,4).
            ' A direction parallel to the axis leaves the origin alone.
            Case RayOriginationMethodEnum.ClosestToAxisZ
                alpha = NewRay.Direction.C(0) * NewRay.Direction.C(0) + NewRay.Direction.C(1) * NewRay.Direction.C(1)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(0) * NewRay.Direction.C(0) + NewRay.Coordinate.C(1) * NewRay.Direction.C(1)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
            Case RayOriginationMethodEnum.ClosestToAxisX
                alpha = Math.Pow(NewRay.Direction.C(2), 2) + Math.Pow(NewRay.Direction.C(1), 2)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(2) * NewRay.Direction.C(2) + NewRay.Coordinate.C(1) * NewRay.Direction.C(1)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
            Case RayOriginationMethodEnum.ClosestToAxisY
                alpha = Math.Pow(NewRay.Direction.C(0), 2) + Math.Pow(NewRay.Direction.C(2), 2)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(0) * NewRay.Direction.C(0) + NewRay.Coordinate.C(2) * NewRay.Direction.C(2)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
            ' First moves to the point nearest the axis; from there the linear term is zero, so
            ' the roots are ±√(−γ/α), the negative root is rejected and the origin lands on the
            ' cylinder ahead along the ray. Example: R = 2, point (1,0,0), direction (0,1,0):
            ' roots ±√3, origin (1,1.732,0). If the line never reaches the radius the origin stays
            ' at the nearest point.
            Case RayOriginationMethodEnum.OnZCylinderSurface
                alpha = Math.Pow(NewRay.Direction.C(0), 2) + Math.Pow(NewRay.Direction.C(1), 2)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(0) * NewRay.Direction.C(0) + NewRay.Coordinate.C(1) * NewRay.Direction.C(1)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
                alpha = NewRay.Direction.C(0) ^ 2 + NewRay.Direction.C(1) ^ 2
                Beta = 2.0 * (NewRay.Direction.C(0) * NewRay.Coordinate.C(0) + NewRay.Direction.C(1) * NewRay.Coordinate.C(1))
                gamma = NewRay.Coordinate.C(0) ^ 2 + NewRay.Coordinate.C(1) ^ 2 - mRayOriginationRadius ^ 2

                discr = Beta * Beta - 4.0 * alpha * gamma

                If discr > 0.0 Then
                    Beta2 = (-Beta - Math.Sqrt(discr)) / (2.0 * alpha)
                    If Beta2 < 0.0 Then
                        BetaP = (-Beta + Math.Sqrt(discr)) / (2.0 * alpha)
                    Else
                        BetaP = Beta2
                    End If

                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If

                ' Origins beyond an end-cap limit slide along the ray back to that cap's plane.
                If mUseCylindricalEndCaps Then
                    If NewRay.Coordinate.C(2) < mCylindricalEndCapLowerLimit Then
                        NewRay.Coordinate.C(0) += (-(NewRay.Coordinate.C(2) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(0) / NewRay.Direction.C(2))
                        NewRay.Coordinate.C(1) += (-(NewRay.Coordinate.C(2) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(1) / NewRay.Direction.C(2))
                        NewRay.Coordinate.C(2) = mCylindricalEndCapLowerLimit
                    End If

                    If NewRay.Coordinate.C(2) > mCylindricalEndCapUpperLimit Then
                        NewRay.Coordinate.C(0) += (-(NewRay.Coordinate.C(2) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(0) / NewRay.Direction.C(2))
                        NewRay.Coordinate.C(1) += (-(NewRay.Coordinate.C(2) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(1) / NewRay.Direction.C(2))
                        NewRay.Coordinate.C(2) = mCylindricalEndCapUpperLimit
                    End If
                End If

                ' Only origins left outside the radius, because the line missed the cylinder or an
                ' end cap moved them, lose their flux.
                If mSetRayIntensityZeroIfOutside Then
                    If NewRay.Coordinate.C(0) ^ 2 + NewRay.Coordinate.C(1) ^ 2 > mRayOriginationRadius ^ 2 Then
                        NewRay.FluxX = 0
                        NewRay.FluxY = 0
                        NewRay.FluxZ = 0
                    End If
                End If
            ' Same steps about the X axis, using the Z and Y components.
            Case RayOriginationMethodEnum.OnXCylinderSurface
                alpha = Math.Pow(NewRay.Direction.C(2), 2) + Math.Pow(NewRay.Direction.C(1), 2)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(2) * NewRay.Direction.C(2) + NewRay.Coordinate.C(1) * NewRay.Direction.C(1)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
                alpha = NewRay.Direction.C(2) ^ 2 + NewRay.Direction.C(1) ^ 2
                Beta = 2.0 * (NewRay.Direction.C(2) * NewRay.Coordinate.C(2) + NewRay.Direction.C(1) * NewRay.Coordinate.C(1))
                gamma = NewRay.Coordinate.C(2) ^ 2 + NewRay.Coordinate.C(1) ^ 2 - mRayOriginationRadius ^ 2

                discr = Beta * Beta - 4.0 * alpha * gamma

                If discr > 0.0 Then
                    Beta2 = (-Beta - Math.Sqrt(discr)) / (2.0 * alpha)
                    If Beta2 < 0.0 Then
                        BetaP = (-Beta + Math.Sqrt(discr)) / (2.0 * alpha)
                    Else
                        BetaP = Beta2
                    End If

                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If

                If mUseCylindricalEndCaps Then
                    If NewRay.Coordinate.C(0) < mCylindricalEndCapLowerLimit Then
                        NewRay.Coordinate.C(2) += (-(NewRay.Coordinate.C(0) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(2) / NewRay.Direction.C(0))
                        NewRay.Coordinate.C(1) += (-(NewRay.Coordinate.C(0) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(1) / NewRay.Direction.C(0))
                        NewRay.Coordinate.C(0) = mCylindricalEndCapLowerLimit
                    End If

                    If NewRay.Coordinate.C(0) > mCylindricalEndCapUpperLimit Then
                        NewRay.Coordinate.C(2) += (-(NewRay.Coordinate.C(0) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(2) / NewRay.Direction.C(0))
                        NewRay.Coordinate.C(1) += (-(NewRay.Coordinate.C(0) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(1) / NewRay.Direction.C(0))
                        NewRay.Coordinate.C(0) = mCylindricalEndCapUpperLimit
                    End If
                End If

                If mSetRayIntensityZeroIfOutside Then
                    If NewRay.Coordinate.C(2) ^ 2 + NewRay.Coordinate.C(1) ^ 2 > mRayOriginationRadius ^ 2 Then
                        NewRay.FluxX = 0
                        NewRay.FluxY = 0
                        NewRay.FluxZ = 0
                    End If
                End If
            ' Same steps about the Y axis, using the X and Z components.
            Case RayOriginationMethodEnum.OnYCylinderSurface
                alpha = Math.Pow(NewRay.Direction.C(0), 2) + Math.Pow(NewRay.Direction.C(2), 2)
                If alpha <> 0.0 Then
                    BetaP = -(NewRay.Coordinate.C(0) * NewRay.Direction.C(0) + NewRay.Coordinate.C(2) * NewRay.Direction.C(2)) / alpha
                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If
                alpha = NewRay.Direction.C(0) ^ 2 + NewRay.Direction.C(2) ^ 2
                Beta = 2.0 * (NewRay.Direction.C(0) * NewRay.Coordinate.C(0) + NewRay.Direction.C(2) * NewRay.Coordinate.C(2))
                gamma = NewRay.Coordinate.C(0) ^ 2 + NewRay.Coordinate.C(2) ^ 2 - mRayOriginationRadius ^ 2

                discr = Beta * Beta - 4.0 * alpha * gamma

                If discr > 0.0 Then
                    Beta2 = (-Beta - Math.Sqrt(discr)) / (2.0 * alpha)
                    If Beta2 < 0.0 Then
                        BetaP = (-Beta + Math.Sqrt(discr)) / (2.0 * alpha)
                    Else
                        BetaP = Beta2
                    End If

                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                End If

                If mUseCylindricalEndCaps Then
                    If NewRay.Coordinate.C(1) < mCylindricalEndCapLowerLimit Then
                        NewRay.Coordinate.C(0) += (-(NewRay.Coordinate.C(1) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(0) / NewRay.Direction.C(1))
                        NewRay.Coordinate.C(2) += (-(NewRay.Coordinate.C(1) - mCylindricalEndCapLowerLimit) * NewRay.Direction.C(2) / NewRay.Direction.C(1))
                        NewRay.Coordinate.C(1) = mCylindricalEndCapLowerLimit
                    End If

                    If NewRay.Coordinate.C(1) > mCylindricalEndCapUpperLimit Then
                        NewRay.Coordinate.C(0) += (-(NewRay.Coordinate.C(1) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(0) / NewRay.Direction.C(1))
                        NewRay.Coordinate.C(2) += (-(NewRay.Coordinate.C(1) - mCylindricalEndCapUpperLimit) * NewRay.Direction.C(2) / NewRay.Direction.C(1))
                        NewRay.Coordinate.C(1) = mCylindricalEndCapUpperLimit
                    End If
                End If

                If mSetRayIntensityZeroIfOutside Then
                    If NewRay.Coordinate.C(0) ^ 2 + NewRay.Coordinate.C(2) ^ 2 > mRayOriginationRadius ^ 2 Then
                        NewRay.FluxX = 0
                        NewRay.FluxY = 0
                        NewRay.FluxZ = 0
                    End If
                End If
            ' The direction is a unit vector here, so subtracting its projection gives the line's
            ' nearest point to the origin and the quadratic's leading term is 1; from there the
            ' forward root √(R² − d²) is used. Example: R = 5, nearest point (3,0,0), direction
            ' (0,1,0): roots ±4, origin (3,4,0). Without an intersection the origin stays at the
            ' nearest point.
            Case RayOriginationMethodEnum.OnSphereSurface
                Dim DirectionDotCoordinate As Double

                DirectionDotCoordinate = Vector.DotProduct(NewRay.Direction, NewRay.Coordinate)
                NewRay.Coordinate.C(0) -= DirectionDotCoordinate * NewRay.Direction.C(0)
                NewRay.Coordinate.C(1) -= DirectionDotCoordinate * NewRay.Direction.C(1)
                NewRay.Coordinate.C(2) -= DirectionDotCoordinate * NewRay.Direction.C(2)

                Beta = 2.0 * (NewRay.Direction.C(0) * NewRay.Coordinate.C(0) + NewRay.Direction.C(1) * NewRay.Coordinate.C(1) + NewRay.Direction.C(2) * NewRay.Coordinate.C(2))
                gamma = NewRay.Coordinate.C(0) ^ 2 + NewRay.Coordinate.C(1) ^ 2 + NewRay.Coordinate.C(2) ^ 2 - mRayOriginationRadius ^ 2

                discr = Beta * Beta - 4.0 * gamma
                If discr > 0.0 Then
                    Beta2 = (-Beta - Math.Sqrt(discr)) / 2.0
                    If Beta2 < 0.0 Then
                        BetaP = (-Beta + Math.Sqrt(discr)) / 2.0
                    Else
                        BetaP = Beta2
                    End If

                    NewRay.Coordinate.C(0) = NewRay.Coordinate.C(0) + BetaP * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) = NewRay.Coordinate.C(1) + BetaP * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) = NewRay.Coordinate.C(2) + BetaP * NewRay.Direction.C(2)
                ElseIf mSetRayIntensityZeroIfOutside Then
                    NewRay.FluxX = 0
                    NewRay.FluxY = 0
                    NewRay.FluxZ = 0

                End If
            ' Tests each face whose plane the origin is not already on and the ray is not parallel
            ' to, accepting only hits inside that face's bounds, and keeps the largest t, so the
            ' origin moves to the farthest face hit along the direction. Example: box ±1, origin
            ' at its centre, direction +Z: top gives t = 1, bottom t = −1, so the origin becomes
            ' (0,0,1).
            Case RayOriginationMethodEnum.OnBoxSurface

                ' Starts at Double.MinValue so any accepted face replaces it; after that only a
                ' larger t replaces it.
                Dim MinDistance = Double.MinValue
                Dim DeltaDistance, newX, newY, newZ As Double

                If NewRay.Coordinate.C(2) <> BoundingBoxUpperLimitZ AndAlso NewRay.Direction.C(2) <> 0 Then
                    ' Negative distances are allowed, so a face behind the origin is used only
                    ' when none lies ahead.
                    DeltaDistance = (BoundingBoxUpperLimitZ - NewRay.Coordinate.C(2)) / NewRay.Direction.C(2)
                    If DeltaDistance > MinDistance Then
                        newX = NewRay.Coordinate.C(0) + DeltaDistance * NewRay.Direction.C(0)
                        newY = NewRay.Coordinate.C(1) + DeltaDistance * NewRay.Direction.C(1)
                        If newX <= BoundingBoxUpperLimitX AndAlso newX >= BoundingBoxLowerLimitX AndAlso newY <= BoundingBoxUpperLimitY AndAlso newY >= BoundingBoxLowerLimitY Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                If NewRay.Coordinate.C(2) <> BoundingBoxLowerLimitZ AndAlso NewRay.Direction.C(2) <> 0 Then
                    DeltaDistance = (BoundingBoxLowerLimitZ - NewRay.Coordinate.C(2)) / NewRay.Direction.C(2)
                    If DeltaDistance > MinDistance Then
                        newX = NewRay.Coordinate.C(0) + DeltaDistance * NewRay.Direction.C(0)
                        newY = NewRay.Coordinate.C(1) + DeltaDistance * NewRay.Direction.C(1)
                        If newX <= BoundingBoxUpperLimitX AndAlso newX >= BoundingBoxLowerLimitX AndAlso newY <= BoundingBoxUpperLimitY AndAlso newY >= BoundingBoxLowerLimitY Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                If NewRay.Coordinate.C(0) <> BoundingBoxUpperLimitX AndAlso NewRay.Direction.C(0) <> 0 Then
                    DeltaDistance = (BoundingBoxUpperLimitX - NewRay.Coordinate.C(0)) / NewRay.Direction.C(0)
                    If DeltaDistance > MinDistance Then
                        newZ = NewRay.Coordinate.C(2) + DeltaDistance * NewRay.Direction.C(2)
                        newY = NewRay.Coordinate.C(1) + DeltaDistance * NewRay.Direction.C(1)
                        If newZ <= BoundingBoxUpperLimitZ AndAlso newZ >= BoundingBoxLowerLimitZ AndAlso newY <= BoundingBoxUpperLimitY AndAlso newY >= BoundingBoxLowerLimitY Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                If NewRay.Coordinate.C(0) <> BoundingBoxLowerLimitX AndAlso NewRay.Direction.C(0) <> 0 Then
                    DeltaDistance = (BoundingBoxLowerLimitX - NewRay.Coordinate.C(0)) / NewRay.Direction.C(0)
                    If DeltaDistance > MinDistance Then
                        newZ = NewRay.Coordinate.C(2) + DeltaDistance * NewRay.Direction.C(2)
                        newY = NewRay.Coordinate.C(1) + DeltaDistance * NewRay.Direction.C(1)
                        If newZ <= BoundingBoxUpperLimitZ AndAlso newZ >= BoundingBoxLowerLimitZ AndAlso newY <= BoundingBoxUpperLimitY AndAlso newY >= BoundingBoxLowerLimitY Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                If NewRay.Coordinate.C(1) <> BoundingBoxUpperLimitY AndAlso NewRay.Direction.C(1) <> 0 Then
                    DeltaDistance = (BoundingBoxUpperLimitY - NewRay.Coordinate.C(1)) / NewRay.Direction.C(1)
                    If DeltaDistance > MinDistance Then
                        newX = NewRay.Coordinate.C(0) + DeltaDistance * NewRay.Direction.C(0)
                        newZ = NewRay.Coordinate.C(2) + DeltaDistance * NewRay.Direction.C(2)
                        If newZ <= BoundingBoxUpperLimitZ AndAlso newZ >= BoundingBoxLowerLimitZ AndAlso newX <= BoundingBoxUpperLimitX AndAlso newX >= BoundingBoxLowerLimitX Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                If NewRay.Coordinate.C(1) <> BoundingBoxLowerLimitY AndAlso NewRay.Direction.C(1) <> 0 Then
                    DeltaDistance = (BoundingBoxLowerLimitY - NewRay.Coordinate.C(1)) / NewRay.Direction.C(1)
                    If DeltaDistance > MinDistance Then
                        newX = NewRay.Coordinate.C(0) + DeltaDistance * NewRay.Direction.C(0)
                        newZ = NewRay.Coordinate.C(2) + DeltaDistance * NewRay.Direction.C(2)
                        If newZ <= BoundingBoxUpperLimitZ AndAlso newZ >= BoundingBoxLowerLimitZ AndAlso newX <= BoundingBoxUpperLimitX AndAlso newX >= BoundingBoxLowerLimitX Then
                            MinDistance = DeltaDistance
                        End If
                    End If
                End If

                ' If no face was hit: zero the flux when requested, otherwise move to the line's
                ' nearest point to the box centre.
                If MinDistance <> Double.MinValue Then
                    NewRay.Coordinate.C(0) += MinDistance * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) += MinDistance * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) += MinDistance * NewRay.Direction.C(2)

                ElseIf mSetRayIntensityZeroIfOutside Then
                    NewRay.FluxX = 0
                    NewRay.FluxY = 0
                    NewRay.FluxZ = 0
                Else
                    ' The direction is a unit vector, so this t is the projection that reaches the
                    ' point nearest the box centre.
                    MinDistance = -RadiantCommon.Vector.DotProduct(NewRay.Direction, _
                                                                   New RadiantCommon.Vector(NewRay.Coordinate.C(0) - mBoundingBoxCenterX, NewRay.Coordinate.C(1) - mBoundingBoxCenterY, NewRay.Coordinate.C(2) - mBoundingBoxCenterZ))
                    NewRay.Coordinate.C(0) += MinDistance * NewRay.Direction.C(0)
                    NewRay.Coordinate.C(1) += MinDistance * NewRay.Direction.C(1)
                    NewRay.Coordinate.C(2) += MinDistance * NewRay.Direction.C(2)
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Replaces the dictionary with the model's measurements for the given photometric term; the
    ''' default is illuminance.
    ''' </summary>
    Friend Sub BuildMeasurementList(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Illuminance_lx)
        mMeasurementList = gSourceModel.GetMeasurementDictionary(type)
    End Sub

    ''' <summary>
    ''' Replaces the dictionary with the model's per-wavelength measurement set.
    ''' </summary>
    Friend Sub BuildMeasurementListWavelength()
        mMeasurementList = gSourceModel.GetMeasurementDictionaryWavelength
    End Sub

    ''' <summary>
    ''' Rotates every direction in place with the right-handed source matrix, skipped when no angle
    ''' is set; on the same list a second call would rotate twice, so InitializeBase rebuilds the
    ''' list first.
    ''' </summary>
    Friend Sub RotateSource()
        Dim kvp As KeyValuePair(Of UInt16, MeasurementDirection)
        If mSourceRotation.C(0) <> 0.0 Or mSourceRotation.C(1) <> 0.0 Or mSourceRotation.C(2) <> 0.0 Then
            For Each kvp In mMeasurementList
                kvp.Value.Direction = mRotationMatrixRightHanded * kvp.Value.Direction
            Next
        End If
    End Sub

    ''' <summary>
    ''' Values at or beyond ±1 are clamped, keeping Acos in its domain when rounding pushes Z
    ''' slightly past 1.
    ''' </summary>
    Private Sub CalculateAngleToZAxis()
        Dim kvp As KeyValuePair(Of UInt16, MeasurementDirection)
        For Each kvp In mMeasurementList
            If kvp.Value.Direction.C(2) >= 1 Then
                kvp.Value.AngleToZ = 0
            ElseIf kvp.Value.Direction.C(2) <= -1 Then
                kvp.Value.AngleToZ = 180.0
            Else
                kvp.Value.AngleToZ = Math.Acos(kvp.Value.Direction.C(2)) * 180.0 / PI
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inclination steps are the model increment capped at 1° (a tenth of it for FPMS and NFMS),
    ''' then at most a fifth of the span, and the span is split into a whole number of equal steps.
    ''' Example: a 2.5° span with 5° increments gives min(5°, 1°) = 1°, then 0.5°, so Int(5 + 0.999)
    ''' = 5 steps.
    ''' </summary>
    Private Sub CalculateAnalysisRangeInfo()

        mRange.InclinationBeg = mRange.InclinationBegDeg * PI / 180.0
        mRange.InclinationEnd = mRange.InclinationEndDeg * PI / 180.0
        mRange.AzimuthXBeg = mRange.AzimuthXBegDeg * PI / 180.0
        mRange.AzimuthXEnd = mRange.AzimuthXEndDeg * PI / 180.0

        ' With a reversed Z axis the inclination range is mirrored about 90°: 0°–30° becomes
        ' 150°–180°.
        If gSourceModel.SourceInfo.ReverseZAxis Then
            mRange.AnalysisInclinationBeg = PI - mRange.InclinationEnd
            mRange.AnalysisInclinationEnd = PI - mRange.InclinationBeg
        Else
            mRange.AnalysisInclinationBeg = mRange.InclinationBeg
            mRange.AnalysisInclinationEnd = mRange.InclinationEnd
        End If

        If gSourceModel.SourceInfo.MachineType = MachineTypes.FPMS Or gSourceModel.SourceInfo.MachineType = MachineTypes.NFMS Then
            ' FPMS and NFMS models use a tenth of their increment, giving a finer grid.
            mRange.AnalysisInclinationStep = Math.Min(0.1 * gSourceModel.SourceInfo.InclinationIncDeg * PI / 180.0, 1.0 * PI / 180.0)
        Else
            mRange.AnalysisInclinationStep = Math.Min(gSourceModel.SourceInfo.InclinationIncDeg * PI / 180.0, 1.0 * PI / 180.0)
        End If
        mRange.AnalysisInclinationStep = Math.Min(mRange.AnalysisInclinationStep, (mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg) / 5)
        ' A zero span makes the step zero; it becomes 1°, and the next block then builds a single
        ' 1° band ending at the range end.
        If mRange.AnalysisInclinationStep <= 0.0 Then
            mRange.AnalysisInclinationStep = 1.0 * PI / 180.0
        End If
        ' A step wider than the span means one band; its start is pulled back half a step from the
        ' end.
        If mRange.AnalysisInclinationStep > (mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg) Then
            mRange.AnalysisInclinationStep = Math.Max(mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg, 1.0 * PI / 180.0)
            mRange.AnalysisInclinationBeg = mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationStep / 2
            mRange.AnalysisInclinationNbrSteps = 1
        Else
            ' Adding 0.999 before truncating rounds up: a 10° span with 0.3° steps gives 34 steps
            ' of about 0.294°.
            mRange.AnalysisInclinationNbrSteps = Int((mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg) / mRange.AnalysisInclinationStep + 0.999)
            mRange.AnalysisInclinationStep = (mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg) / mRange.AnalysisInclinationNbrSteps
        End If


        ' Two-dimensional models use two fixed 180° azimuth cells starting at 90°.
        If gSourceModel.SourceInfo.Dimensions = 2 Then
            mRange.AnalysisAzimuthXBeg = PI / 2.0
            mRange.AnalysisAzimuthXEnd = 3.0 * PI / 2.0
            mRange.AnalysisAzimuthXStep = PI
            mRange.AnalysisAzimuthXSteps = 2

        Else

            mRange.AnalysisAzimuthXBeg = mRange.AzimuthXBeg
            mRange.AnalysisAzimuthXEnd = mRange.AzimuthXEnd

            ' Azimuth steps are capped at 2°, with no fifth-of-span rule.
            If gSourceModel.SourceInfo.MachineType = MachineTypes.FPMS Or gSourceModel.SourceInfo.MachineType = MachineTypes.NFMS Then
                mRange.AnalysisAzimuthXStep = Math.Min(0.1 * gSourceModel.SourceInfo.AzimuthXIncDeg * PI / 180.0, 2.0 * PI / 180.0)
            Else
                mRange.AnalysisAzimuthXStep = Math.Min(gSourceModel.SourceInfo.AzimuthXIncDeg * PI / 180.0, 2.0 * PI / 180.0)
            End If

            If mRange.AnalysisAzimuthXStep <= 0.0 Then
                mRange.AnalysisAzimuthXStep = 1.0 * PI / 180.0
            End If

            If mRange.AnalysisAzimuthXStep > (mRange.AnalysisAzimuthXEnd - mRange.AnalysisAzimuthXBeg) Then
                mRange.AnalysisAzimuthXStep = Math.Max(mRange.AnalysisAzimuthXEnd - mRange.AnalysisAzimuthXBeg, 1.0 * PI / 180.0)
                mRange.AnalysisAzimuthXBeg = mRange.AnalysisAzimuthXEnd - mRange.AnalysisAzimuthXStep / 2
                mRange.AnalysisAzimuthXSteps = 1
            Else
                mRange.AnalysisAzimuthXSteps = Int((mRange.AnalysisAzimuthXEnd - mRange.AnalysisAzimuthXBeg) / mRange.AnalysisAzimuthXStep + 0.999)
                mRange.AnalysisAzimuthXStep = (mRange.AnalysisAzimuthXEnd - mRange.AnalysisAzimuthXBeg) / mRange.AnalysisAzimuthXSteps
            End If
        End If

        mRange.SourceFlux = mSourceFlux

        ' Also sets RaysPerUnitFlux and RayFlux as side effects.
        mRange.AnalyzedRatio = CalculateAnalysisRatio()

        ' A polar cap starting within 1° of 180° and ending there, with a full azimuth circle,
        ' collapses into one cell; RaysPerUnitFlux is multiplied by the old azimuth cell count so
        ' the ray total carries over, and AnalyzedRatio is rescaled by the ratio of cap areas
        ' π·sin²(span) from the user start and the analysis start.
        If mRange.InclinationBeg > Math.PI - PI / 180 AndAlso Math.Abs(mRange.InclinationEnd - Math.PI) < 0.001 _
        AndAlso Math.Abs(mRange.AzimuthXEnd - mRange.AzimuthXBeg) <= 2 * Math.PI + 0.001 AndAlso Math.Abs(mRange.AzimuthXEnd - mRange.AzimuthXBeg) >= 2 * Math.PI - 0.001 Then
            mRange.InclinationEnd = PI
            mRange.AnalysisInclinationEnd = PI
            Dim areaTotal As Single = Math.Sin(mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg) ^ 2 * Math.PI
            Dim areaSubset As Single = Math.Sin(mRange.InclinationEnd - mRange.InclinationBeg) ^ 2 * Math.PI
            mRange.AnalyzedRatio *= areaSubset / areaTotal
            mRange.AnalysisInclinationBeg = mRange.InclinationBeg
            mRange.AnalysisInclinationStep = mRange.AnalysisInclinationEnd - mRange.AnalysisInclinationBeg
            mRange.AnalysisInclinationNbrSteps = 1
            mRange.AnalysisAzimuthXBeg = 0
            mRange.AnalysisAzimuthXEnd = 2 * Math.PI
            mRange.AnalysisAzimuthXStep = 2 * Math.PI
            mRange.RaysPerUnitFlux *= mRange.AnalysisAzimuthXSteps
            mRange.AnalysisAzimuthXSteps = 1

        End If

    End Sub

    ''' <summary>
    ''' Integrates intensity over the whole sphere, ignoring the range. Each cell's solid angle
    ''' 2·Δφ·sin(Δθ/2)·sin θ is the exact band area, so a constant intensity of 1 sums to 4π. Side
    ''' effects: the list and grid are rebuilt without the source rotation and mTristimulusType
    ''' becomes Y, so InitializeRaySet must run again before generating rays.
    ''' </summary>
    Public Function CalculateTotalFlux(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Illuminance_lx, Optional ByRef CRIValue As Single = 0) As RadiantCommon.CIEColor

        Dim Inclination As Single
        Dim AzimuthX As Single
        Dim FluxValue As Double
        Dim TAreaBuf As Double
        Dim AreaBuf As Double = 0.0
        Dim TotalFluxBuf As Double()
        Dim dbCurrentMeasurementID As UInt16
        Dim Inclinationstep As Single
        Dim Azimuthstep As Single
        Dim tristemp As MeasurementBase.TristimlusType

        ReDim TotalFluxBuf(2)

        mTristimulusType = MeasurementBase.TristimlusType.Y

        BuildMeasurementList(type)
        ' Fewer than two measurements give zero in every channel.
        If mMeasurementList.Count < 2 Then
            Return New CIEColor(0, 0, 0)
        End If

        If IntensityMethod = IntensityMethodEnum.Bezier Then
            mRectMeasurement = BuildRectangularMeasurement(type)
            If mRectMeasurement Is Nothing Then
                Return New CIEColor(0, 0, 0)
            End If
            With mRectMeasurement
                .ScaleFactorCol *= PI / 180.0F
                .ScaleFactorRow *= PI / 180.0F
            End With
        End If
        ' The outer loop steps inclination by Azimuthstep, built from the model's inclination
        ' increment, and the inner loop steps azimuth by Inclinationstep, built from its azimuth
        ' increment; cells are sampled at their centres.
        Azimuthstep = gSourceModel.SourceInfo.InclinationIncDeg * PI / 180.0
        Inclinationstep = gSourceModel.SourceInfo.AzimuthXIncDeg * PI / 180.0
        ReDim TotalFluxBuf(2)



        For Inclination = 0.5 * Azimuthstep To PI Step Azimuthstep
            For AzimuthX = 0.5 * Inclinationstep To PI * 2.0 Step Inclinationstep
                TAreaBuf = CSng(2 * Inclinationstep * Math.Sin(Azimuthstep / 2.0) * Math.Sin(Inclination))

                ' Nearest-neighbour mode reads the stored values of the single nearest measurement
                ' from lookup grid 0; otherwise the rectangular grid is interpolated.
                If IntensityMethod = IntensityMethodEnum.NearestNeighbor Then
                    mCurrentDirection = New Vector(Inclination, AzimuthX, RadiantCommon.GoniometerType.Spherical)
                    dbCurrentMeasurementID = FindNearestMeasurement(Inclination, AzimuthX)
                    ' Calculate the value of the ray
                    If gSourceModel.SourceInfo.ColorScan Then
                        tristemp = MeasurementBase.TristimlusType.X
                        Do
                            ' For type 55, Y is the product of channels 1 and 0, and channel 1 (the
                            ' intensity) is summed on its own in X. CRIValue is the ratio of the two sums.
                            If type = 55 AndAlso tristemp = MeasurementBase.TristimlusType.Y Then
                                FluxValue = mMeasurementList(dbCurrentMeasurementID)(0) * mMeasurementList(dbCurrentMeasurementID)(tristemp)
                            ElseIf type = 55 AndAlso tristemp = MeasurementBase.TristimlusType.X Then
                                FluxValue = mMeasurementList(dbCurrentMeasurementID)(1)
                            Else
                                FluxValue = mMeasurementList(dbCurrentMeasurementID)(tristemp)
                            End If
                            TotalFluxBuf(tristemp) += FluxValue * TAreaBuf
                            tristemp += 1
                        Loop Until tristemp > 2
                    Else
                        ' Without a colour scan, type 55 sums channel 1 into X and the product of
                        ' channels 1 and 0 into Y, matching the colour-scan case.
                        If type = 55 Then
                            FluxValue = (mMeasurementList(dbCurrentMeasurementID)(1) * mMeasurementList(dbCurrentMeasurementID)(0))
                            TotalFluxBuf(0) += (mMeasurementList(dbCurrentMeasurementID)(1) * TAreaBuf)
                        Else
                            FluxValue = mMeasurementList(dbCurrentMeasurementID)(1)
                        End If
                        TotalFluxBuf(1) += (FluxValue * TAreaBuf)

                    End If
                Else
                    If gSourceModel.SourceInfo.ColorScan Then
                        tristemp = MeasurementBase.TristimlusType.X
                        Do
                            If type = 55 AndAlso tristemp = MeasurementBase.TristimlusType.Y Then
                                FluxValue = GetInterpolatedIntensity(Inclination, AzimuthX, tristemp) * GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.X)
                            ElseIf type = 55 AndAlso tristemp = MeasurementBase.TristimlusType.X Then
                                FluxValue = GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.Y)
                            Else
                                FluxValue = GetInterpolatedIntensity(Inclination, AzimuthX, tristemp)
                            End If
                            TotalFluxBuf(tristemp) += FluxValue * TAreaBuf
                            tristemp += 1
                        Loop Until tristemp > 2
                    Else
                        If type = 55 Then
                            FluxValue = GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.Y) * GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.X)
                            TotalFluxBuf(0) += GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.Y) * TAreaBuf
                        Else
                            FluxValue = GetInterpolatedIntensity(Inclination, AzimuthX, MeasurementBase.TristimlusType.Y)
                        End If
                        TotalFluxBuf(1) += FluxValue * TAreaBuf
                    End If

                End If


            Next AzimuthX
        Next Inclination
        ' CRIValue is left unchanged when the X sum is zero.
        If type = 55 AndAlso TotalFluxBuf(0) <> 0.0 Then
            CRIValue = TotalFluxBuf(1) / TotalFluxBuf(0)
        End If
        Return New CIEColor(CSng(TotalFluxBuf(0)), CSng(TotalFluxBuf(1)), CSng(TotalFluxBuf(2)))
    End Function


    ' Status Updates ************************************************************************************
    Public Event StatusUpdate(ByVal StatusObj As RayStatusEventArg)

    Private WithEvents mStatusForm As StatusForm

    ''' <summary>
    ''' Pumps the message loop after notifying, so a cancel click is handled while long loops run.
    ''' </summary>
    Private Sub UpdateStatus(ByVal StatusObj As RayStatusEventArg)

        mStatusForm.StatusEvent = StatusObj
        RaiseEvent StatusUpdate(StatusObj)
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Sets both flags; CreateRayQueue checks mCancelled after each ray.
    ''' </summary>
    Private Sub StatusFormCancelled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mStatusForm.Cancelled
        mTotalSpectrumCancelled = True
        mCancelled = True
    End Sub


    ''' <summary>
    ''' Integrates intensity times cell solid angle over the sphere on the analysis step sizes, also
    ''' summing the cells whose centres lie in the range. Then RaysPerUnitFlux = rays / analysed and
    ''' RayFlux = (source flux / rays)·ratio. Example: 10000 rays, total 100, analysed 25: ratio
    ''' 0.25, 400 rays per unit, and 1000 lm gives 0.025 per ray, 250 in all.
    ''' </summary>
    Private Function CalculateAnalysisRatio() As Single
        Dim MeasurementList(6) As UInt16
        Dim IntensityBuf As Double
        Dim AreaBuf As Double
        Dim AnalyzedAreaBuf As Double
        Dim AreaInclinationBuf As Double
        Dim TAreaBuf As Double
        Dim Inclination As Single
        Dim AzimuthX As Single
        Dim Azstep As Integer
        Dim Instep As Integer

        AreaBuf = 0.0

        AnalyzedAreaBuf = 0.0

        'Compute total area

        Inclination = CSng(0.5 * mRange.AnalysisInclinationStep)
        ' Cells start half a step from the pole, so centres never sit on it.
        While Inclination < Math.PI
            AzimuthX = CSng(0.5 * mRange.AnalysisAzimuthXStep)
            TAreaBuf = CSng(2 * mRange.AnalysisAzimuthXStep * Math.Sin(mRange.AnalysisInclinationStep / 2.0F) * Math.Sin(Inclination))
            While AzimuthX < 2 * Math.PI

                If IntensityMethod = IntensityMethodEnum.NearestNeighbor Then
                    'Find nearest neighbor vectors
                    mCurrentDirection = New Vector(Inclination, AzimuthX, RadiantCommon.GoniometerType.Spherical)
                    MeasurementList = FindNearest8Measurements(Inclination, AzimuthX)
                    ' Calculate the intensity of the ray
                    IntensityBuf = GetNearestNeighborIntensity(mCurrentDirection, MeasurementList)
                Else
                    ' Calculate the intensity of the ray
                    IntensityBuf = GetInterpolatedIntensity(Inclination, AzimuthX, mTristimulusType)
                End If
                ' Non-positive intensities are skipped, so they never reduce either sum.
                If IntensityBuf > 0 Then
                    AreaInclinationBuf = IntensityBuf * TAreaBuf

                    ' AreaBuf is the total area
                    AreaBuf += AreaInclinationBuf

                    If CommonFunctions.isInSphericalRangeRad(Inclination, AzimuthX, mRange.AnalysisInclinationBeg, mRange.AnalysisInclinationEnd, mRange.AnalysisAzimuthXBeg, mRange.AnalysisAzimuthXEnd) Then
                        AnalyzedAreaBuf += AreaInclinationBuf
                    End If

                End If
                AzimuthX += mRange.AnalysisAzimuthXStep
            End While
            Inclination += mRange.AnalysisInclinationStep
        End While

        ' Below 20% the whole-sphere cells are too coarse for the range's share, so it is resummed
        ' on the range's own grid cells, which align with its edges.
        If AnalyzedAreaBuf / AreaBuf < 0.2 Then
            AnalyzedAreaBuf = 0.0
            Inclination = CSng(mRange.AnalysisInclinationBeg + mRange.AnalysisInclinationStep * 0.5)
            For Instep = 1 To mRange.AnalysisInclinationNbrSteps
                AzimuthX = CSng(mRange.AnalysisAzimuthXBeg + mRange.AnalysisAzimuthXStep * 0.5)
                TAreaBuf = CSng(2 * mRange.AnalysisAzimuthXStep * Math.Sin(mRange.AnalysisInclinationStep / 2.0F) * Math.Sin(Inclination))
                For Azstep = 1 To mRange.AnalysisAzimuthXSteps

                    If IntensityMethod = IntensityMethodEnum.NearestNeighbor Then
                        'Find nearest neighbor vectors
                        mCurrentDirection = New Vector(Inclination, AzimuthX, RadiantCommon.GoniometerType.Spherical)
                        MeasurementList = FindNearest8Measurements(Inclination, AzimuthX)
                        ' Calculate the intensity of the ray
                        IntensityBuf = GetNearestNeighborIntensity(mCurrentDirection, MeasurementList)
                    Else
                        ' Calculate the intensity of the ray
                        IntensityBuf = GetInterpolatedIntensity(Inclination, AzimuthX, mTristimulusType)
                    End If
                    If IntensityBuf > 0 Then
                        AreaInclinationBuf = IntensityBuf * TAreaBuf

                        AnalyzedAreaBuf += AreaInclinationBuf
                    End If
                    AzimuthX += mRange.AnalysisAzimuthXStep
                Next Azstep
                Inclination += mRange.AnalysisInclinationStep
            Next Instep
        End If

        mRange.RaysPerUnitFlux = mNbrOfRaysToGenerate / AnalyzedAreaBuf
        mRange.RayFlux = (mRange.SourceFlux / mNbrOfRaysToGenerate) * (AnalyzedAreaBuf / AreaBuf)
        Return AnalyzedAreaBuf / AreaBuf

    End Function

    ''' <summary>
    ''' Converts to degrees, rounds to the nearest grid point and returns the nearest measurement ID
    ''' from grid 0; it does no wrapping, so angles must lie inside the grid.
    ''' </summary>
    Private Function FindNearestMeasurement(ByVal Inclination As Single, ByVal azimuthX As Single) As UInt16
        Dim theta, phi As Integer

        Inclination *= RADIANTODEGREE
        azimuthX *= RADIANTODEGREE

        theta = CInt(azimuthX / AzimuthDegreeStep)
        phi = CInt(Inclination / InclinationDegreeStep)

        Return RayTraceLUTList(0)(theta, phi)

    End Function

    ''' <summary>
    ''' Returns seven IDs, nearest first, from the seven grids. A negative inclination is mirrored
    ''' and turned half a circle, rows past the last are reflected back and turned half a circle,
    ''' and azimuth wraps by the column count. Example with 1° grids of 360 × 181: inclination 182°
    ''' at azimuth 10° maps to row 178, column 190.
    ''' </summary>
    Private Function FindNearest8Measurements(ByVal inclination As Single, ByVal azimuthX As Single) As UInt16()
        Dim theta, phi, column As Integer
        Dim MeasurementList(6) As UInt16

        inclination *= RADIANTODEGREE
        azimuthX *= RADIANTODEGREE


        theta = CInt(azimuthX / AzimuthDegreeStep)
        phi = CInt(inclination / InclinationDegreeStep)

        If phi < 0 Then
            phi *= -1
            theta = CInt(theta - (RayTraceLUTList(0).GetUpperBound(0) + 1) / 2)
        End If


        While phi > RayTraceLUTList(0).GetUpperBound(1)
            phi = RayTraceLUTList(0).GetUpperBound(1) - (phi - RayTraceLUTList(0).GetUpperBound(1))
            theta = CInt(theta - (RayTraceLUTList(0).GetUpperBound(0) + 1) / 2)
        End While
        While theta > RayTraceLUTList(0).GetUpperBound(0)
            theta -= (RayTraceLUTList(0).GetUpperBound(0) + 1)
        End While
        While theta < 0
            theta += (RayTraceLUTList(0).GetUpperBound(0) + 1)
        End While

        For column = 0 To 6
            MeasurementList(column) = RayTraceLUTList(column)(theta, phi)
        Next

        Return MeasurementList

    End Function


    ' Ray Generation Methods ************************************************************************************


    Private Sub CreateRayQueue()
        ' Fills mRayQueue band by band from mNextInclinationStepToCreate until all bands are done
        ' or MAX_RAYS is reached, then sorts it and hands it to the measurement handler. Each lit
        ' cell gets a random number of rays proportional to intensity and solid angle, each placed
        ' uniformly inside the cell and tied to a measurement by GetRandomView.
        Dim Intensity As Double
        Dim AzimuthX As Single
        Dim Inclination As Single
        Dim mAzimuthXBuf As Single
        Dim IArray(6) As UInt16
        Dim IndexUsed As Integer
        Dim NbrRays As Integer
        Dim RaysBuf As Double
        Dim StaticIntensity As Double
        Dim SampleArea As Double
        Dim DelInc As Single
        Dim InclinationStep As Single
        Dim AzimuthXStep As Single
        Dim drbuf As New RayDirection
        Dim dtSINumBuffer As Single
        Dim InclinationCenter As Single
        Dim dtAzimuthNumBuffer As Single

        Dim NumberOfRaysCreated As Integer

        ' A hundredth of a band, used to average sin θ across the band.
        DelInc = mRange.AnalysisInclinationStep / 100

        InclinationStep = mRange.AnalysisInclinationStep / 2

        AzimuthXStep = mRange.AnalysisAzimuthXStep / 2

        ' 2·Δφ·sin(Δθ/2); multiplied by sin of the band centre it gives the cell's solid angle.
        SampleArea = 2.0F * mRange.AnalysisAzimuthXStep * Math.Sin(InclinationStep)

        mRayQueue.Clear()
        mRayIndex = 0

        GC.Collect()

        Do
            AzimuthX = mRange.AnalysisAzimuthXBeg
            ' Start of the current band; InclinationCenter is its midpoint, where intensity is
            ' sampled.
            Inclination = mRange.AnalysisInclinationBeg + mNextInclinationStepToCreate * mRange.AnalysisInclinationStep
            InclinationCenter = Inclination + InclinationStep
            StaticIntensity = CSng(SampleArea * Math.Sin(InclinationCenter))

            dtSINumBuffer = 0.0

            ' Mean of sin θ from 100 midpoint samples. Inclinations are drawn uniformly inside the
            ' band but area grows with sin θ, so each ray's flux is scaled by sin θ over this
            ' mean, keeping the band's total unchanged on average.
            For i = 0 To 99
                dtSINumBuffer += CSng(Math.Sin((Inclination + (i + 0.5) * DelInc)))
            Next
            dtSINumBuffer /= 100

            For iCounter = 1 To mRange.AnalysisAzimuthXSteps
                ' Azimuth may run past 360° for ranges up to 720°; it is brought back into one
                ' turn.
                If AzimuthX > (Math.PI * 2.0) Then
                    mAzimuthXBuf = AzimuthX - (Math.PI * 2.0)
                Else
                    mAzimuthXBuf = AzimuthX
                End If
                dtAzimuthNumBuffer = mAzimuthXBuf + AzimuthXStep

                mCurrentDirection = New Vector(InclinationCenter, dtAzimuthNumBuffer, RadiantCommon.GoniometerType.Spherical)

                If IntensityMethod = IntensityMethodEnum.NearestNeighbor Then
                    'Find nearest neighbor vectors
                    IArray = FindNearest8Measurements(InclinationCenter, dtAzimuthNumBuffer)

                    ' Calculate the intensity of the ray
                    Intensity = GetNearestNeighborIntensity(mCurrentDirection, IArray)
                Else
                    ' Calculate the intensity of the ray
                    Intensity = GetInterpolatedIntensity(InclinationCenter, dtAzimuthNumBuffer, mTristimulusType)
                End If

                If Intensity > 0 Then

                    'First find the number of rays to place at the current Inclination/azimuth
                    If mRange.RaysPerUnitFlux = 0 Then
                        NbrRays = 1
                    Else
                        RaysBuf = Intensity * mRange.RaysPerUnitFlux

                        ' For 3-D models the count also scales with cell solid angle, and a
                        ' single-cell grid receives the whole requested count.
                        If gSourceModel.SourceInfo.Dimensions = 3 Then
                            If mRange.AnalysisAzimuthXSteps = 1 And mRange.AnalysisInclinationNbrSteps = 1 Then
                                RaysBuf = mNbrOfRaysToGenerate
                            Else
                                RaysBuf *= StaticIntensity
                            End If
                        End If

                        ' Adding a uniform random number before truncating makes the expected
                        ' count exact: 2.3 becomes 2 with probability 0.7 and 3 with 0.3.
                        NbrRays = CInt(Int(RaysBuf + RandomNumber.NextDouble))
                    End If

                    ' Create the randomviews for the Inclination/azimuth
                    If IntensityMethod = IntensityMethodEnum.Bezier Then
                        IArray = FindNearest8Measurements(InclinationCenter, dtAzimuthNumBuffer)
                    End If

                    For i = 1 To NbrRays
                        drbuf = New RayDirection
                        ' Uniform within the cell in both angles; the sin weighting of flux below
                        ' compensates for the uniform inclination draw.
                        drbuf.AzimuthX = mAzimuthXBuf + (RandomNumber.NextDouble * mRange.AnalysisAzimuthXStep)
                        drbuf.Inclination = Inclination + (RandomNumber.NextDouble * mRange.AnalysisInclinationStep)
                        drbuf.Flux = mRange.RayFlux * CSng(Math.Abs(Math.Sin(drbuf.Inclination) / dtSINumBuffer))

                        IndexUsed = GetRandomView(IArray, New RadiantCommon.Vector(drbuf.Inclination, drbuf.AzimuthX, RadiantCommon.GoniometerType.Spherical), NumberOfRaysCreated)
                        drbuf.DatabaseID = CUShort(IndexUsed)

                        mRayQueue.Add(drbuf)

                        'update the user

                        Application.DoEvents()

                        ' Messages are pumped after every ray so the cancel button can set this
                        ' flag.
                        If mCancelled Then
                            mRayQueue.Clear()
                            Exit Sub
                        End If

                    Next
                End If
                AzimuthX += mRange.AnalysisAzimuthXStep


            Next iCounter
            Inclination += mRange.AnalysisInclinationStep
            mNextInclinationStepToCreate += 1

        Loop While mNextInclinationStepToCreate < mRange.AnalysisInclinationNbrSteps And mRayQueue.Count < MAX_RAYS
        ' Force processing of messages so cancel button functions
        Application.DoEvents()

        If mCancelled Then
            mRayQueue.Clear()
            Exit Sub
        End If

        ' An empty batch is not handed on; GetNextRay and InitializeBase treat it as the end of
        ' generation.
        If mRayQueue.Count = 0 Then
            Exit Sub
        End If

        mRayQueue.Sort()
        mMeasurementHandler.SetRayList(mRayQueue)
    End Sub

    ''' <summary>
    ''' Inverse-distance weighting with weight 1/(1 − cos) between each of seven candidates and
    ''' mCurrentDirection; an exact match gets Single.MaxValue and dominates. Example: cosines 0.99
    ''' and 0.96 give weights 100 and 25.
    ''' </summary>
    Private Function GetNearestNeighborIntensity(ByVal Direction As Vector, ByVal Top8Closest() As UInt16) As Single
        Dim FluxSum As Double = 0
        Dim DotProduct As Double
        Dim DotProductSum As Double = 0
        Dim cnt As Integer


        For cnt = 0 To 6
            DotProduct = 1.0 - mMeasurementList(Top8Closest(cnt)).Direction * mCurrentDirection
            If DotProduct > 0.0 Then
                DotProduct = 1.0 / DotProduct
            Else
                DotProduct = Single.MaxValue
            End If
            FluxSum += mMeasurementList(Top8Closest(cnt))(mTristimulusType) * DotProduct
            DotProductSum += DotProduct
        Next

        Return CSng(FluxSum / DotProductSum)

    End Function

    ''' <summary>
    ''' Same weighting against the Direction argument, applied to all three channels; each channel's
    ''' weight sum is the same.
    ''' </summary>
    Private Function GetNearestNeighborIntensityColor(ByVal Direction As Vector, ByVal Top8Closest() As UInt16, Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Illuminance_lx) As Single()
        Dim FluxSum(2) As Double
        Dim DotProduct As Double
        Dim DotProductSum(2) As Double
        Dim cnt As Integer
        Dim rts As MeasurementBase.TristimlusType
        Dim retFlux(2) As Single

        For cnt = 0 To 6
            DotProduct = 1.0 - mMeasurementList(Top8Closest(cnt)).Direction * Direction
            If DotProduct > 0.0 Then
                DotProduct = 1.0 / DotProduct
            Else
                DotProduct = Single.MaxValue
            End If
            rts = MeasurementBase.TristimlusType.X
            Do
                FluxSum(rts) += mMeasurementList(Top8Closest(cnt))(rts) * DotProduct
                DotProductSum(rts) += DotProduct
                rts += 1
            Loop Until rts = 3
        Next

        rts = MeasurementBase.TristimlusType.X
        Do
            retFlux(rts) = CSng(FluxSum(rts) / DotProductSum(rts))
            rts += 1
        Loop Until rts = 3

        Return retFlux

    End Function

    ''' <summary>
    ''' Same weighting applied to each candidate's spectrometer intensity at one wavelength.
    ''' </summary>
    Private Function GetNearestNeighborIntensityWavelength(ByVal Direction As Vector, ByVal Wavelength As Single, ByVal Top8Closest() As UInt16) As Single
        Dim FluxSum As Double
        Dim DotProduct As Double
        Dim DotProductSum As Double
        Dim cnt As Integer
        Dim retFlux As Single

        For cnt = 0 To 6
            DotProduct = 1.0 - mMeasurementList(Top8Closest(cnt)).Direction * Direction
            If DotProduct > 0.0 Then
                DotProduct = 1.0 / DotProduct
            Else
                DotProduct = Single.MaxValue
            End If
            FluxSum += mMeasurementList(Top8Closest(cnt)).SpectrometerMeasurement.Intensity(Wavelength) * DotProduct
            DotProductSum += DotProduct
        Next

        retFlux = CSng(FluxSum / DotProductSum)
        Return retFlux

    End Function

    ''' <summary>
    ''' Divides angles in radians by the grid's radians per cell to get a fractional column and row,
    ''' then interpolates bilinearly. Example: with 1° cells, an azimuth of π/2 maps to column 90.
    ''' </summary>
    Private Function GetInterpolatedIntensity(ByVal Inclination As Single, ByVal AzimuthX As Single, ByVal TrisType As MeasurementBase.TristimlusType) As Single
        Dim IncIndex As Single
        Dim AziIndex As Single

        AziIndex = CSng(AzimuthX / mRectMeasurement.ScaleFactorCol)
        IncIndex = CSng(Inclination / mRectMeasurement.ScaleFactorRow)

        Return Bilinear.Interpolate(mRectMeasurement.GetTristimulusArrayF(TrisType), AziIndex, IncIndex)

    End Function

    ''' <summary>
    ''' Scores each candidate as its cosine to the ray plus a random share of the remaining gap, dot
    ''' + (1 − dot)·U, so nearer measurements usually win but any can; only candidates with positive
    ''' channel-1 values may win. With none, the result is 0, which GetNextRay handles. ClosetIndex
    ''' separately receives the plainly nearest candidate. Example: cosines 0.99 and 0.9 score in
    ''' [0.99, 1] and [0.9, 1].
    ''' </summary>
    Private Function GetRandomView(ByVal ClosestIndexArray() As UInt16, ByVal RayDirection As Vector, ByRef ClosetIndex As Integer) As Integer

        Dim NewDotProduct As Double
        Dim CurrentDotProduct As Double = -1
        Dim bestIndex As Integer
        Dim oldDotProd As Double = -1
        Dim i As Integer

        ' find closest direction to mrayDirection
        For i = 0 To ClosestIndexArray.GetUpperBound(0)
            NewDotProduct = (mMeasurementList(ClosestIndexArray(i)).Direction * RayDirection)
            If NewDotProduct > oldDotProd Then
                ClosetIndex = ClosestIndexArray(i)
                oldDotProd = NewDotProduct
            End If

            NewDotProduct = NewDotProduct + (1 - NewDotProduct) * RandomNumber.NextDouble
            If NewDotProduct > CurrentDotProduct Then
                If mMeasurementList(ClosestIndexArray(i))(1) > 0 Then
                    bestIndex = ClosestIndexArray(i)
                    CurrentDotProduct = NewDotProduct
                End If
            End If

        Next

        Return bestIndex

    End Function

    ''' <summary>
    ''' Builds the cumulative Y-channel table for the image. A total above 90% of the UInt32 range
    ''' is scaled so the sums fit: a total of 5e9 gives a factor of about 0.78. An all-dark image
    ''' gets one entry for pixel 0 with sum 1, so sampling still returns a pixel.
    ''' </summary>
    Private Sub CreateImportanceWeghtedArray(ByVal m As SIGMeasurement)
        Dim NbrGoodPixels As Integer = 0
        Dim contraststep As Single = 1.0F
        Dim PixMatrix(,) As Short = m.GetTristimulusArray(MeasurementBase.TristimlusType.Y)

        Dim PolarAxis As Integer
        Dim TotalPixels As Long = UnSafe.GetPixelSum(PixMatrix, 0, PolarAxis)

        If TotalPixels > UInt32.MaxValue * 0.9 Then
            contraststep = CSng(4294967295.0# / (TotalPixels * 1.1))
        End If

        If TotalPixels > 0 Then
            NbrGoodPixels = UnSafe.GetRayGoodPixelCount(PixMatrix, contraststep, PolarAxis, mPixelSum)
        Else
            ReDim mPixelSum(0)
            mPixelSum(0).PixelNbr = 0
            mPixelSum(0).PixelSum = 1
        End If
    End Sub


    ''' <summary>
    ''' Draws a uniform value below the last cumulative sum and binary-searches for the first entry
    ''' whose sum reaches it, so pixels are picked in proportion to weight. Example: sums 10, 30, 60
    ''' for pixels 4, 7, 9 and a draw of 35 return pixel 9.
    ''' </summary>
    Private Function GetPixelNbr() As Integer
        Dim iLowerBound As Integer = 0
        Dim iupperBound As Integer = mPixelSum.Length

        ' NextDouble is below 1, so the draw is always below the last sum and the search cannot
        ' pass the end.
        Dim iSumBuf As UInt32 = CUInt(mPixelSum(mPixelSum.Length - 1).PixelSum * (RandomNumber.NextDouble))
        Dim imid As Integer

        If iSumBuf < mPixelSum(0).PixelSum Then
            Return mPixelSum(0).PixelNbr
        End If

        Do
            imid = iLowerBound + CInt(Int((iupperBound - iLowerBound) / 2))
            If iSumBuf > mPixelSum(imid).PixelSum Then
                iLowerBound = imid
            Else
                iupperBound = CInt(imid)
            End If
        Loop While (iupperBound - iLowerBound > 1)

        Return mPixelSum(iupperBound).PixelNbr

    End Function


    ''' <summary>
    ''' Returns the values strictly between two integer x positions on the line joining them.
    ''' Example: (2, 10) to (6, 30) gives 15, 20, 25. Adjacent positions give an empty array.
    ''' </summary>
    Private Function doLinearInterpolationBetween2Points(ByVal point1X As Integer, ByVal point1Y As Double, ByVal point2X As Integer, ByVal point2Y As Double) As Single()

        Dim numbetweenpoints As Integer = point2X - point1X - 1
        Dim retArr(numbetweenpoints - 1) As Single
        Dim deltaY As Double = point2Y - point1Y

        Dim deltaX As Double = numbetweenpoints + 1
        Dim slope As Double = deltaY / deltaX
        Dim intercept As Double = point1Y

        For i = 1 To numbetweenpoints
            retArr(i - 1) = slope * i + intercept
        Next


        Return retArr

    End Function

    ''' <summary>
    ''' Resamples an intensity array cell by cell: each output cell's angle pair is converted
    ''' through GoniPosition, turned into fractional input indices with the increments, and read by
    ''' bilinear interpolation.
    ''' </summary>
    Private Function ConvertFromFPMStoSIGCoordinates(ByVal FPMSIntArr(,) As Single, _
        ByVal InterpolatedIncrementAzimuth As Single, ByVal InterpolatedIncrementPolar As Single) As Single(,)

        Dim InterpolatedAzimuthindex As Single
        Dim InterpolatedPolarindex As Single
        Dim goniFPMS As GoniPosition
        Dim SIGPositionPolar As Single
        Dim SIGPositionAzimuth As Single
        Dim tempval As Single
        Dim ConvertArray(FPMSIntArr.GetUpperBound(0), FPMSIntArr.GetUpperBound(1)) As Single


        For iAzimuth = 0 To ConvertArray.GetUpperBound(1)
            For iPolar = 0 To ConvertArray.GetUpperBound(0)
                ' get the polar and azimuth angle for the SIG given the coordinates of FPMS
                goniFPMS = New GoniPosition(New PointTypeSIG(InterpolatedIncrementAzimuth * iAzimuth, InterpolatedIncrementPolar * iPolar))
                SIGPositionPolar = goniFPMS.TypeC.InclinationAngleDeg
                SIGPositionAzimuth = goniFPMS.TypeC.AzimuthAngleDeg
                ' Find the x,y coordinate corrisponding to the SIG's polar and azimuth angles
                InterpolatedAzimuthindex = CSng(SIGPositionAzimuth / InterpolatedIncrementPolar)
                InterpolatedPolarindex = CSng(SIGPositionPolar / InterpolatedIncrementAzimuth)
                ' get the average intensity
                tempval = Bilinear.Interpolate(FPMSIntArr, InterpolatedAzimuthindex, InterpolatedPolarindex)
                'fill the coordinates in SIG intensity array
                ConvertArray(iPolar, iAzimuth) = tempval
            Next
        Next

        Return ConvertArray

    End Function

    ''' <summary>
    ''' Reads come from a clone, so each destination cell is computed from unrotated values while
    ''' the original's arrays are overwritten; missing channels are skipped.
    ''' </summary>
    Private Sub RotateRectangularMatrix(ByRef RectMeasurement As MeasurementF, ByVal Rotation As RadiantCommon.RotationMatrix)
        Dim m As MeasurementF = RectMeasurement.Clone
        Dim tris As MeasurementBase.TristimlusType

        For tris = 0 To 2
            If RectMeasurement.GetTristimulusArray(tris) IsNot Nothing Then
                RotateTrisArray(RectMeasurement, m, Rotation, tris)
            End If
        Next

    End Sub

    ''' <summary>
    ''' For each destination cell, converts indices to angles with the scale factors (still degrees
    ''' when called from InitializeBase), rotates that direction, converts back to SIG angles and
    ''' interpolates the source there; points outside the source grid become 0.
    ''' </summary>
    Private Sub RotateTrisArray(ByVal Destination As MeasurementF, ByVal Source As MeasurementF, ByVal Rotation As _
                                RadiantCommon.RotationMatrix, ByVal TrisIndex As MeasurementBase.TristimlusType)
        Dim OrgAzimuth As Double
        Dim OrgInclination As Double
        Dim DestArray(,) As Single
        Dim SourceArray(,) As Single
        Dim DestIntensity As Single

        Dim GoniPos As RadiantCommon.GoniPosition
        Dim DestSIGCoord As RadiantCommon.PointTypeSIG
        Dim PolarRatio As Single
        Dim AzimuthRatio As Single
        Dim dirVector As RadiantCommon.Vector

        DestArray = Destination.GetTristimulusArray(TrisIndex)

        SourceArray = Source.GetTristimulusArray(TrisIndex)
        Dim u As New RadiantCommon.Interpolation.Linear

        For iAzimuth = 0 To DestArray.GetUpperBound(0)
            For iPolar = 0 To DestArray.GetUpperBound(1)
                ' Get the polar and azimuth of the destination matrix point converting it to SIG coordinates
                OrgAzimuth = Destination.ScaleFactorCol * iAzimuth
                OrgInclination = Destination.ScaleFactorRow * iPolar
                GoniPos = New GoniPosition(New PointTypeSIG(OrgInclination, OrgAzimuth))
                dirVector = GoniPos.Vector()
                ' Rotate the vector by the rotation matrix
                dirVector.Rotate(Rotation)
                ' Convert the new vector coordinates to SIG
                GoniPos = New GoniPosition(dirVector)
                ' find the PointTypeSIG of the coordinate
                DestSIGCoord = GoniPos.TypeSIG
                ' PolarAngleDeg and azimuth angle deg represent the coordinates in SIG
                ' Find the x,y coordinates of the SIG coordinates using the scaling factors in the original matrix
                PolarRatio = CSng(DestSIGCoord.PolarAngleDeg / Destination.ScaleFactorCol)
                AzimuthRatio = CSng(DestSIGCoord.AzimuthAngleDeg / Destination.ScaleFactorRow)
                ' Find the interpolated intensity given the Coordinate of the SIG matrix of the source array
                If PolarRatio >= 0 And PolarRatio <= SourceArray.GetUpperBound(0) And AzimuthRatio >= 0 And AzimuthRatio <= SourceArray.GetUpperBound(1) Then
                    DestIntensity = u.Interpolate(SourceArray, PolarRatio, AzimuthRatio)
                Else
                    DestIntensity = 0
                End If
                ' fill the intensity in the destination array
                DestArray(iAzimuth, iPolar) = DestIntensity
            Next
        Next
    End Sub

    ' Overload methods
    Private Function GetWeightedAverageValue(ByVal InclinationAngle As Single, ByVal AzimuthXAngle As Single, Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Illuminance_lx) As Single()

        ' Nearest-seven colour intensity for a direction given in radians.
        Dim nearestNeighborArray() As UInt16 = New UInt16(6) {}
        Dim dirVector As RadiantCommon.Vector
        dirVector = New RadiantCommon.Vector(InclinationAngle, AzimuthXAngle, RadiantCommon.GoniometerType.Spherical)
        nearestNeighborArray = FindNearest8Measurements(InclinationAngle, AzimuthXAngle)

        Return GetNearestNeighborIntensityColor(dirVector, nearestNeighborArray, type)
    End Function

    ''' <summary>
    ''' Nearest-seven intensity at one wavelength for a direction given in radians.
    ''' </summary>
    Private Function GetWeightedAverageIntensityWavelength(ByVal InclinationAngle As Single, ByVal AzimuthXAngle As Single, ByVal Wavelength As Single) As Single

        Dim nearestNeighborArray() As UInt16 = New UInt16(6) {}
        Dim dirVector As RadiantCommon.Vector
        dirVector = New RadiantCommon.Vector(InclinationAngle, AzimuthXAngle, RadiantCommon.GoniometerType.Spherical)
        nearestNeighborArray = FindNearest8Measurements(InclinationAngle, AzimuthXAngle)

        Return GetNearestNeighborIntensityWavelength(dirVector, Wavelength, nearestNeighborArray)
    End Function

    ''' <summary>
    ''' Loads one measurement image and returns its geometry and angles through the ByRef arguments.
    ''' The flux quantity gives a grayscale or false-colour bitmap plus its value range; any other
    ''' quantity gives a true-colour bitmap and leaves MinValue and MaxValue unchanged. Returns
    ''' Nothing when the ID has no row.
    ''' </summary>
    Public Function GetMeasurementImage(ByVal ImageID As Integer, ByRef CenterCol As Integer, ByRef CenterRow As Integer, ByRef PixelSizeCol As Double, ByRef PixelSizeRow As Double, ByRef TotalFlux As Double, ByRef Inclination As Double, ByRef Azimuth As Double, ByVal Quantity As RadiantCommon.QuantityEnum, ByVal falseColorImage As Boolean, ByRef MinValue As Double, ByRef MaxValue As Double) As Bitmap
        Dim measdt As MeasurementDataSet.MeasurementDataTable
        Dim SIGMeasurementBuf As SIGMeasurement
        measdt = gSourceModel.gMeasurementTA.GetDataByMeasurementID(ImageID)
        If measdt.Count > 0 Then
            Dim MaxBuf As Single
            Dim MinBuf As Single
            Dim MinValueBuf As Single
            Dim MaxValueBuf As Single
            Dim byteArray(,) As Byte

            SIGMeasurementBuf = New SIGMeasurement
            SIGMeasurementBuf.ReadFromDatabase(ImageID)
            CenterCol = SIGMeasurementBuf.CenterCol
            CenterRow = SIGMeasurementBuf.CenterRow
            PixelSizeCol = SIGMeasurementBuf.ScaleFactorCol
            PixelSizeRow = SIGMeasurementBuf.ScaleFactorRow
            TotalFlux = SIGMeasurementBuf.TotalFlux
            Inclination = SIGMeasurementBuf.InclinationAngleDeg
            Azimuth = SIGMeasurementBuf.AzimuthXAngleDeg

            Dim RetBmp As Bitmap = Nothing
            If Quantity = RadiantCommon.QuantityEnum.Flux Then
                ReDim byteArray(-1, -1)
                RetBmp = SIGMeasurementBuf.CreateBitmapFalseColor(False, falseColorImage, False, MeasurementBase.FalseColorOptions.Grayscale, MinBuf, MaxBuf, MinValueBuf, MaxValueBuf, RadiantCommon.QuantityEnum.Flux, False, byteArray)
                MinValue = MinValueBuf
                MaxValue = MaxValueBuf
            Else
                RetBmp = SIGMeasurementBuf.CreateBitmapTrueColor(MeasurementBase.TransformMethod.Radiant, RGBFactor, False, 1.0F, False, GrayLevelArray)

            End If


            Return RetBmp

        Else
            Return Nothing

        End If
    End Function


    ''' <summary>
    ''' Same as GetMeasurementImage for alignment images, always rendered as flux.
    ''' </summary>
    Public Function GetAlignmentImage(ByVal AlignmentImageID As Integer, ByRef CenterCol As Integer, ByRef CenterRow As Integer, ByRef PixelSizeCol As Double, ByRef PixelSizeRow As Double, ByRef TotalFlux As Double, ByRef Inclination As Double, ByRef Azimuth As Double, ByVal FalseColorImage As Boolean, ByRef MinValue As Double, ByRef MaxValue As Double) As Bitmap
        Dim measdt As MeasurementDataSet.MeasurementDataTable
        Dim SIGMeasuremntBuf As SIGMeasurement
        measdt = gSourceModel.gMeasurementTA.GetDataByAlignmentID(AlignmentImageID)
        If measdt.Count > 0 Then
            Dim MaxBuf As Single
            Dim MinBuf As Single
            Dim MinValueBuf As Single
            Dim MaxValueBuf As Single
            Dim byteArray(,) As Byte

            SIGMeasuremntBuf = New SIGMeasurement
            SIGMeasuremntBuf.ReadFromDatabase(AlignmentImageID)
            CenterCol = SIGMeasuremntBuf.CenterCol
            CenterRow = SIGMeasuremntBuf.CenterRow
            PixelSizeCol = SIGMeasuremntBuf.ScaleFactorCol
            PixelSizeRow = SIGMeasuremntBuf.ScaleFactorRow
            TotalFlux = SIGMeasuremntBuf.TotalFlux
            Inclination = SIGMeasuremntBuf.InclinationAngleDeg
            Azimuth = SIGMeasuremntBuf.AzimuthXAngleDeg

            Dim RetBmp As Bitmap

            ReDim byteArray(-1, -1)
            RetBmp = SIGMeasuremntBuf.CreateBitmapFalseColor(False, FalseColorImage, False, MeasurementBase.FalseColorOptions.Grayscale, MinBuf, MaxBuf, MinValueBuf, MaxValueBuf, RadiantCommon.QuantityEnum.Flux, False, byteArray)
            MinValue = MinValueBuf
            MaxValue = MaxValueBuf

            Return RetBmp

        Else
            Return Nothing

        End If
    End Function

    ''' <summary>
    ''' Builds the unit direction for the angles in degrees, rounded to eight places, and asks the
    ''' table adapter for the matching measurement by dot product; −1 when nothing is returned.
    ''' </summary>
    Public Function GetMeasurementID(ByVal Inclination As Double, ByVal Azimuth As Double) As Integer
        Dim x, y, z As Double
        Dim dt As DataTable
        Dim PItemp As Double

        PItemp = Math.Round(Math.PI / 180.0, 8)

        x = Math.Round(Math.Sin(Inclination * PItemp) * Math.Cos(Azimuth * PItemp), 8)
        y = Math.Round(Math.Sin(Inclination * PItemp) * Math.Sin(Azimuth * PItemp), 8)
        z = Math.Round(Math.Cos(Inclination * PItemp), 8)

        dt = gSourceModel.gMeasurementTA.GetMeasurementIDByDotProduct(CDec(x), CDec(PItemp), CDec(y), CDec(z))

        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            Return CInt(dr(0))
        End If
        Return -1

    End Function
    ''' <summary>
    ''' Uses the spectrum of the highest-ID category 9 measurement; −1 when there is none.
    ''' </summary>
    Public ReadOnly Property DominantWavelength() As Integer
        Get

            Dim tmpobj As Object
            tmpobj = gSourceModel.gMeasurementTA.FindMaxMeasIDByCategory(9)
            If IsDBNull(tmpobj) Or tmpobj Is Nothing Then
                Return -1
            End If
            Dim tmpmeas As New SIGMeasurement
            tmpmeas.ReadFromDatabase(CInt(tmpobj))
            Dim tmpcolor As CIEColor
            tmpcolor = tmpmeas.SpectrometerMeasurement.CIEColor


            Return tmpcolor.DominantWavelength

        End Get
    End Property
    ''' <summary>
    ''' Largest width and height over category 0 images. A new connection is built when the model
    ''' has none; it is opened only if closed and closed again only in that case. Returns 0×0 when
    ''' opening or reading fails.
    ''' </summary>
    Public ReadOnly Property MaxImageSize() As Size
        Get
            Dim cmdCount As SqlCeCommand
            Dim cn As SqlCeConnection
            Dim wasClosed As Boolean
            Dim ds As SqlCeDataReader
            Dim ret As Size = New Size(0, 0)

            If gSourceModel Is Nothing Then
                Return ret
            End If

            If Not gSourceModel.connection Is Nothing Then
                cn = gSourceModel.connection
            Else
                cn = New System.Data.SqlServerCe.SqlCeConnection()
                cn.ConnectionString = "Max Database Size=4090;Data Source=" & mDatabaseName & ";Password=YOUR_DB_PASSWORD;Encrypt=TRUE;File Mode=Shared Read"
            End If

            wasClosed = False

            If cn.State = ConnectionState.Closed Then
                Try
                    cn.Open()
                Catch ex As Exception
                    Return ret
                End Try
                wasClosed = True
            End If


            Dim Tr As SqlCeTransaction = cn.BeginTransaction()
            cmdCount = cn.CreateCommand()
            cmdCount.Transaction = Tr

            cmdCount.CommandText = "SELECT MAX(NbrCols) AS Width, MAX(NbrRows) AS Height FROM Measurement WHERE Catagory = 0"

            Dim DataRead As Boolean = True
            ds = Nothing
            Try
                ds = cmdCount.ExecuteReader
                If Not ds.Read() Then
                    DataRead = False
                End If
            Catch ex As Exception
                DataRead = False
            End Try

            If DataRead Then
                ret.Width = ds.Item("Width")
                ret.Height = ds.Item("Height")
            End If

            If wasClosed Then
                cn.Close()
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Same query for category 1 images, run only when a count shows at least one exists; 0×0
    ''' otherwise.
    ''' </summary>
    Public ReadOnly Property MaxAlignmentImageSize() As Size
        Get
            Dim cmdCount As SqlCeCommand
            Dim cn As SqlCeConnection
            Dim wasClosed As Boolean
            Dim ds As SqlCeDataReader
            Dim ret As Size = New Size(0, 0)
            Dim nbrAlignmentImages As Integer

            If gSourceModel Is Nothing Then
                Return ret
            End If

            If Not gSourceModel.connection Is Nothing Then
                cn = gSourceModel.connection
            Else
                cn = New System.Data.SqlServerCe.SqlCeConnection()
                cn.ConnectionString = "Max Database Size=4090;Data Source=" & mDatabaseName & ";Password=YOUR_DB_PASSWORD;Encrypt=TRUE;File Mode=Shared Read"
            End If

            wasClosed = False

            If cn.State = ConnectionState.Closed Then
                Try
                    cn.Open()
                Catch ex As Exception
                    Return ret
                End Try
                wasClosed = True
            End If


            Dim Tr As SqlCeTransaction = cn.BeginTransaction()
            cmdCount = cn.CreateCommand()
            cmdCount.Transaction = Tr

            cmdCount.CommandText = "SELECT COUNT(*) FROM Measurement WHERE Catagory = 1"
            nbrAlignmentImages = cmdCount.ExecuteScalar

            If nbrAlignmentImages > 0 Then

                cmdCount.CommandText = "SELECT MAX(NbrCols) AS Width, MAX(NbrRows) AS Height FROM Measurement WHERE Catagory = 1"

                Dim DataRead As Boolean = True
                ds = Nothing
                Try
                    ds = cmdCount.ExecuteReader
                    If Not ds.Read() Then
                        DataRead = False
                    End If
                Catch ex As Exception
                    DataRead = False
                End Try

                If DataRead Then
                    ret.Width = ds.Item("Width")
                    ret.Height = ds.Item("Height")
                End If
            End If

            If wasClosed Then
                cn.Close()
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Converts the plane normal from degrees to a spherical vector and delegates.
    ''' </summary>
    Private Shared Function getRayIntersectOfPlane(ByVal Ray_0 As RadiantCommon.Vector, _
                                                    ByVal Ray_Dir As RadiantCommon.Vector, _
                                                    ByVal planeNormalInclination As Single, _
                                                    ByVal planeNormalAzimuth As Single, _
                                                    ByRef intersect As RadiantCommon.Vector, _
                                                    ByRef angleToNormal As Single) As Boolean

        Dim planeNormalAngle As New Vector(planeNormalInclination * Math.PI / 180.0, planeNormalAzimuth * Math.PI / 180.0, RadiantCommon.GoniometerType.Spherical)
        Return getRayIntersectOfPlane(Ray_0, Ray_Dir, planeNormalAngle, intersect, angleToNormal)

    End Function

    ''' <summary>
    ''' Returns False for rays parallel to the plane (|n·d| below 1e−8) or meeting it behind their
    ''' origin; otherwise fills intersect and the angle between the reversed ray and the normal.
    ''' </summary>
    Private Shared Function getRayIntersectOfPlane(ByVal Ray_0 As RadiantCommon.Vector, _
                                                    ByVal Ray_Dir As RadiantCommon.Vector, _
                                                    ByVal planeNormalAngle As RadiantCommon.Vector, _
                                                    ByRef intersect As RadiantCommon.Vector, _
                                                    ByRef angleToNormal As Single) As Boolean
        ' intersect a plane: pn_inc and pn_az are the plane normal vector
        ' d is defined  as :
        ' d = -(pn_dot_p0)
        ' if a Ray R(t1) = P_0 + t1*ray_Dir intersects the plane
        ' P_0 is a point on the plane

        ' t1 is defined as :
        ' d + (pn_dot_p0) + t1*(pn_dot_ray_dir) = 0
        ' d + 0 + t1*(pn_dot_ray_dir) = 0
        ' t1 =  -(pn_dot_p0)/(pn_dot_ray_dir)
        ' if (pn_dot_ray_dir) = 0 then the ray is parrallel to the plane (no intersect)
        ' then the ray intersection is at:
        ' R(t1) = P_0 + t1*ray_Dir because P_0 = (0,0,0)
        ' R(t1) = t1* ray_dir  


        ' P_0 is the origin of the plane (0,0,0)
        Dim p_0 As New RadiantCommon.Vector(0, 0, 0)

        ' r_t_0 is the vector from the ray orgin to the plqne oorigin which is zero by defintion. 
        Dim r_t_0 As RadiantCommon.Vector = Ray_0 - p_0


        ' d = -(pn_dot_p0)
        Dim d As Double = -RadiantCommon.Vector.DotProduct(planeNormalAngle, r_t_0)
        ' (pn_dot_ray_dir) 
        Dim pn_dot_ray_dir As Double = RadiantCommon.Vector.DotProduct(planeNormalAngle, Ray_Dir)

        ' (pn_dot_ray_dir) = 0 then the ray is parrallel to the plane (no intersect)
        If Math.Abs(pn_dot_ray_dir) < 0.00000001 Then
            Return False
        End If

        ' t1 for the intersect
        Dim t1 As Double = d / pn_dot_ray_dir

        ' < 0 Then we are intersecting on the other side of the plane (backwards)
        If t1 < 0 Then
            Return False
        End If

        'getintersect Point now
        ' R(t1) = 0 + ray_dir*t1
        intersect = Ray_0 + Ray_Dir * t1


        angleToNormal = RadiantCommon.Vector.AngleBetween(New Vector(-Ray_Dir.X, -Ray_Dir.Y, -Ray_Dir.Z), planeNormalAngle)


        Return True
    End Function

    ''' <summary>
    ''' Builds the plane rotation for the angles and delegates to the overload that takes a matrix.
    ''' </summary>
    Public Shared Function getPointInPlane(ByVal ray As RadiantCommon.Ray, ByVal PlaneNormalInclination As Single, ByVal PlaneNormalAzimuth As Single, ByRef point As PointF) As Boolean
        Dim matrix As RadiantCommon.RotationMatrix = getPlaneRotationMatrix(PlaneNormalInclination, PlaneNormalAzimuth)
        Return getPointInPlane(ray, matrix, point)
    End Function


    ''' <summary>
    ''' For FPMS and NFMS, the angles in radians become degrees and then vertical and horizontal
    ''' angles, the two differing only in the sign of the horizontal rotation; other machines rotate
    ''' by −inclination about Y and −azimuth about Z.
    ''' </summary>
    Public Shared Function getPlaneRotationMatrix(ByVal PlaneNormalInclination As Single, ByVal PlaneNormalAzimuth As Single) As RadiantCommon.RotationMatrix

        Select Case gSourceModel.SourceInfo.MachineType
            Case MachineTypes.FPMS
                Dim goniposition As New RadiantCommon.GoniPosition(New RadiantCommon.PointTypeC(PlaneNormalInclination * 180.0F / Math.PI, PlaneNormalAzimuth * 180.0F / Math.PI))
                Dim planeRotZ As RadiantCommon.RotationMatrix = New RadiantCommon.RotationY(-goniposition.TypeB.HorizAngleDeg * PI_F / 180.0F)
                Dim planeRotX As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(goniposition.TypeB.VertAngleDeg * PI_F / 180.0F)
                Return planeRotZ * planeRotX
            Case MachineTypes.NFMS
                Dim goniposition As New RadiantCommon.GoniPosition(New RadiantCommon.PointTypeC(PlaneNormalInclination * 180.0F / Math.PI, PlaneNormalAzimuth * 180.0F / Math.PI))
                Dim planeRotZ As RadiantCommon.RotationMatrix = New RadiantCommon.RotationY(goniposition.TypeB.HorizAngleDeg * PI_F / 180.0F)
                Dim planeRotX As RadiantCommon.RotationMatrix = New RadiantCommon.RotationX(goniposition.TypeB.VertAngleDeg * PI_F / 180.0F)
                Return planeRotZ * planeRotX
            Case Else
                Dim planeRotY As RadiantCommon.RotationMatrix = New RadiantCommon.RotationY(-PlaneNormalInclination)
                Dim planeRotZ As RadiantCommon.RotationMatrix = New RadiantCommon.RotationZ(-PlaneNormalAzimuth)
                Return planeRotY * planeRotZ
        End Select
    End Function
    ''' <summary>
    ''' Rotates the plane's normal and two in-plane axes with getPlaneRotationMatrix and checks
    ''' where they land: SIG requires them to reach Z, X and Y within 0.9999, FPMS and NFMS only
    ''' check the normal against Z, and other machine types return False.
    ''' </summary>
    Private Function testRotationMatrix(ByVal PlaneNormalInclination As Single, ByVal PlaneNormalAzimuth As Single) As Boolean


        Select Case gSourceModel.SourceInfo.MachineType
            Case MachineTypes.SIG


                Dim planeAzimuthAxis As New RadiantCommon.Vector(PlaneNormalInclination, PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeInclinationAxis As New RadiantCommon.Vector(PlaneNormalInclination + Math.PI / 2.0F, PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeRollAxis As RadiantCommon.Vector = RadiantCommon.Vector.CrossProduct(planeAzimuthAxis, planeInclinationAxis)

                Dim planeRotMat As RadiantCommon.RotationMatrix

                'condition #3 : if after rotation, planeAzimuthAxis then it rotate for only the azimuth (z axis of the gonio), the inclination (around the inclined y axis , ), and the head rotation
                ' around planeAzimuthAxis.
                planeRotMat = getPlaneRotationMatrix(PlaneNormalInclination, PlaneNormalAzimuth)

                planeAzimuthAxis.Rotate(planeRotMat)
                planeInclinationAxis.Rotate(planeRotMat)
                planeRollAxis.Rotate(planeRotMat)
                If planeAzimuthAxis.Z > 0.9999 AndAlso planeInclinationAxis.X > 0.9999 AndAlso planeRollAxis.Y > 0.9999 Then
                    Return True

                Else
                    Return False

                End If
            Case MachineTypes.NFMS
                Dim planeAzimuthAxis As New RadiantCommon.Vector(PlaneNormalInclination, Math.PI - PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeInclinationAxis As New RadiantCommon.Vector(PlaneNormalInclination + Math.PI / 2.0F, Math.PI - PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeRollAxis As RadiantCommon.Vector = RadiantCommon.Vector.CrossProduct(planeAzimuthAxis, planeInclinationAxis)

                Dim planeRotMat As RadiantCommon.RotationMatrix

                'condition #3 : if after rotation, planeAzimuthAxis then it rotate for only the azimuth (z axis of the gonio), the inclination (around the inclined y axis , ), and the head rotation
                ' around planeAzimuthAxis.
                planeRotMat = getPlaneRotationMatrix(PlaneNormalInclination, PlaneNormalAzimuth)

                planeAzimuthAxis.Rotate(planeRotMat)
                planeInclinationAxis.Rotate(planeRotMat)
                planeRollAxis.Rotate(planeRotMat)
                If planeAzimuthAxis.Z > 0.9999 Then
                    Return True
                Else
                    Return False

                End If
            Case MachineTypes.FPMS
                Dim planeAzimuthAxis As New RadiantCommon.Vector(PlaneNormalInclination, PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeInclinationAxis As New RadiantCommon.Vector(PlaneNormalInclination + Math.PI / 2.0F, PlaneNormalAzimuth, RadiantCommon.GoniometerType.Spherical)
                Dim planeRollAxis As RadiantCommon.Vector = RadiantCommon.Vector.CrossProduct(planeAzimuthAxis, planeInclinationAxis)

                Dim planeRotMat As RadiantCommon.RotationMatrix

                'condition #3 : if after rotation, planeAzimuthAxis then it rotate for only the azimuth (z axis of the gonio), the inclination (around the inclined y axis , ), and the head rotation
                ' around planeAzimuthAxis.
                planeRotMat = getPlaneRotationMatrix(PlaneNormalInclination, PlaneNormalAzimuth)

                planeAzimuthAxis.Rotate(planeRotMat)
                planeInclinationAxis.Rotate(planeRotMat)
                planeRollAxis.Rotate(planeRotMat)
                If planeAzimuthAxis.Z > 0.9999 Then
                    Return True

                Else
                    Return False

                End If
        End Select

    End Function

    Public ReadOnly Property TotalMeasurementImages() As Integer
        Get
            Return gSourceModel.gMeasurementTA.CountMeasurementImages.Value
        End Get
    End Property

    Public ReadOnly Property TotalAlignmentImages() As Integer
        Get
            Return gSourceModel.gMeasurementTA.CountAlignmentImages.Value
        End Get
    End Property

    ''' <summary>
    ''' Rounds to a whole number before returning it as Double.
    ''' </summary>
    Public ReadOnly Property MaxMeasuredInclinationAngle() As Double
        Get
            Return CInt(gSourceModel.gMeasurementTA.GetMaxMeasuredInclinationAngle())
        End Get
    End Property

    Public ReadOnly Property Watermark() As Integer
        Get
            Return gSourceModel.SourceInfo.Watermark
        End Get
    End Property

    Public ReadOnly Property MachineType() As RayEngine.MachineTypes
        Get
            Return gSourceModel.SourceInfo.MachineType
        End Get
    End Property

    Public Function GetAlignmentImagesInfo() As DataTable
        Return gSourceModel.gMeasurementTA.GetAlignmentImageInfo
    End Function

    ''' <summary>
    ''' Setting discards every cached image and starts an empty cache; the size is enforced as
    ''' entries are added in ReverseRayTracing.
    ''' </summary>
    Public Property RRTBufferSize() As Integer
        Get
            Return mRRTBufferSize
        End Get
        Set(ByVal NewSize As Integer)
            If Not MeasurementLUT Is Nothing Then
                MeasurementLUT.Clear()
            End If
            MeasurementLUT = New Specialized.OrderedDictionary(NewSize)
            mRRTBufferSize = NewSize
        End Set
    End Property


    ''' <summary>
    ''' Maps an incoming ray to recorded flux. Rays whose emission direction is dark in every grid
    ''' channel, or whose point on the nearest image's plane falls outside that image, get zero.
    ''' Otherwise each channel is the average of an averagesize block around that pixel times the
    ''' image's scale factor.
    ''' </summary>
    Public Sub ReverseRayTracing(ByRef ray As RadiantCommon.Ray, ByVal averagesize As Integer)
        Dim InclinationDeg As Double
        Dim AzimuthDeg As Double
        Dim AzimuthRad As Double
        Dim InclinationRad As Double

        ' Reversing the direction gives the emission angles: (0.5, 0.5, −0.707) gives inclination
        ' 45° and azimuth 225°, after the negative atan2 result is shifted by 360°.
        InclinationRad = Math.Acos(-ray.Direction.Z)
        AzimuthRad = Math.Atan2(-ray.Direction.Y, -ray.Direction.X)
        If AzimuthRad < 0.0 Then
            AzimuthRad += Math.PI * 2.0
        End If

        InclinationDeg = InclinationRad * 180.0 / Math.PI
        AzimuthDeg = AzimuthRad * 180.0 / Math.PI

        Dim lutmeas As Integer
        Dim centercol As Single
        Dim centerrow As Single

        Dim CurMeasurement As RayTraceMeasurement
        Dim pixcoord As PointF
        Dim ptCoord As PointF
        Dim currectROI As Rectangle
        Dim LinearInterpolator As RadiantCommon.Interpolation.Linear

        ' Builds the grid on first use exactly as InitializeBase does, rotating while scale
        ' factors are still in degrees.
        If mRectMeasurement Is Nothing Then
            If mMeasurementList Is Nothing OrElse mMeasurementList.Count = 0 Then
                BuildMeasurementList()
            End If

            mRectMeasurement = BuildRectangularMeasurement()
            If mRectMeasurement Is Nothing Then
                ray.FluxX = 0
                ray.FluxY = 0
                ray.FluxZ = 0
                Exit Sub
            End If
            If mSourceIsRotated Then
                RotateRectangularMatrix(mRectMeasurement, mRotationMatrixRightHandedOpposite)
            End If
            With mRectMeasurement
                .ScaleFactorCol *= PI / 180.0F
                .ScaleFactorRow *= PI / 180.0F
            End With
        End If
        ptCoord = New PointF(AzimuthRad / mRectMeasurement.ScaleFactorCol, InclinationRad / mRectMeasurement.ScaleFactorRow)
        ' A direction dark in every available channel is rejected without touching the database.
        If UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Y), ptCoord) = 0 Then
            If mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.X) Is Nothing OrElse UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.X), ptCoord) = 0 Then
                If mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Z) Is Nothing OrElse UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Z), ptCoord) = 0 Then
                    ray.FluxX = 0
                    ray.FluxY = 0
                    ray.FluxZ = 0
                    Exit Sub
                End If
            End If
        End If

        ' The azimuth index wraps by the column count and the inclination index is capped at the
        ' last row, so 360° maps back to column 0.
        lutmeas = RayTraceLUTList(0)(CInt(AzimuthDeg / AzimuthDegreeStep) Mod RayTraceLUTList(0).GetLength(0), Math.Min(RayTraceLUTList(0).GetUpperBound(1), CInt(InclinationDeg / InclinationDegreeStep)))

        CurMeasurement = New RayTraceMeasurement

        If MeasurementLUT Is Nothing Then
            MeasurementLUT = New Specialized.OrderedDictionary(mRRTBufferSize)
        End If


        ' Hit: moved to the end to mark it most recent. Miss: read from the database, its plane
        ' rotation computed, the oldest entry evicted when full, and a clone stored with the
        ' rotation.
        If MeasurementLUT.Contains(lutmeas) Then
            CurMeasurement = CType(MeasurementLUT(lutmeas), RayTraceMeasurement)
            MeasurementLUT.Remove(lutmeas)
            MeasurementLUT.Add(lutmeas, CurMeasurement)
        Else
            CurMeasurement.ReadFromDatabase(lutmeas)
            CurMeasurement.RotationMatrix = getPlaneRotationMatrix(CurMeasurement.InclinationAngle, CurMeasurement.AzimuthXAngle)

            If MeasurementLUT.Count >= mRRTBufferSize Then
                MeasurementLUT.RemoveAt(0)
            End If

            MeasurementLUT.Add(lutmeas, New RayTraceMeasurement(CType(CurMeasurement.Clone, Measurement), CurMeasurement.RotationMatrix))
        End If

        pixcoord = New PointF
        If Not getPointInPlane(ray, CurMeasurement.RotationMatrix, pixcoord) Then
            ray.FluxX = 0
            ray.FluxY = 0
            ray.FluxZ = 0
            Exit Sub
        End If

        ' SIG images are mirrored in X, as in GetNextRay.
        If gSourceModel.SourceInfo.MachineType = MachineTypes.SIG Then
            pixcoord.X *= -1.0F
        End If
        ' Plane offset divided by pixel size gives the pixel offset from the image centre.
        centercol = CurMeasurement.CenterColF + (pixcoord.X / CurMeasurement.ScaleFactorCol)
        centerrow = CurMeasurement.CenterRowF + (pixcoord.Y / CurMeasurement.ScaleFactorRow)
        If centercol < 0 OrElse centercol >= CurMeasurement.NbrCols OrElse centerrow < 0 OrElse centerrow >= CurMeasurement.NbrRows Then
            ray.FluxX = 0
            ray.FluxY = 0
            ray.FluxZ = 0
            Exit Sub
        End If


        ' Sizes below 2 give a zero-size block.
        If averagesize < 2 Then averagesize = 0

        currectROI = New Rectangle((CInt(centercol - (averagesize / 2.0))), CInt(centerrow - (averagesize / 2.0)), averagesize, averagesize)

        LinearInterpolator = New RadiantCommon.Interpolation.Linear

        If CurMeasurement.TristimulusArray(MeasurementBase.TristimlusType.X) Is Nothing Then
            ray.FluxX = 0
        Else
            ray.FluxX = RadiantCommonCS.UnSafe.GetBlockAvg(CurMeasurement.TristimulusArray(MeasurementBase.TristimlusType.X), currectROI) * CurMeasurement.TrisScaleFactor
        End If


        ray.FluxY = RadiantCommonCS.UnSafe.GetBlockAvg(CurMeasurement.TristimulusArray(MeasurementBase.TristimlusType.Y), currectROI) * CurMeasurement.TrisScaleFactor

        If CurMeasurement.TristimulusArray(MeasurementBase.TristimlusType.Z) Is Nothing Then
            ray.FluxZ = 0
        Else
            ray.FluxZ = RadiantCommonCS.UnSafe.GetBlockAvg(CurMeasurement.TristimulusArray(MeasurementBase.TristimlusType.Z), currectROI) * CurMeasurement.TrisScaleFactor
        End If

    End Sub
    ''' <summary>
    ''' Grid spacing is a tenth of the model increment, capped at 1°, with columns over 360° and
    ''' rows over 181°: 5° increments give 0.5° steps and 720 × 362 grids. Grids already in memory
    ''' with that shape are kept; otherwise the seven stored grids (category 10) are loaded and
    ''' checked, and failing that rebuilt from all measurement directions and saved.
    ''' </summary>
    Public Sub InitRayTraceLUT()
        Dim InclinationDegreeSteps As Integer
        Dim AzimuthDegreeSteps As Integer
        Dim ushortimg(,) As UInt16
        Dim sw As Stopwatch
        Dim time As Double

        InclinationDegreeStep = Math.Min(0.1 * gSourceModel.SourceInfo.InclinationIncDeg, 1.0)
        AzimuthDegreeStep = Math.Min(0.1 * gSourceModel.SourceInfo.AzimuthXIncDeg, 1.0)

        AzimuthDegreeSteps = CInt(360 / AzimuthDegreeStep)
        ' 181° of rows so that 180° itself has a row.
        InclinationDegreeSteps = CInt(181 / InclinationDegreeStep)

        If RayTraceLUTList.Count = 7 AndAlso _
            RayTraceLUTList(0).GetUpperBound(0) = AzimuthDegreeSteps - 1 AndAlso _
            RayTraceLUTList(0).GetUpperBound(1) = InclinationDegreeSteps - 1 Then
            Exit Sub
        End If

        Dim data As MeasurementDataSet.MeasurementDataTable = gSourceModel.gMeasurementTA.GetDataByCatagory(10)
        Dim dr As MeasurementDataSet.MeasurementRow
        Dim db As MeasurementDataSet.MeasurementDataTable
        Dim dbr As MeasurementDataSet.MeasurementRow
        Dim rayTraceVectors As List(Of RayTraceVector)
        Dim ClosestM As Integer
        Dim ushortArray As UInt16(,)
        Dim tmpGoniPos As GoniPosition


        Using data
            ' Stored grids are used only when exactly seven rows exist and the decoded shape
            ' matches the current steps.
            If data.Count = 7 Then
                If RayTraceLUTList.Count <> 7 Then
                    RayTraceLUTList.Clear()
                    For Each dr In data
                        RayTraceLUTList.Add(UnSafe.ByteToUShort(DecompressBytes(dr.TrisY), dr.NbrCols, dr.NbrRows))
                    Next
                    If RayTraceLUTList.Count <> 7 OrElse RayTraceLUTList(0) Is Nothing OrElse _
                        RayTraceLUTList(0).GetUpperBound(0) <> AzimuthDegreeSteps - 1 OrElse _
                        RayTraceLUTList(0).GetUpperBound(1) <> InclinationDegreeSteps - 1 Then
                        RayTraceLUTList.Clear()
                        GoTo CreateRaytraceLUT
                    End If
                    Exit Sub
                End If
                Exit Sub
            Else
                ' Any other number of stored rows forces a rebuild.
                RayTraceLUTList.Clear()
            End If
        End Using

CreateRaytraceLUT:

        RaiseEvent UpdatingLUT(Me, New System.EventArgs)


        rayTraceVectors = New List(Of RayTraceVector)

        db = gSourceModel.gMeasurementTA.GetMeasurementIDwithAngles()

        ' NFMS positions are converted to Type B angles, the horizontal angle negated and the two
        ' swapped, and the resulting vector is stored.
        If gSourceModel.SourceInfo.MachineType = RayEngine.MachineTypes.NFMS Then
            For Each dbr In db
                tmpGoniPos = New GoniPosition(New PointTypeC(dbr.InclinationAngleDeg, dbr.AzimuthXAngleDeg))
                Dim inclinationdegrees As Double = tmpGoniPos.TypeB.HorizAngleDeg
                Dim azimuthdegrees As Double = tmpGoniPos.TypeB.VertAngleDeg
                tmpGoniPos = New GoniPosition(New PointTypeB(-inclinationdegrees, azimuthdegrees))
                rayTraceVectors.Add(New RayTraceVector(tmpGoniPos.Vector.X, tmpGoniPos.Vector.Y, tmpGoniPos.Vector.Z, dbr.MeasurementID))
            Next
        Else
            For Each dbr In db
                rayTraceVectors.Add(New RayTraceVector(dbr.InclinationAngleDeg * PI_F / 180.0F, dbr.AzimuthXAngleDeg * PI_F / 180.0F, dbr.MeasurementID))
            Next
        End If

        ' With no measurements the grids stay empty and nothing is saved.
        If rayTraceVectors.Count = 0 Then
            Exit Sub
        End If

        ' With fewer than seven measurements only that many grids are built, so every slot of the
        ' sort buffer is filled for every cell.
        ClosestM = System.Math.Min(6, rayTraceVectors.Count - 1)
        RayTraceLUTList.Clear()
        For i = 0 To ClosestM
            ReDim ushortimg(AzimuthDegreeSteps - 1, InclinationDegreeSteps - 1)
            RayTraceLUTList.Add(ushortimg)
        Next
        sw = New Stopwatch
        sw.Start()


        ' Rows run in parallel, and each iteration writes only cells with its own inclination
        ' index, so threads never share a cell. Per cell, measurements are kept in a small buffer
        ' sorted by descending dot product, each candidate inserted and the rest shifted down.
        Parallel.For(0, InclinationDegreeSteps, Sub(ii)
                                                    Dim ia As Integer
                                                    Dim VectorToEval As RadiantCommon.Vector
                                                    Dim forsort As Tuple(Of Integer, Double)()
                                                    Dim cm As RayTraceVector
                                                    Dim dotprod As Double
                                                    Dim ibb As Integer
                                                    Dim lowisindex As Integer
                                                    Dim oLDcpDOT As Int32
                                                    For ia = 0 To AzimuthDegreeSteps - 1
                                                        ' Cells sit on grid points: row ii is inclination
                                                        ' ii·step and column ia azimuth ia·step, so row 0 is
                                                        ' the pole.
                                                        VectorToEval = New Vector(ii * InclinationDegreeStep * (PI_F / 180.0F), ia * AzimuthDegreeStep * (PI_F / 180.0F), GoniometerType.Spherical)
                                                        forsort = New Tuple(Of Integer, Double)(ClosestM) {}
                                                        For ibb = 0 To rayTraceVectors.Count - 1 Step 1
                                                            cm = rayTraceVectors(ibb)
                                                            dotprod = CType(cm, Vector) * VectorToEval
                                                            For lowisindex = 0 To ClosestM Step 1
                                                                If forsort(lowisindex) Is Nothing Then
                                                                    forsort(lowisindex) = New Tuple(Of Integer, Double)(ibb, dotprod)
                                                                    Exit For
                                                                ElseIf forsort(lowisindex).Item2 < dotprod Then
                                                                    For oLDcpDOT = ClosestM To lowisindex + 1 Step -1
                                                                        forsort(oLDcpDOT) = forsort(oLDcpDOT - 1)
                                                                    Next
                                                                    forsort(lowisindex) = New Tuple(Of Integer, Double)(ibb, dotprod)
                                                                    Exit For
                                                                End If
                                                            Next
                                                        Next
                                                        For v = 0 To ClosestM
                                                            RayTraceLUTList(v)(ia, ii) = CUShort(rayTraceVectors(forsort(v).Item1).MeasurementID)
                                                        Next
                                                    Next
                                                End Sub)
        sw.Stop()
        time = sw.ElapsedMilliseconds

        ' Missing slots reuse the last built grid, the same array object, so lookups by index 0–6
        ' always succeed.
        If ClosestM < 6 Then
            For v = ClosestM + 1 To 6
                RayTraceLUTList.Add(RayTraceLUTList(ClosestM))
            Next
        End If

        ' Old stored grids are deleted before the new ones are written.
        gSourceModel.gMeasurementTA.DeleteByCatagory(10)

        Dim dt As New MeasurementDataSet.MeasurementDataTable
        Dim drImg As MeasurementDataSet.MeasurementRow
        For Each ushortArray In RayTraceLUTList
            drImg = dt.NewMeasurementRow()
            With drImg
                .Catagory = 10
                .MeasurementDesc = "Reverse Ray Tracing LUT"
                ' Grid values are stored as compressed bytes; the other fields get fixed values
                ' for the table's columns.
                .TrisY = CompressBytes(UnSafe.UShortToByte(ushortArray))
                .NbrCols = AzimuthDegreeSteps
                .NbrRows = InclinationDegreeSteps
                .DistanceUnit = RadiantCommon.DistanceUnitType.Millimeters
                .SpectralResponse = RadiantCommon.SpectralResponseType.SPD
                .PhotometricTerm = 1
                .PhotometricUnit = RadiantCommon.PhotometricUnitType.lx
                .CoordinateSystem = RadiantCommon.CoordinateSystemType.Goniometer_Spherical_Coordinates
                .Content = RadiantCommon.Content.Direction_Image_Intensity
                .CenterCol = 0.0F
                .CenterRow = 0.0F
                .ScaleFactorCol = 0.001F
                .ScaleFactorRow = 0.001F
                .BinLevelCol = 0
                .BinLevelRow = 0
                .NbrAveraged = 0
                .LastChangedDate = Date.FromOADate(0)
                .TrisScaleFactor = 0.0
                .CCDTemperature = 0.0
                .DigitizingSpeed = 0
                .CompressionSaveType = 0
                .SpecWavelengthBeg = 0.0
                .SpecWavelengthEnd = 0.0
                .SpecNbrWaveLengths = 0
                .SpecExposureTime = 0
                .SpecMeasurementDateTime = Date.FromOADate(0)
                .SpecUOM = 0
                .SpecUOMQuantity = 0
                .SpecSaturationLevel = 0.0F
                .NumberOfRays = 0
                .NumberOfSmooths = 0
                .PlaneDistance = 0.0F
                .PlaneWidth = 0.0F
                .PlaneHeight = 0.0F
                .PlaneResolutionX = 0
                .PlaneResolutionY = 0
                .PlaneFlux = 0.0#
                .SpecCx = 0.0F
                .SpecCy = 0.0F
                .SpecCCT = 0.0F
                .CRI = 0.0F
                .SpecIllum = 0.0F
                .SpecIntensity = 0.0F
                .POIPointID = 0
                .InclinationAngleDeg = 0.0F
                .AzimuthXAngleDeg = 0.0F
            End With
            dt.AddMeasurementRow(drImg)
        Next
        gSourceModel.gMeasurementTA.Update(dt)
        dt.AcceptChanges()

        RaiseEvent LUTInitialized(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Writes a four-byte length header in BitConverter's byte order ahead of the data, at the
    ''' fastest compression level; Finish writes the gzip trailer before the stream is read out.
    ''' </summary>
    Private Function CompressBytes(ByVal ByteArray As Byte()) As Byte()
        Dim OutStream As New MemoryStream
        Dim comStream As New GZipOutputStream(OutStream)
        comStream.SetLevel(1)
        comStream.Write(BitConverter.GetBytes(ByteArray.Length), 0, 4)
        comStream.Write(ByteArray, 0, ByteArray.Length)
        comStream.Finish()
        Dim retarray As Byte() = OutStream.ToArray
        comStream.Close()
        Return retarray
    End Function
    ''' <summary>
    ''' Reads the length header, then keeps reading until that many bytes arrive or the stream ends,
    ''' since one Read may return fewer bytes than asked.
    ''' </summary>
    Private Function DecompressBytes(ByVal ByteArray As Byte()) As Byte()

        Dim OutStream As New MemoryStream(ByteArray)
        Dim unCompStream As New GZipInputStream(OutStream)
        Dim unCompLen As Byte() = New Byte(3) {}
        unCompStream.Read(unCompLen, 0, 4)
        Dim outlen As Integer = BitConverter.ToInt32(unCompLen, 0)
        Dim retarray As Byte() = New Byte(outlen - 1) {}
        Dim offset As Integer = 0
        Dim singleread As Integer
        Do
            singleread = unCompStream.Read(retarray, offset, outlen - offset)
            offset += singleread
        Loop While singleread > 0 And offset < outlen
        Return retarray
    End Function
    ''' <summary>
    ''' Same angle and darkness checks as ReverseRayTracing, but returns the nearest measurement's
    ''' stored X, Y and Z values directly, or zero when its ID is not in the list.
    ''' </summary>
    Public Sub ReverseRayTracingIntensity(ByRef ray As RadiantCommon.Ray)
        Dim InclinationDeg As Double
        Dim AzimuthDeg As Double
        Dim AzimuthRad As Double
        Dim InclinationRad As Double

        InclinationRad = Math.Acos(-ray.Direction.Z)
        AzimuthRad = Math.Atan2(-ray.Direction.Y, -ray.Direction.X)
        If AzimuthRad < 0.0 Then
            AzimuthRad += Math.PI * 2.0
        End If

        InclinationDeg = InclinationRad * 180.0 / Math.PI
        AzimuthDeg = AzimuthRad * 180.0 / Math.PI


        Dim lutmeas As Integer
        Dim pixcoord As PointF
        If mRectMeasurement Is Nothing Then
            If mMeasurementList Is Nothing OrElse mMeasurementList.Count = 0 Then
                BuildMeasurementList()
            End If
            mRectMeasurement = BuildRectangularMeasurement()
            If mRectMeasurement Is Nothing Then
                ray.FluxX = 0
                ray.FluxY = 0
                ray.FluxZ = 0
                Exit Sub
            End If
            If mSourceIsRotated Then
                RotateRectangularMatrix(mRectMeasurement, mRotationMatrixRightHandedOpposite)
            End If
            With mRectMeasurement
                .ScaleFactorCol *= PI / 180.0F
                .ScaleFactorRow *= PI / 180.0F
            End With
        End If
        pixcoord = New PointF(AzimuthRad / mRectMeasurement.ScaleFactorCol, InclinationRad / mRectMeasurement.ScaleFactorRow)
        If UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Y), pixcoord) = 0 Then
            If mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.X) Is Nothing OrElse UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.X), pixcoord) = 0 Then
                If mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Z) Is Nothing OrElse UnSafe.GetPixel(mRectMeasurement.TristimulusArray(MeasurementF.TristimlusType.Z), pixcoord) = 0 Then
                    ray.FluxX = 0
                    ray.FluxY = 0
                    ray.FluxZ = 0
                    Exit Sub
                End If
            End If
        End If
        lutmeas = RayTraceLUTList(0)(CInt(AzimuthDeg / AzimuthDegreeStep) Mod RayTraceLUTList(0).GetLength(0), Math.Min(RayTraceLUTList(0).GetUpperBound(1), CInt(InclinationDeg / InclinationDegreeStep)))

        If mMeasurementList Is Nothing OrElse mMeasurementList.Count = 0 Then
            BuildMeasurementList()
        End If
        If mMeasurementList.ContainsKey(CUShort(lutmeas)) Then
            Dim dir As MeasurementDirection
            dir = mMeasurementList(CUShort(lutmeas))
            ray.FluxX = dir(0)
            ray.FluxY = dir(1)
            ray.FluxZ = dir(2)
        Else
            ray.FluxX = 0
            ray.FluxY = 0
            ray.FluxZ = 0
        End If
    End Sub
    ''' <summary>
    ''' Replaces the shared generator, so a fixed seed makes later runs repeatable for every
    ''' instance.
    ''' </summary>
    Public Sub SeedRandom(ByVal seed As Integer)
        RandomNumber = New System.Random(seed)
    End Sub

    ''' <summary>
    ''' Opens the connection if needed and closes it only in that case. A numeric decrypted
    ''' Watermark setting is divided by the number of category 0 measurements and rounded; a
    ''' missing, empty or non-numeric setting, or a failed open, gives 0.
    ''' </summary>
    Public Shared Function getWatermark(ByVal conn As SqlCeConnection) As Integer

        Dim wasClosed As Boolean = False
        Dim command As SqlCeCommand
        Dim value As String

        If conn.State = ConnectionState.Closed Then
            Try
                conn.Open()
            Catch ex As Exception
                Return (0)
            End Try
            wasClosed = True
        End If

        Dim Tr As SqlCeTransaction = conn.BeginTransaction()
        command = conn.CreateCommand()
        command.Transaction = Tr
        command.CommandText = "SELECT Value FROM Settings WHERE Category = 'Source_Info' AND Setting = 'Watermark'"

        value = CType(command.ExecuteScalar, String)
        If Not String.IsNullOrEmpty(value) Then
            Dim multiplier As String = SourceModelClass.encryptor.Decryption(value)
            If IsNumeric(multiplier) Then
                'Access to Measurement table
                command.CommandText = "SELECT COUNT(*) FROM Measurement WHERE Catagory = 0"
                Dim UniqueInstance As Integer = command.ExecuteScalar
                Dim watermarkvalue As Integer = CInt(CDbl(CLng(multiplier)) / UniqueInstance) ' remember to cast to double.
                If wasClosed Then
                    conn.Close()
                End If
                Return watermarkvalue
            End If
        End If

        If wasClosed Then
            conn.Close()
        End If
        Return (0)

    End Function
    ''' <summary>
    ''' Expects an open connection; returns the first category 0 date, or the default Date when
    ''' anything fails.
    ''' </summary>
    Public Shared Function GetMeasurementDateTime(ByVal conn As SqlCeConnection) As Date
        Dim Tr As SqlCeTransaction
        Dim command As SqlCeCommand
        Dim dtBuf As Date

        Try
            Tr = conn.BeginTransaction()
            command = conn.CreateCommand()
            command.Transaction = Tr

            command.CommandText = "SELECT MeasurementDateTime FROM Measurement WHERE Catagory = 0"

            dtBuf = CDate(command.ExecuteScalar)
            Return dtBuf

        Catch ex As Exception
        End Try

        Return Nothing
    End Function


    ''' <summary>
    ''' Returns False without a model or for FPMS models; otherwise fills samples from a far-field
    ''' generator bound to this engine.
    ''' </summary>
    Public Function GetSampledFarFieldIntensity(ByRef samples(,) As stTrisIntensity, ByVal globalScaling As Single) As Boolean
        If gSourceModel Is Nothing Then
            Return False
        End If
        If gSourceModel.SourceInfo.MachineType = MachineTypes.FPMS Then
            Return False
        End If
        Dim farFieldGen As New FarFieldGenerator(Me)
        samples = farFieldGen.GetSampledFarFieldIntensity(globalScaling)
        Return True

    End Function


    ''' <summary>
    ''' Looks for a stored CRI image at inclination 0° and azimuth 0° (front) or 180° and 0° (back)
    ''' whose description starts with the CRI prefix. Only when no CRI rows exist at all is the
    ''' image generated; rows that exist without a match return Nothing.
    ''' </summary>
    Public Function GetCRIRadarImage(ByVal front As Boolean, ByRef CenterCol As Integer, ByRef CenterRow As Integer, ByRef PixelSizeCol As Double, ByRef PixelSizeRow As Double, ByRef TotalFlux As Double, ByRef Inclination As Double, ByRef Azimuth As Double, ByVal falseColorImage As Boolean, ByRef MinValue As Double, ByRef MaxValue As Double) As Bitmap
        Dim CRIBuf As SIGMeasurement = Nothing
        Dim dt As MeasurementDataSet.MeasurementDataTable = gSourceModel.gMeasurementTA.GetCRIRadarImageInfo()
        If dt.Count > 0 Then

            For Each measCount As MeasurementDataSet.MeasurementRow In dt
                ' The empty branch accepts back views at 180°/0°; the ElseIf skips everything else
                ' except front views at 0°/0°.
                If Not front AndAlso measCount.InclinationAngleDeg = 180 AndAlso measCount.AzimuthXAngleDeg = 0 Then

                ElseIf Not front OrElse measCount.InclinationAngleDeg <> 0 OrElse measCount.AzimuthXAngleDeg <> 0 Then
                    Continue For
                End If


                'We have a CRI.  Note there was a change in the CRI here.  We need the name to change
                'without adding a field in the database.  measCount.MeasurementDesc = "ProSource - CRI (as measured) forward"
                'InclinationAngleDeg = 0   AzimuthXAngleDeg = 0
                'measCount.MeasurementDesc = "ProSource - CRI (as measured) backward"
                'InclinationAngleDeg = 180  AzimuthXAngleDeg = 0 
                If measCount.MeasurementDesc.StartsWith("ProSource - CRI (as measured)") Then
                    CRIBuf = New SIGMeasurement
                    CRIBuf.ReadFromDatabase(measCount.MeasurementID)
                    Exit For
                End If
            Next
        Else
            'if backwards is true then look at inclination of 180 degrees
            If front Then
                GenerateCRIRadarPlots(CRIBuf, RadarPlotViewEnum.Forward)
            Else

                GenerateCRIRadarPlots(CRIBuf, RadarPlotViewEnum.Backward)
            End If
        End If

        If Not CRIBuf Is Nothing Then
            Dim MaxBuf As Single
            Dim MinBuf As Single
            Dim MinValueBuf As Single
            Dim MaxValueBuf As Single

            CenterCol = CRIBuf.CenterCol
            CenterRow = CRIBuf.CenterRow
            PixelSizeCol = CRIBuf.ScaleFactorCol
            PixelSizeRow = CRIBuf.ScaleFactorRow
            TotalFlux = CRIBuf.TotalFlux
            Inclination = CRIBuf.InclinationAngleDeg
            Azimuth = CRIBuf.AzimuthXAngleDeg

            Dim byteArray(-1, -1) As Byte
            Dim RetBmp As Bitmap

            RetBmp = CRIBuf.CreateBitmapFalseColor(False, falseColorImage, False, MeasurementBase.FalseColorOptions.Grayscale, MinBuf, MaxBuf, MinValueBuf, MaxValueBuf, RadiantCommon.QuantityEnum.Flux, False, byteArray)
            MinValue = MinValueBuf
            MaxValue = MaxValueBuf

            Return RetBmp

        Else
            Return Nothing

        End If


    End Function

    ''' <summary>
    ''' Builds the radar plot through a second engine opened on the same file and connection, wraps
    ''' it as a CRI measurement at inclination 0° or 180°, then reopens the file here, because
    ''' opening it there replaced the shared gSourceModel. Reopening also resets this engine's flux
    ''' and initialization.
    ''' </summary>
    Protected Sub GenerateCRIRadarPlots(ByRef Meas As SIGMeasurement, ByVal radarPlotView As RadarPlotViewEnum)
        Dim tmpNear As New NearFieldGeneratorClass
        Dim tmpFilename As String = Me.RSM_FileName
        tmpNear.RayEngine.RSMOpenAndConnect(tmpFilename, gSourceModel.connection)
        Dim measf As MeasurementF = tmpNear.BuildNearFieldIntensityRadarPlot(radarPlotView, 90, PhotometricTermType.Color_Rendering_Index)
        Meas = New SIGMeasurement(New Measurement(measf, 0))
        Meas.Category = SIGMeasurement.CatagoryEnum.CRIData

        If radarPlotView = RadarPlotViewEnum.Forward Then
            Meas.InclinationAngleDeg = 0
        Else
            Meas.InclinationAngleDeg = 180
        End If
        Meas.CalcIntensity()


        tmpNear = Nothing

        'since we changed the filename of the radar plot, we need to use the old name.  We'll oepn the orginal filename
        RSMOpenAndConnect(tmpFilename, gSourceModel.connection)
    End Sub
    ''' <summary>
    ''' Reports whether the model already holds colour intensity data.
    ''' </summary>
    Public ReadOnly Property ColorIntensityPresent() As Boolean
        Get
            Return gSourceModel.SourceInfo.ColorIntensityData
        End Get
    End Property

    ''' <summary>
    ''' Recomputes intensities in the model, then rebuilds the measurement list so lookups see the
    ''' new values.
    ''' </summary>
    Public Sub CalculateColorIntensity()
        gSourceModel.calculateIntensity()
        BuildMeasurementList()
    End Sub


End Class
