' Represents one photometric measurement image together with what the base Measurement does not
' hold: camera angles, a category, cached XYZ intensities, a spectrometer result and
' illuminance-on-a-plane settings. ReadFromDatabase chooses a loader from
' gSourceModel.gRSMModelType. The RS6 and RS7 loaders decode stored images with RiImage20NoLead
' and build the data through CreateMeasurement. The RS8 loaders unpack compressed tristimulus
' arrays and read the metadata columns directly. WriteToDatabase saves to the Measurement and
' ImageStats tables through the table adapters on gSourceModel and keeps the new database ID on
' the object. The + and * operators and the Clone methods handle the base data through Measurement
' first, then copy the SIG-specific fields, including the three-element mIntensity array, with
' CloneSIGMeasBaseMembers.
Option Strict On

Imports System.Drawing
Imports RadiantCommon


'''<summary>This class is derived from the Measurement class and adds the test specific parameters.</summary>

Public Class SIGMeasurement : Inherits Measurement
    ''' <summary>
    ''' Database ID of the measurement used for flat field correction. Initialize resets it to 0,
    ''' and CloneSIGMeasBaseMembers carries it to copies and operator results.
    ''' </summary>
    Protected mFlatFieldCalibrationID As Integer


    ''' <summary>
    ''' WriteToDatabase stores these values as-is in the Catagory column. IllumOnAPlaneData and
    ''' FarFieldRadarData also decide which plane settings it saves.
    ''' </summary>
    Public Enum CatagoryEnum
        Measurement = 0
        Alignment = 1
        ImageScaling = 2
        ColorCalibration = 3
        FarFieldRadarData = 4
        BallDiameter = 5
        NearFieldRadarData = 6
        IllumOnAPlaneData = 7
        CRIData = 8
        TotalSpectrum = 9
        RayTraceLUT = 10
        UGR = 11
        SPD = 12

    End Enum

    ''' <summary>
    ''' mIntensity is allocated before Initialize runs. Initialize then allocates a fresh
    ''' three-element array again before resetting the base class state.
    ''' </summary>
    Public Sub New()
        mIntensity = New Single(2) {}
        Initialize()
    End Sub
    '''<summary>Create a measurement object from a measurement base</summary>
    Public Sub New(ByVal m As Measurement)
        ' Initialize runs before m.Clone(Me), so the base values copied from m are not reset
        ' afterwards. The SIG-specific fields keep their reset values, which is why the operators
        ' call CloneSIGMeasBaseMembers after using this constructor.
        mIntensity = New Single(2) {}
        Initialize()
        m.Clone(Me)
    End Sub

    ''' <summary>
    ''' Position of this measurement in a scan's sort order. WriteToDatabase saves it in ScanSortSeq
    ''' and Initialize resets it to 0.
    ''' </summary>
    Protected mScanSortSeq As Integer

    ''' <summary>
    ''' The angles are kept in degrees. InclinationAngle, AzimuthXAngle and CameraDirection derive
    ''' radians from the inclination and azimuth pair on each read. The Physical pair is only
    ''' stored, copied and written to the InclinationPhysicalDeg and AzimuthXPhysicalDeg columns.
    ''' </summary>
    Protected mRotationFlag As Boolean
    Protected mInclinationAngleDeg As Single
    Protected mAzimuthXAngleDeg As Single
    Protected mInclinationPhysicalAngleDeg As Single
    Protected mAzimuthXPhysicalAngleDeg As Single

    ''' <summary>
    ''' Cached tristimulus intensities at indices 0, 1 and 2, in the X, Y, Z order used by
    ''' CalcIntensity and ReadBasicRS8Info. Nothing recalculates them on demand. They change only
    ''' through CalcIntensity, an RS8 read, a clone, the Intensity setter or the operators.
    ''' </summary>
    Protected mIntensity As Single()

    ''' <summary>
    ''' Cache for MaxGrayLevel. A value at or below zero means the maximum has not been computed
    ''' yet.
    ''' </summary>
    Protected mMaxGrayLevel As Single
    Protected mCatagory As SIGMeasurement.CatagoryEnum


    ''' <summary>
    ''' Nothing means there is no spectrometer data. WriteToDatabase then writes zero and -1
    ''' placeholder values to the spectrometer columns.
    ''' </summary>
    Private mSpectrometerMeasurement As SpectrometerMeasurement

    ''' <summary>
    ''' Filled on every RS8 read. WriteToDatabase reads it only for the IllumOnAPlaneData and
    ''' FarFieldRadarData categories.
    ''' </summary>
    Private mIllumOnAPlaneSettings As IllumOnAPlaneGenerator.IllumOnAPlaneSettings

    ''' <summary>
    ''' In this class, mCx, mCy and mCCT are read and written only through their properties.
    ''' </summary>
    Private mCx As Single
    Private mCy As Single
    Private mCCT As Single

    ''' <summary>
    ''' The spectrometer-derived colour values are copied by CloneSIGMeasBaseMembers and are summed
    ''' or scaled by the operators along with the intensities. mCRI is set from the CRI column on
    ''' RS8 reads.
    ''' </summary>
    Private mSpectCx As Single
    Private mSpectCy As Single
    Private mSpectCCT As Single
    Private mCRI As Single

    Public Property Category() As SIGMeasurement.CatagoryEnum
        Get
            Return mCatagory
        End Get
        Set(ByVal value As SIGMeasurement.CatagoryEnum)
            mCatagory = value
        End Set
    End Property

    Public Property ScanSortSeq() As Integer
        Get
            Return mScanSortSeq
        End Get
        Set(ByVal value As Integer)
            mScanSortSeq = value
        End Set
    End Property

    Public Property InclinationAngleDeg() As Single
        Get
            Return mInclinationAngleDeg
        End Get
        Set(ByVal value As Single)
            mInclinationAngleDeg = value
        End Set
    End Property

    Public ReadOnly Property InclinationAngle() As Single
        Get
            ' 0.017453292 is pi/180, so 90 degrees gives about 1.5708 radians.
            Return mInclinationAngleDeg * 0.017453292F
        End Get
    End Property

    Public Property AzimuthXAngleDeg() As Single
        Get
            Return mAzimuthXAngleDeg
        End Get
        Set(ByVal value As Single)
            mAzimuthXAngleDeg = value
        End Set
    End Property

    Public ReadOnly Property AzimuthXAngle() As Single
        Get
            ' Same degree-to-radian factor as InclinationAngle; for example, 45 degrees gives
            ' about 0.7854 radians.
            Return mAzimuthXAngleDeg * 0.017453292F
        End Get
    End Property

    Public Property InclinationPhysicalAngleDeg() As Single
        Get
            Return mInclinationPhysicalAngleDeg
        End Get
        Set(ByVal value As Single)
            mInclinationPhysicalAngleDeg = value
        End Set
    End Property

    Public Property AzimuthXPhysicalAngleDeg() As Single
        Get
            Return mAzimuthXPhysicalAngleDeg
        End Get
        Set(ByVal Value As Single)
            mAzimuthXPhysicalAngleDeg = Value
        End Set
    End Property

    Public Property RotationFlag() As Boolean
        Get
            Return mRotationFlag
        End Get
        Set(ByVal value As Boolean)
            mRotationFlag = value
        End Set
    End Property

    Public ReadOnly Property TotalFlux() As Single
        Get
            ' Takes the Y component of the colour over the whole image. It is computed again on
            ' every read and is not cached in mIntensity.
            Dim Color As CIEColor = GetColor(New ROIEntireImage)
            Return Color.Y
        End Get
    End Property

    Public Property SpectrometerMeasurement() As SpectrometerMeasurement
        Get
            Return mSpectrometerMeasurement
        End Get
        Set(ByVal value As SpectrometerMeasurement)
            mSpectrometerMeasurement = value
        End Set
    End Property

    Public Property IllumOnAPlaneSettings() As IllumOnAPlaneGenerator.IllumOnAPlaneSettings
        Get
            Return mIllumOnAPlaneSettings
        End Get
        Set(ByVal value As IllumOnAPlaneGenerator.IllumOnAPlaneSettings)
            mIllumOnAPlaneSettings = value
        End Set
    End Property

    Public Property Cx() As Single
        Get
            Return mCx
        End Get
        Set(ByVal value As Single)
            mCx = value
        End Set
    End Property

    Public Property Cy() As Single
        Get
            Return mCy
        End Get
        Set(ByVal value As Single)
            mCy = value
        End Set
    End Property

    Public Property CCT() As Single
        Get
            Return mCCT
        End Get
        Set(ByVal value As Single)
            mCCT = value
        End Set
    End Property

    Public Property SpectCx() As Single
        Get
            Return mSpectCx
        End Get
        Set(ByVal value As Single)
            mSpectCx = value
        End Set
    End Property

    Public Property SpectCy() As Single
        Get
            Return mSpectCy
        End Get
        Set(ByVal value As Single)
            mSpectCy = value
        End Set
    End Property

    Public Property SpectCCT() As Single
        Get
            Return mSpectCCT
        End Get
        Set(ByVal value As Single)
            mSpectCCT = value
        End Set
    End Property

    Public Property CRI() As Single
        Get
            Return mCRI
        End Get
        Set(ByVal value As Single)
            mCRI = value
        End Set
    End Property

    Public Sub CalcIntensity()
        ' Fills mIntensity from the current image data. Callers that later read Intensity, the
        ' operators or WriteToDatabase see only what was stored by the most recent call or load.
        If Me.CoordinateSystem = CoordinateSystemType.crtAngular Then
            ' For angular images, the intensity is the colour inside a circle of size 0.1 on the
            ' angular scale, centred on (0, 0).
            Dim DegROI As New ROICircle(DistanceScaleType.dsAngular, 0.1F)
            ' The location scale is switched through the RegionOfInterest view before the centre
            ' is placed, so the (0, 0) centre is interpreted in distance units.
            CType(DegROI, RegionOfInterest).LocationDistanceScale = DistanceScaleType.dsDistance
            DegROI.Center(Me) = New PointF(0.0F, 0.0F)
            Dim Color As CIEColor = GetColor(DegROI)
            mIntensity(0) = Color.X
            mIntensity(1) = Color.Y
            mIntensity(2) = Color.Z
        Else
            ' Other coordinate systems use the colour of the entire image multiplied by the
            ' image's physical area.
            Dim Color As CIEColor = GetColor(New ROIEntireImage)
            ' Area is columns times column scale times rows times row scale. For example, 200 x
            ' 0.005 by 100 x 0.01 gives 1.0 x 1.0 = 1.0. A single-pixel image loaded from the
            ' database has zero scale factors, so its intensities become 0.
            Dim ScaleFactor As Single = Me.NbrCols * Me.mScaleFactorCol * Me.NbrRows * Me.mScaleFactorRow
            mIntensity(0) = Color.X * ScaleFactor
            mIntensity(1) = Color.Y * ScaleFactor
            mIntensity(2) = Color.Z * ScaleFactor
        End If


    End Sub

    ''' <summary>
    ''' Default property, so m(rsX) reads the cached X value. The enum value is used directly as the
    ''' array index, so only values 0 to 2 are valid, and anything else raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Default Public Property Intensity(ByVal TristimlusValue As RadiantCommon.MeasurementBase.TristimlusType) As Single
        Get
            Return mIntensity(TristimlusValue)
        End Get
        Set(ByVal value As Single)
            mIntensity(TristimlusValue) = value
        End Set
    End Property


    ''' <summary>
    ''' Finds the largest MaxGray across every non-null image statistics channel and caches it.
    ''' While the cache is zero or negative it is recomputed on each read, so an image with no
    ''' statistics returns 0 every time.
    ''' </summary>
    Public ReadOnly Property MaxGrayLevel() As Integer
        Get
            Dim TempPix As Integer
            If mMaxGrayLevel <= 0.0F Then
                mMaxGrayLevel = 0.0F
                If mImageStats.Length > 0 Then
                    For Color As Integer = 0 To mImageStats.GetUpperBound(0)
                        If Not mImageStats(Color) Is Nothing Then
                            TempPix = mImageStats(Color).MaxGray
                            ' For example, channel maxima of 4095 and 3900 leave 4095 in the
                            ' cache, which CInt returns unchanged.
                            mMaxGrayLevel = Math.Max(mMaxGrayLevel, CSng(TempPix))
                        End If
                    Next
                End If
            End If
            Return CInt(mMaxGrayLevel)
        End Get
    End Property

    '''<summary>Camera Direction Vector</summary>

    Public ReadOnly Property CameraDirection() As Vector
        Get
            ' Builds a new Vector on every read from the stored inclination and azimuth converted
            ' to radians. The two angle fields are therefore the only source of this direction.
            Return New Vector(mInclinationAngleDeg * 0.017453292F, mAzimuthXAngleDeg * 0.017453292F, CType(3, GoniometerType))
        End Get

    End Property

    '''<summary>Pointer to the flat field calibration measurement to use for correction</summary>
    Public Property FlatFieldCalibrationID() As Integer
        Get
            ' Read and written through this property and copied by CloneSIGMeasBaseMembers.
            Return mFlatFieldCalibrationID
        End Get
        Set(ByVal value As Integer)
            mFlatFieldCalibrationID = value
        End Set
    End Property


    Public Overrides Sub Initialize()

        ' Resets only the flat field ID, scan sequence and intensity array before the base class
        ' resets its own state. Angles, category and the spectrometer and plane data keep their
        ' current values.
        mFlatFieldCalibrationID = 0
        mScanSortSeq = 0
        mIntensity = New Single(2) {}
        mIntensity(0) = 0.0F
        mIntensity(1) = 0.0F
        mIntensity(2) = 0.0F

        MyBase.Initialize()
    End Sub

    Public Overloads Sub Clone(ByRef MyClone As SIGMeasurement)


        ' Fills an existing object: the base state comes first through Measurement.Clone, then the
        ' SIG fields. MyClone must already exist with its three-element intensity array, because
        ' the intensities are written into that array.
        MyBase.Clone(CType(MyClone, Measurement))
        CloneSIGMeasBaseMembers(MyClone, Me)

    End Sub

    Public Overloads Function Clone() As SIGMeasurement
        ' The implicit return variable Clone is created with New, so it has its own intensity
        ' array before the base copy and the SIG field copy run.
        Clone = New SIGMeasurement
        MyBase.Clone(CType(Clone, Measurement))
        CloneSIGMeasBaseMembers(Clone, Me)
    End Function

    Friend Shared Sub CloneSIGMeasBaseMembers(ByRef MyClone As SIGMeasurement, ByVal MySource As SIGMeasurement)
        ' Copies the SIG fields from MySource into MyClone field by field.
        MyClone.mInclinationAngleDeg = MySource.InclinationAngleDeg
        MyClone.mInclinationPhysicalAngleDeg = MySource.InclinationPhysicalAngleDeg
        MyClone.Category = MySource.Category
        MyClone.mFlatFieldCalibrationID = MySource.FlatFieldCalibrationID
        MyClone.mAzimuthXAngleDeg = MySource.AzimuthXAngleDeg
        MyClone.mAzimuthXPhysicalAngleDeg = MySource.AzimuthXPhysicalAngleDeg
        MyClone.mRotationFlag = MySource.RotationFlag

        MyClone.mScanSortSeq = MySource.ScanSortSeq

        ' Intensities are copied element by element into MyClone's own array, so the two objects
        ' do not share one array and later changes to one leave the other untouched.
        MyClone.mIntensity(0) = MySource.mIntensity(0)
        MyClone.mIntensity(1) = MySource.mIntensity(1)
        MyClone.mIntensity(2) = MySource.mIntensity(2)

        ' These two are assigned through their properties with whatever their types' assignment
        ' gives.
        MyClone.IllumOnAPlaneSettings = MySource.IllumOnAPlaneSettings

        MyClone.SpectrometerMeasurement = MySource.SpectrometerMeasurement

        MyClone.SpectCCT = MySource.SpectCCT

        MyClone.SpectCx = MySource.SpectCx

        MyClone.SpectCy = MySource.SpectCy
    End Sub


    Public Shared Operator +(ByVal Measurement1 As SIGMeasurement, ByVal Measurement2 As SIGMeasurement) As SIGMeasurement
        Dim Result As SIGMeasurement
        Dim Meas As Measurement
        ' The fast path needs both operands to match in size, centre and content; anything else
        ' goes through Measurement.addAdvanced.
        If Measurement1.NbrCols = Measurement2.NbrCols AndAlso Measurement1.NbrRows = Measurement2.NbrRows AndAlso Measurement1.CenterCol = Measurement2.CenterCol AndAlso Measurement1.CenterRow = Measurement2.CenterRow AndAlso Measurement1.Content = Measurement2.Content Then
            ' Measurement1's content is set to radiant intensity only while the base + runs, and
            ' is then restored so the caller's operand ends with its original content.
            Dim OriginalContent As MeasurementBase.MeasurementContentType = Measurement1.Content
            Measurement1.Content = MeasurementBase.MeasurementContentType.mctRadiantIntensity
            Meas = CType(Measurement1, Measurement) + CType(Measurement2, Measurement)
            Measurement1.Content = OriginalContent
        Else
            ' Operands that differ in size, centre or content are combined by
            ' Measurement.addAdvanced.
            Meas = Measurement.addAdvanced(CType(Measurement1, Measurement), CType(Measurement2, Measurement))
        End If
        ' The base result is wrapped in a new SIGMeasurement, and its SIG fields, including angles
        ' and category, are taken from Measurement1.
        Result = New SIGMeasurement(Meas)
        CloneSIGMeasBaseMembers(Result, Measurement1)
        ' Intensities and spectrometer colour values are added component by component. For
        ' example, X intensities of 10 and 5 give 15 in the result, and neither operand's array is
        ' changed.
        Result.mIntensity(0) += Measurement2.mIntensity(0)
        Result.mIntensity(1) += Measurement2.mIntensity(1)
        Result.mIntensity(2) += Measurement2.mIntensity(2)
        Result.SpectCCT += Measurement2.SpectCCT
        Result.SpectCx += Measurement2.SpectCx
        Result.SpectCy += Measurement2.SpectCy
        Return Result

    End Operator

    Public Shared Operator *(ByVal ScaleFactor As Single, ByVal Measurement1 As SIGMeasurement) As SIGMeasurement
        ' Scalar-first form, which reuses the measurement-first operator so both orders give the
        ' same result.
        Return Measurement1 * ScaleFactor
    End Operator

    Public Shared Operator *(ByVal Measurement1 As SIGMeasurement, ByVal ScaleFactor As Single) As SIGMeasurement

        ' The base image data is scaled by the Measurement scalar operator. The SIG fields are
        ' then copied from Measurement1 and the numeric ones scaled.
        Dim Meas As Measurement = ScaleFactor * CType(Measurement1, Measurement)
        Dim Result As SIGMeasurement = New SIGMeasurement(Meas)
        CloneSIGMeasBaseMembers(Result, Measurement1)
        ' For example, an X intensity of 2.0 with a factor of 0.5 becomes 1.0. Angles, category
        ' and IDs are copied without scaling.
        Result.mIntensity(0) *= ScaleFactor
        Result.mIntensity(1) *= ScaleFactor
        Result.mIntensity(2) *= ScaleFactor
        Result.SpectCCT *= ScaleFactor
        Result.SpectCx *= ScaleFactor
        Result.SpectCy *= ScaleFactor
        Return Result
    End Operator

    Friend Sub ReadFromDatabase(ByVal MeasurementID As Integer)
        ' Chooses the loader from the model type held by gSourceModel. For a model type other than
        ' RS6, RS7 and RS8, nothing is loaded and the object keeps its current state.
        If gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            ' The RS8 connection is opened here only if it is closed, because the RS8 readers
            ' create commands on it without checking its state.
            If gSourceModel.RS8SystemTableObj.State = ConnectionState.Closed Then
                gSourceModel.RS8SystemTableObj.Open()
            End If
            ReadRS8Meas(MeasurementID)
        ElseIf gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            ReadRS7Meas(MeasurementID)
            ' A 1 x 1 image has no spatial extent, so its scale factors are zeroed. This overrides
            ' the values the RS6 and RS7 loaders just set.
            If NbrRows = 1 And NbrCols = 1 Then

                Me.ScaleFactorCol = 0.0F
                Me.ScaleFactorRow = 0.0F
            End If

        ElseIf gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            ReadRS6Meas(MeasurementID)
            If NbrRows = 1 And NbrCols = 1 Then

                Me.ScaleFactorCol = 0.0F
                Me.ScaleFactorRow = 0.0F
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads a single tristimulus channel. The RS8 and RS7 branches pass TristimulusValue on, while
    ''' the RS6 branch uses the one-argument reader because an RS6 row holds a single image.
    ''' </summary>
    Friend Sub ReadFromDatabase(ByVal MeasurementID As Integer, ByVal TristimulusValue As RadiantCommon.MeasurementBase.TristimlusType)

        If gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            If gSourceModel.RS8SystemTableObj.State = ConnectionState.Closed Then
                gSourceModel.RS8SystemTableObj.Open()
            End If
            ReadRS8Meas(MeasurementID, TristimulusValue)
        ElseIf gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            ReadRS7Meas(MeasurementID, TristimulusValue)
            ' Same 1 x 1 rule as in the all-channel overload: single-pixel images get zero scale
            ' factors.
            If NbrRows = 1 And NbrCols = 1 Then

                Me.ScaleFactorCol = 0.0F
                Me.ScaleFactorRow = 0.0F
            End If

        ElseIf gSourceModel.gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            ReadRS6Meas(MeasurementID)
            If NbrRows = 1 And NbrCols = 1 Then

                Me.ScaleFactorCol = 0.0F
                Me.ScaleFactorRow = 0.0F
            End If
        End If

    End Sub


    ''' <summary>
    ''' Decodes every stored image row for the measurement, places each image in a channel slot,
    ''' builds the measurement from the slots, and then applies the metadata from the Measurement
    ''' table.
    ''' </summary>
    Private Sub ReadRS7Meas(ByVal MeasurementID As Integer)

        Dim ImageArray(0 To 6) As RiImage
        ' Seven image slots and a 4 x 7 colour transform for CreateMeasurement. The transform has
        ' 1 at (1,1), (2,2) and (3,3) and 1 in row 0 for columns 1 to 3, with every other entry
        ' left at 0.
        Dim ColorTrans(0 To 3, 0 To 6) As Single
        ColorTrans(3, 3) = 1.0F
        ColorTrans(1, 1) = 1.0F
        ColorTrans(2, 2) = 1.0F
        ColorTrans(0, 1) = 1.0F
        ColorTrans(0, 2) = 1.0F
        ColorTrans(0, 3) = 1.0F
        'We know the measurement exists and so does the basic information so we
        'don't need to check for errors now.
        Dim sSQLCommand As String = "SELECT [Image], ImageSize, ImageNbr, ImageType, Tristimulus FROM [Image] WHERE MeasurementID  = @MeasurementID"
        ' All image rows of the measurement are returned, and the loop handles them in the order
        ' the reader gives.
        Dim RS7ImageCommand As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS7SystemTableObj.CreateCommand
        RS7ImageCommand.CommandText = sSQLCommand
        RS7ImageCommand.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeDataReader = RS7ImageCommand.ExecuteReader
        Dim ImageByteArray() As Byte
        ' Nothing for an Integer is 0, so a zero handle after decoding is treated as a failure.
        Dim nImageHandle As Integer = Nothing
        Dim riImageInfo As RadiantCommon.RiImage20NoLead.ImageType
        Dim Tris As Double
        While rsSysInfoMeas.Read()
            Dim ImageNbr As Integer = CInt(rsSysInfoMeas.Item("ImageNbr"))
            ImageByteArray = CType(rsSysInfoMeas.Item("Image"), Byte())
            Dim ImageSize As Integer = CInt(rsSysInfoMeas.Item("ImageSize"))

            Dim ImageType As Integer = CInt(rsSysInfoMeas.Item("ImageType"))
            Tris = CDbl(rsSysInfoMeas.Item("Tristimulus"))
            ' ImageType 2 rows are turned into a handle with riStringToHandle, and their image
            ' info is queried separately. Other types go through riDecompressImage, which fills
            ' riImageInfo itself.
            If ImageType = 2 Then
                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riStringToHandle(ImageByteArray(0), ImageSize, nImageHandle, 1)
                ' On a decode failure the reader is closed and the method returns. No measurement
                ' is built, the basic info is not read, and any images already decoded are
                ' dropped.
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
                RadiantCommon.RiImage20NoLead.riGetImageInfo(riImageInfo, nImageHandle)


            Else
                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riDecompressImage(ImageByteArray(0), ImageSize, riImageInfo, nImageHandle)
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
            End If
            Dim Image As New RadiantCommon.RiImage(nImageHandle)

            ' A monochrome source always fills slot 2. A colour scan places ImageNbr 1, 2 and 3 in
            ' slots 2, 1 and 3, and any other ImageNbr is not placed in a slot.
            If gSourceModel.SourceInfo.ColorScan = False Then
                ImageArray(2) = Image
            ElseIf gSourceModel.SourceInfo.ColorScan Then
                If ImageNbr = 1 Then
                    ImageArray(2) = Image 'Green
                ElseIf ImageNbr = 2 Then
                    ImageArray(1) = Image 'red
                ElseIf ImageNbr = 3 Then
                    ImageArray(3) = Image 'Blue
                End If
            End If



            ' The per-image luminance scale comes from the row's Tristimulus value, the decoded
            ' image info and the photometer distance, and the result is doubled.
            Image.LuminanceScaleFactor = CSng(gSourceModel.CalcRS6and7LuxPerGray(Tris, riImageInfo, gSourceModel.SourceInfo.PhotometerDistance) * 2)
            ' The decoding handle is released on each pass once the RiImage has been built and
            ' scaled.
            RadiantCommon.RiImage20NoLead.riImageFree(nImageHandle)
        End While
        rsSysInfoMeas.Close()
        ' CreateMeasurement runs once after all rows are read. Slots with no matching row stay
        ' Nothing.
        Me.CreateMeasurement(ImageArray, ColorTrans)
        ' The metadata is applied after the image data is built.
        ReadRS7BasicInfo(MeasurementID)
        rsSysInfoMeas = Nothing
    End Sub

    ''' <summary>
    ''' Copies the geometry, binning and unit metadata of an RS7 measurement row onto this object.
    ''' If no row matches, the object is left unchanged.
    ''' </summary>
    Private Sub ReadRS7BasicInfo(ByVal MeasurementID As Integer)
        'We know the measurement exists and so does the basic information so we
        'don't need to check for errors now.
        Dim sSQLCommand As String = "SELECT MeasurementID, Units, CenterCol, CenterRow, PelsPerMeterX, PelsPerMeterY, HorzBinLevel, VertBinLevel, AzimuthAngleDeg, PolarAngleDeg, VectorX, VectorY, VectorZ FROM Measurement Where MeasurementID = @MeasurementID"
        Dim RS7RowCmd As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS7SystemTableObj.CreateCommand
        RS7RowCmd.CommandText = sSQLCommand
        RS7RowCmd.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeDataReader = RS7RowCmd.ExecuteReader
        If rsSysInfoMeas.Read() Then
            Me.DatabaseID = CInt(rsSysInfoMeas.Item("MeasurementID"))
            ' The RS7 AzimuthAngleDeg column feeds InclinationAngleDeg here, and PolarAngleDeg
            ' feeds AzimuthXAngleDeg further down. ReadRS6Meas uses the same mapping.
            Me.InclinationAngleDeg = CSng(rsSysInfoMeas.Item("AzimuthAngleDeg"))
            Me.CenterCol = CInt(rsSysInfoMeas.Item("CenterCol"))
            Me.CenterRow = CInt(rsSysInfoMeas.Item("CenterRow"))
            Me.BinLevelCol = CShort(rsSysInfoMeas.Item("HorzBinLevel")) 'integ cam
            Me.PhotometricTerm = PhotometricTermType.ptSourceIntensity 'integ cam
            Me.PhotometricUnit = gSourceModel.SourceInfo.RS6and7PhotometricUnit


            ' Pixels per metre are inverted to get metres per pixel, so 2000 pels per metre gives
            ' 0.0005. A stored 0 gives an infinite Single rather than an exception.
            Me.ScaleFactorCol = 1.0F / CSng(rsSysInfoMeas.Item("PelsPerMeterX"))


            Me.ScaleFactorRow = 1.0F / CSng(rsSysInfoMeas.Item("PelsPerMeterY"))
            Me.AzimuthXAngleDeg = CSng(rsSysInfoMeas.Item("PolarAngleDeg"))

            ' Unit codes 0 to 4 map to angstrom, nanometre, micrometre, centimetre and millimetre.
            ' Any other code falls back to millimetre.
            Select Case CShort(rsSysInfoMeas.Item("Units"))
                Case 2   'ruMicroMeter
                    Me.DistanceUnit = DistanceUnitType.duMicroMeter
                Case 4 'ruMillimeter
                    Me.DistanceUnit = DistanceUnitType.duMillimeter
                Case 3 'reCentimeter
                    Me.DistanceUnit = DistanceUnitType.duCentimeter
                Case 1 'ruNanometer
                    Me.DistanceUnit = DistanceUnitType.duNanoMeter
                Case 0 'ruAngstrom
                    Me.DistanceUnit = DistanceUnitType.duAngstrom
                Case Else
                    Me.DistanceUnit = DistanceUnitType.duMillimeter
            End Select
            Me.CameraDirection.C(0) = CDbl(rsSysInfoMeas.Item("VectorX"))
            Me.CameraDirection.C(1) = CDbl(rsSysInfoMeas.Item("VectorY"))
            Me.CameraDirection.C(2) = CDbl(rsSysInfoMeas.Item("VectorZ"))


            Me.BinLevelRow = CShort(rsSysInfoMeas.Item("VertBinLevel"))
            Me.SpectralResponse = gSourceModel.SourceInfo.SpectralType 'Integ cam

        End If
        rsSysInfoMeas.Close()
    End Sub

    ''' <summary>
    ''' Loads one tristimulus channel from RS7 by selecting a single image row chosen by ImageNbr,
    ''' using the same decode steps as the all-channel reader.
    ''' </summary>
    Private Sub ReadRS7Meas(ByVal MeasurementID As Integer, ByVal TristimulusValue As MeasurementBase.TristimlusType)
        Dim ImageArray(0 To 6) As RiImage
        Dim ColorTrans(0 To 3, 0 To 6) As Single
        ColorTrans(3, 3) = 1.0F
        ColorTrans(1, 1) = 1.0F
        ColorTrans(2, 2) = 1.0F
        ColorTrans(0, 1) = 1.0F
        ColorTrans(0, 2) = 1.0F
        ColorTrans(0, 3) = 1.0F
        Dim ImageNbr As Integer
        ' X is stored as ImageNbr 2 and Y as ImageNbr 1. Every other value, including Z, uses
        ' ImageNbr 3.
        If TristimulusValue = MeasurementBase.TristimlusType.rsX Then
            ImageNbr = 2
        ElseIf TristimulusValue = MeasurementBase.TristimlusType.rsY Then
            ImageNbr = 1
        Else
            ImageNbr = 3
        End If


        ' Only the row for the chosen ImageNbr is fetched, so at most one image is decoded.
        Dim sSQLCommand As String = "SELECT [Image], ImageSize, ImageType, Tristimulus FROM [Image] WHERE MeasurementID  = @MeasurementID AND ImageNbr = @ImageNbr"
        Dim RS7ImageCommand As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS7SystemTableObj.CreateCommand
        RS7ImageCommand.CommandText = sSQLCommand
        RS7ImageCommand.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        RS7ImageCommand.Parameters.AddWithValue("@ImageNbr", ImageNbr)
        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeDataReader = RS7ImageCommand.ExecuteReader
        If rsSysInfoMeas.Read() Then
            Dim Tris As Double = CDbl(rsSysInfoMeas.Item("Tristimulus"))
            Dim ImageSize As Integer = CInt(rsSysInfoMeas.Item("ImageSize"))

            Dim ImageType As Integer = CInt(rsSysInfoMeas.Item("ImageType"))
            Dim ImageByteArray() As Byte = CType(rsSysInfoMeas.Item("Image"), Byte())

            Dim nImageHandle As Integer = Nothing
            Dim riImageInfo As RadiantCommon.RiImage20NoLead.ImageType
            If ImageType = 2 Then
                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riStringToHandle(ImageByteArray(0), ImageSize, nImageHandle, 1)
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
                RadiantCommon.RiImage20NoLead.riGetImageInfo(riImageInfo, nImageHandle)
            Else

                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riDecompressImage(ImageByteArray(0), ImageSize, riImageInfo, nImageHandle)
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
            End If
            Dim Image As New RadiantCommon.RiImage(nImageHandle)

            ' The chosen channel always goes into slot 2, whichever tristimulus value was asked
            ' for.
            ImageArray(2) = Image

            Image.LuminanceScaleFactor = CSng(gSourceModel.CalcRS6and7LuxPerGray(Tris, riImageInfo, gSourceModel.SourceInfo.PhotometerDistance) * 2)
            RadiantCommon.RiImage20NoLead.riImageFree(nImageHandle)
            ' The measurement is built only when a matching row exists.
            Me.CreateMeasurement(ImageArray, ColorTrans)
        End If
        rsSysInfoMeas.Close()
        ' The basic info is read even when no image row was found, but not after a decode failure,
        ' because that path exits earlier.
        ReadRS7BasicInfo(MeasurementID)
        rsSysInfoMeas = Nothing
    End Sub

    ''' <summary>
    ''' Loads an RS6 measurement, where one SourceImage row holds both the image and its metadata.
    ''' The row is looked up by SourceImageID.
    ''' </summary>
    Private Sub ReadRS6Meas(ByVal MeasurementID As Integer)
        Dim ImageArray(0 To 6) As RiImage
        Dim ColorTrans(0 To 3, 0 To 6) As Single
        ColorTrans(3, 3) = 1.0F
        ColorTrans(1, 1) = 1.0F
        ColorTrans(2, 2) = 1.0F
        ColorTrans(0, 1) = 1.0F
        ColorTrans(0, 2) = 1.0F
        ColorTrans(0, 3) = 1.0F


        ' The image and the per-image angles, centre and direction all come from this single row.
        ' The binning, scale and units come from gSourceModel.SourceInfo instead.
        Dim sSQLCommand As String = "SELECT Image, ImageSize, ImageType, Illuminance, SourceImageID, AzimuthAngleDeg, CenterCol, CenterRow, PolarAngleDeg, VectorX, VectorY, VectorZ FROM SourceImage WHERE SourceImageID = @MeasurementID"

        Dim RS6RowCmd As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS6SystemTableObj.CreateCommand
        RS6RowCmd.CommandText = sSQLCommand
        RS6RowCmd.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeDataReader = RS6RowCmd.ExecuteReader
        If rsSysInfoMeas.Read Then
            Dim ImageByteArray() As Byte = CType(rsSysInfoMeas.Item("Image"), Byte())
            Dim ImageSize As Integer = CInt(rsSysInfoMeas.Item("ImageSize"))
            Dim nImageHandle As Integer = Nothing
            Dim ImageType As Integer = CInt(rsSysInfoMeas.Item("ImageType"))
            ' RS6 uses the row's Illuminance where RS7 uses Tristimulus as the input to the
            ' luminance scale factor.
            Dim Illuminance As Double = CDbl(rsSysInfoMeas.Item("Illuminance"))
            Dim riImageInfo As RadiantCommon.RiImage20NoLead.ImageType
            If ImageType = 2 Then
                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riStringToHandle(ImageByteArray(0), ImageSize, nImageHandle, 1)
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
                RadiantCommon.RiImage20NoLead.riGetImageInfo(riImageInfo, nImageHandle)
            Else
                Dim rtnCode As Integer = RadiantCommon.RiImage20NoLead.riDecompressImage(ImageByteArray(0), ImageSize, riImageInfo, nImageHandle)
                If (rtnCode <> 0) Or nImageHandle = Nothing Then
                    rsSysInfoMeas.Close()
                    Exit Sub
                End If
            End If
            Dim Image As New RadiantCommon.RiImage(nImageHandle)
            ImageArray(2) = Image
            ' Doubled just as in the RS7 readers.
            Image.LuminanceScaleFactor = CSng(gSourceModel.CalcRS6and7LuxPerGray(Illuminance, riImageInfo, gSourceModel.SourceInfo.PhotometerDistance) * 2)
            RadiantCommon.RiImage20NoLead.riImageFree(nImageHandle)
            Me.CreateMeasurement(ImageArray, ColorTrans)


            ' The metadata is applied after CreateMeasurement, while the reader is still open so
            ' the remaining columns can be read.
            Me.DatabaseID = CInt(rsSysInfoMeas.Item("SourceImageID"))
            ' Same column mapping as RS7: AzimuthAngleDeg becomes the inclination and
            ' PolarAngleDeg the azimuth.
            Me.InclinationAngleDeg = CSng(rsSysInfoMeas.Item("AzimuthAngleDeg"))
            Me.CenterCol = CInt(rsSysInfoMeas.Item("CenterCol"))
            Me.CenterRow = CInt(rsSysInfoMeas.Item("CenterRow"))
            ' RS6 images have fixed 1 x 1 binning and source-wide scale factors and distance unit.
            Me.BinLevelCol = 1S
            Me.PhotometricTerm = PhotometricTermType.ptSourceIntensity
            Me.PhotometricUnit = gSourceModel.SourceInfo.RS6and7PhotometricUnit
            Me.ScaleFactorCol = gSourceModel.SourceInfo.RS6ScaleFactorCol
            Me.ScaleFactorRow = gSourceModel.SourceInfo.RS6ScaleFactorRow
            Me.AzimuthXAngleDeg = CSng(rsSysInfoMeas.Item("PolarAngleDeg"))
            Me.DistanceUnit = gSourceModel.SourceInfo.RS6DistanceUnit
            Me.CameraDirection.C(0) = CDbl(rsSysInfoMeas.Item("VectorX"))
            Me.CameraDirection.C(1) = CDbl(rsSysInfoMeas.Item("VectorY"))
            Me.CameraDirection.C(2) = CDbl(rsSysInfoMeas.Item("VectorZ"))
            Me.BinLevelRow = 1
            Me.SpectralResponse = gSourceModel.SourceInfo.SpectralType
            rsSysInfoMeas.Close()
        Else
            rsSysInfoMeas.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads a full RS8 measurement: the metadata, the compressed tristimulus arrays, the optional
    ''' spectrometer data, the plane settings and the CRI, all from one Measurement row.
    ''' </summary>
    Private Sub ReadRS8Meas(ByVal MeasurementID As Integer)
        Dim NbrCols As Integer
        Dim NbrRows As Integer
        Dim sSQLCommand As String = "SELECT MeasurementID,  DistanceUnit, SpectralResponse, PhotometricTerm, PhotometricUnit, CoordinateSystem, Content, NbrCols, NbrRows, CenterCol, CenterRow, ScaleFactorCol, ScaleFactorRow, BinLevelCol, BinLevelRow, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, TrisX, TrisY, TrisZ, CompressionSaveType, IntensityX, IntensityY, IntensityZ,SpecIrradiance,SpecWavelengthBeg,SpecWavelengthEnd,SpecNbrWaveLengths, NumberOfRays, NumberOfSmooths, PlaneDistance, PlaneWidth, PlaneHeight, PlaneResolutionX, PlaneResolutionY, PlaneFlux, CRI FROM Measurement WHERE MeasurementID = @MeasurementID"
        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS8SystemTableObj.CreateCommand
        rsSysInfoMeas.CommandText = sSQLCommand
        rsSysInfoMeas.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        Dim rs8DataReader As System.Data.SqlServerCe.SqlCeDataReader = rsSysInfoMeas.ExecuteReader
        ' The result of Read is not checked, so the row must exist. Reading a column with no
        ' current row raises an exception from the data reader.
        rs8DataReader.Read()
        ' ReadBasicRS8Info returns the image size through ByRef arguments, and the decompression
        ' calls below need that size.
        ReadBasicRS8Info(rs8DataReader, NbrCols, NbrRows)

        'Always Read all For compressed Format
        If CInt(rs8DataReader.Item("CompressionSaveType")) = 7 Then

            ' With CompressionSaveType 7, every channel is unpacked from the single TrisY blob
            ' through SetTristimulusArrayAll. A null TrisY leaves the tristimulus data untouched.
            If Not TypeOf (rs8DataReader.Item("TrisY")) Is System.DBNull Then
                Me.SetTristimulusArrayAll(CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisY"), Byte()), NbrCols, NbrRows)
            End If
        Else
            ' Otherwise each channel has its own column and is loaded only when that column is not
            ' null.
            If Not TypeOf (rs8DataReader.Item("TrisX")) Is System.DBNull Then
                Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsX, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisX"), Byte()), NbrCols, NbrRows)
            End If
            If Not TypeOf (rs8DataReader.Item("TrisY")) Is System.DBNull Then
                Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsY, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisY"), Byte()), NbrCols, NbrRows)
            End If
            If Not TypeOf (rs8DataReader.Item("TrisZ")) Is System.DBNull Then
                Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsZ, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisZ"), Byte()), NbrCols, NbrRows)
            End If


        End If
        ' Spectrometer data is created only when SpecIrradiance is present. It is always unpacked
        ' as LZW, using the stored wavelength count and range.
        If Not TypeOf (rs8DataReader.Item("SpecIrradiance")) Is System.DBNull Then
            Dim SpectrometerMeasurement As SpectrometerMeasurement = New SpectrometerMeasurement()
            SpectrometerMeasurement.SetIrradianceArray(CompressedFormat.rsLZW,
             CType(rs8DataReader.Item("SpecIrradiance"), Byte()),
             CInt(rs8DataReader.Item("SpecNbrWaveLengths")),
             CSng(rs8DataReader.Item("SpecWavelengthBeg")),
             CSng(rs8DataReader.Item("SpecWavelengthEnd"))
             )

            Me.SpectrometerMeasurement = SpectrometerMeasurement
        End If
        ' The plane settings are always rebuilt from their columns. Convert.ToInt32 and
        ' Convert.ToSingle throw on DBNull, so these columns must hold values.
        Dim SettingsObject As New IllumOnAPlaneGenerator.IllumOnAPlaneSettings
        SettingsObject.NumberOfRays = Convert.ToInt32(rs8DataReader.Item("NumberOfRays"))
        SettingsObject.NumberOfSmooths = Convert.ToInt32(rs8DataReader.Item("NumberOfSmooths"))
        SettingsObject.PlaneDistance = Convert.ToSingle(rs8DataReader.Item("PlaneDistance"))
        SettingsObject.PlaneFlux = Convert.ToDouble(rs8DataReader.Item("PlaneFlux"))
        SettingsObject.PlaneHeight = Convert.ToSingle(rs8DataReader.Item("PlaneHeight"))
        SettingsObject.PlaneResolutionX = Convert.ToInt32(rs8DataReader.Item("PlaneResolutionX"))
        SettingsObject.PlaneResolutionY = Convert.ToInt32(rs8DataReader.Item("PlaneResolutionY"))
        SettingsObject.PlaneWidth = Convert.ToSingle(rs8DataReader.Item("PlaneWidth"))
        Me.IllumOnAPlaneSettings = SettingsObject
        ' The CRI column is read as stored, which can be -1 when the measurement was written
        ' without spectrometer data.
        Me.CRI = Convert.ToSingle(rs8DataReader.Item("CRI"))
        rs8DataReader.Close()
    End Sub

    ''' <summary>
    ''' Loads RS8 metadata plus a single tristimulus column. The query changes only in which Tris
    ''' column it returns.
    ''' </summary>
    Private Sub ReadRS8Meas(ByVal MeasurementID As Integer, ByVal TristimulusValue As MeasurementBase.TristimlusType)

        'Number of cols and rows are needed for retrieving the compressed tristimulus arrays
        Dim NbrCols As Integer
        Dim NbrRows As Integer
        Dim sSQLCommand As String
        ' rsX, rsY and rsZ select TrisX, TrisY and TrisZ. Any other value selects TrisY.
        Select Case TristimulusValue
            Case MeasurementBase.TristimlusType.rsX
                sSQLCommand = "SELECT MeasurementID,  DistanceUnit, SpectralResponse, PhotometricTerm, PhotometricUnit, CoordinateSystem, Content, NbrCols, NbrRows, CenterCol, CenterRow, ScaleFactorCol, ScaleFactorRow, BinLevelCol, BinLevelRow, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, TrisX, CompressionSaveType, IntensityX, IntensityY, IntensityZ,SpecIrradiance,SpecWavelengthBeg,SpecWavelengthEnd,SpecNbrWaveLengths, NumberOfRays, NumberOfSmooths, PlaneDistance, PlaneWidth, PlaneHeight, PlaneResolutionX, PlaneResolutionY, PlaneFlux, CRI FROM Measurement WHERE MeasurementID = @MeasurementID"
            Case MeasurementBase.TristimlusType.rsY
                sSQLCommand = "SELECT MeasurementID,  DistanceUnit, SpectralResponse, PhotometricTerm, PhotometricUnit, CoordinateSystem, Content, NbrCols, NbrRows, CenterCol, CenterRow, ScaleFactorCol, ScaleFactorRow, BinLevelCol, BinLevelRow, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, TrisY, CompressionSaveType, IntensityX, IntensityY, IntensityZ,SpecIrradiance,SpecWavelengthBeg,SpecWavelengthEnd,SpecNbrWaveLengths, NumberOfRays, NumberOfSmooths, PlaneDistance, PlaneWidth, PlaneHeight, PlaneResolutionX, PlaneResolutionY, PlaneFlux, CRI FROM Measurement WHERE MeasurementID = @MeasurementID"
            Case MeasurementBase.TristimlusType.rsZ
                sSQLCommand = "SELECT MeasurementID,  DistanceUnit, SpectralResponse, PhotometricTerm, PhotometricUnit, CoordinateSystem, Content, NbrCols, NbrRows, CenterCol, CenterRow, ScaleFactorCol, ScaleFactorRow, BinLevelCol, BinLevelRow, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, TrisZ, CompressionSaveType, IntensityX, IntensityY, IntensityZ,SpecIrradiance,SpecWavelengthBeg,SpecWavelengthEnd,SpecNbrWaveLengths, NumberOfRays, NumberOfSmooths, PlaneDistance, PlaneWidth, PlaneHeight, PlaneResolutionX, PlaneResolutionY, PlaneFlux, CRI FROM Measurement WHERE MeasurementID = @MeasurementID"
            Case Else
                sSQLCommand = "SELECT MeasurementID,  DistanceUnit, SpectralResponse, PhotometricTerm, PhotometricUnit, CoordinateSystem, Content, NbrCols, NbrRows, CenterCol, CenterRow, ScaleFactorCol, ScaleFactorRow, BinLevelCol, BinLevelRow, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, TrisY, CompressionSaveType, IntensityX, IntensityY, IntensityZ,SpecIrradiance,SpecWavelengthBeg,SpecWavelengthEnd,SpecNbrWaveLengths, NumberOfRays, NumberOfSmooths, PlaneDistance, PlaneWidth, PlaneHeight, PlaneResolutionX, PlaneResolutionY, PlaneFlux, CRI FROM Measurement WHERE MeasurementID = @MeasurementID"
        End Select

        Dim rsSysInfoMeas As System.Data.SqlServerCe.SqlCeCommand = gSourceModel.RS8SystemTableObj.CreateCommand
        rsSysInfoMeas.CommandText = sSQLCommand
        rsSysInfoMeas.Parameters.AddWithValue("@MeasurementID", MeasurementID)
        Dim rs8DataReader As System.Data.SqlServerCe.SqlCeDataReader = rsSysInfoMeas.ExecuteReader
        ' As in the full loader, the row is assumed to exist.
        rs8DataReader.Read()

        ReadBasicRS8Info(rs8DataReader, NbrCols, NbrRows)
        ' CompressionSaveType 7 takes the same path as the full loader and unpacks all channels
        ' from TrisY.
        If CInt(rs8DataReader.Item("CompressionSaveType")) = 7 Then

            If Not TypeOf (rs8DataReader.Item("TrisY")) Is System.DBNull Then
                Me.SetTristimulusArrayAll(CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisY"), Byte()), NbrCols, NbrRows)
            End If
        Else

            ' Otherwise only the requested column is decompressed, with the size returned by
            ' ReadBasicRS8Info.
            Select Case TristimulusValue
                Case MeasurementBase.TristimlusType.rsX
                    If Not TypeOf (rs8DataReader.Item("TrisX")) Is System.DBNull Then
                        Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsY, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisX"), Byte()), NbrCols, NbrRows)
                    End If
                Case MeasurementBase.TristimlusType.rsY
                    If Not TypeOf (rs8DataReader.Item("TrisY")) Is System.DBNull Then
                        Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsY, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisY"), Byte()), NbrCols, NbrRows)
                    End If
                Case MeasurementBase.TristimlusType.rsZ
                    If Not TypeOf (rs8DataReader.Item("TrisZ")) Is System.DBNull Then
                        Me.SetTristimulusArray(MeasurementBase.TristimlusType.rsY, CType(CInt(rs8DataReader.Item("CompressionSaveType")), CompressedFormat), CType(rs8DataReader.Item("TrisZ"), Byte()), NbrCols, NbrRows)
                    End If
            End Select
        End If
        ' The spectrometer and plane-settings handling below matches the full RS8 loader.
        If Not TypeOf (rs8DataReader.Item("SpecIrradiance")) Is System.DBNull Then
            Dim SpectrometerMeasurement As SpectrometerMeasurement = New SpectrometerMeasurement()
            SpectrometerMeasurement.SetIrradianceArray(CompressedFormat.rsLZW,
             CType(rs8DataReader.Item("SpecIrradiance"), Byte()),
             CInt(rs8DataReader.Item("SpecNbrWaveLengths")),
             CSng(rs8DataReader.Item("SpecWavelengthBeg")),
             CSng(rs8DataReader.Item("SpecWavelengthEnd"))
             )

            Me.SpectrometerMeasurement = SpectrometerMeasurement
        End If
        Dim SettingsObject As New IllumOnAPlaneGenerator.IllumOnAPlaneSettings

        SettingsObject.NumberOfRays = Convert.ToInt32(rs8DataReader.Item("NumberOfRays"))
        SettingsObject.NumberOfSmooths = Convert.ToInt32(rs8DataReader.Item("NumberOfSmooths"))
        SettingsObject.PlaneDistance = Convert.ToSingle(rs8DataReader.Item("PlaneDistance"))
        SettingsObject.PlaneFlux = Convert.ToDouble(rs8DataReader.Item("PlaneFlux"))
        SettingsObject.PlaneHeight = Convert.ToSingle(rs8DataReader.Item("PlaneHeight"))
        SettingsObject.PlaneResolutionX = Convert.ToInt32(rs8DataReader.Item("PlaneResolutionX"))
        SettingsObject.PlaneResolutionY = Convert.ToInt32(rs8DataReader.Item("PlaneResolutionY"))
        SettingsObject.PlaneWidth = Convert.ToSingle(rs8DataReader.Item("PlaneWidth"))
        Me.IllumOnAPlaneSettings = SettingsObject

        Me.CRI = Convert.ToSingle(rs8DataReader.Item("CRI"))
        rs8DataReader.Close()
    End Sub

    '''<summary>Read the measurement info from the database, compressed format</summary>

    Private Sub ReadBasicRS8Info(ByVal rsSysInfoMeas As System.Data.SqlServerCe.SqlCeDataReader, ByRef NbrCols As Integer, ByRef NbrRows As Integer)
        ' Writes the base fields directly from the current reader row. The column and row counts
        ' are returned to the caller rather than stored, so the decompression calls can size their
        ' arrays.
        mDatabaseID = CInt(rsSysInfoMeas.Item("MeasurementID"))
        mCenterCol = Convert.ToInt32(rsSysInfoMeas.Item("CenterCol"))
        mCenterRow = Convert.ToInt32(rsSysInfoMeas.Item("CenterRow"))
        mContent = CType(rsSysInfoMeas.Item("Content"), MeasurementContentType)
        mCoordinateSystem = CType(rsSysInfoMeas.Item("CoordinateSystem"), MeasurementBase.CoordinateSystemType)

        mDistanceUnit = CType(rsSysInfoMeas.Item("DistanceUnit"), DistanceUnitType)
        NbrCols = CInt(rsSysInfoMeas.Item("NbrCols"))
        NbrRows = CInt(rsSysInfoMeas.Item("NbrRows"))
        mPhotometricTerm = CType(rsSysInfoMeas.Item("PhotometricTerm"), PhotometricTermType)
        mPhotometricUnit = CType(rsSysInfoMeas.Item("PhotometricUnit"), PhotometricUnitType)
        mScaleFactorCol = CSng(rsSysInfoMeas.Item("ScaleFactorCol"))
        mScaleFactorRow = CSng(rsSysInfoMeas.Item("ScaleFactorRow"))
        ' A 1 x 1 measurement gets zero scale factors, whatever values are stored.
        If NbrCols = 1 And NbrRows = 1 Then

            mScaleFactorCol = 0.0F
            mScaleFactorRow = 0.0F
        End If
        ' RS8 rows keep the inclination and azimuth under their own names, without the column
        ' mapping used for RS6 and RS7.
        mInclinationAngleDeg = CSng(rsSysInfoMeas.Item("InclinationAngleDeg"))
        mAzimuthXAngleDeg = CSng(rsSysInfoMeas.Item("AzimuthXAngleDeg"))
        mSpectralResponse = CType(rsSysInfoMeas.Item("SpectralResponse"), SpectralResponseType)
        Me.TrisScaleFactor = CSng(rsSysInfoMeas.Item("TrisScaleFactor"))
        ' The cached intensities are loaded from the stored columns rather than recomputed, so
        ' they match what was saved by WriteToDatabase.
        mIntensity(0) = CSng(rsSysInfoMeas.Item("IntensityX"))
        mIntensity(1) = CSng(rsSysInfoMeas.Item("IntensityY"))
        mIntensity(2) = CSng(rsSysInfoMeas.Item("IntensityZ"))

    End Sub


    '''<summary>Write information to database</summary>

    Public Sub WriteToDatabase(ByVal compressionFormat As CompressedFormat, ByVal compressionLevel As Long, ByVal cameraDistance As Single)
        ' Inserts the measurement when DatabaseID is 0 and updates the existing row otherwise. For
        ' a new row it also saves the image statistics. Any exception is caught and shown in a
        ' message box, so callers get no error back.
        Try
            Dim SIGMeasurementDataSet As MeasurementDataSet = New MeasurementDataSet()

            Dim CompressionFormatInternal = compressionFormat

            ' rsCompressAll needs both the X and Y arrays. If either is missing, the write falls
            ' back to rsRLE and stores each channel separately.
            If CompressionFormatInternal = CompressedFormat.rsCompressAll Then
                If Me.TristimulusArray(MeasurementBase.TristimlusType.rsX) Is Nothing OrElse Me.TristimulusArray(MeasurementBase.TristimlusType.rsY) Is Nothing Then
                    CompressionFormatInternal = CompressedFormat.rsRLE
                End If

            End If
            Dim AddingmNewRow As Boolean = False


            Dim MeasurementRow As MeasurementDataSet.MeasurementRow
            Dim MeasID As Integer
            ' DatabaseID 0 marks an unsaved measurement, so a new row is created. Any other value
            ' reloads the stored row and overwrites its columns.
            If Me.DatabaseID = 0 Then

                AddingmNewRow = True
                MeasurementRow = SIGMeasurementDataSet.Measurement.NewMeasurementRow
            Else

                gSourceModel.gMeasurementTA.FillByMeasurementID(SIGMeasurementDataSet.Measurement, Me.DatabaseID)
                ' Item(0) requires the ID to exist in the table. If it does not, the exception
                ' goes to the Catch block below.
                MeasurementRow = SIGMeasurementDataSet.Measurement.Item(0)
            End If


            MeasurementRow.Catagory = Me.Category
            MeasurementRow.BinLevelCol = Me.BinLevelCol
            MeasurementRow.BinLevelRow = Me.BinLevelRow
            MeasurementRow.CCDTemperature = Me.CCDTemperature
            MeasurementRow.CenterCol = Me.CenterCol
            MeasurementRow.CenterRow = Me.CenterRow

            MeasurementRow.Content = CShort(Me.Content)
            MeasurementRow.CoordinateSystem = CShort(Me.CoordinateSystem)
            MeasurementRow.DistanceUnit = CShort(DistanceUnit)


            MeasurementRow.InclinationAngleDeg = Me.InclinationAngleDeg
            MeasurementRow.AzimuthXAngleDeg = Me.AzimuthXAngleDeg

            MeasurementRow.InclinationPhysicalDeg = Me.InclinationPhysicalAngleDeg
            MeasurementRow.AzimuthXPhysicalDeg = Me.AzimuthXPhysicalAngleDeg

            ' The last-change time is set to the current time on every write. The measurement time
            ' comes from the object.
            MeasurementRow.LastChangedDate = Now
            MeasurementRow.MeasurementDateTime = Me.MeasurementDateTime

            MeasurementRow.MeasurementDesc = Me.Description

            MeasurementRow.NbrAveraged = Me.NbrAveraged
            MeasurementRow.NbrCols = Me.NbrCols
            MeasurementRow.NbrRows = Me.NbrRows
            MeasurementRow.Notes = Me.Notes
            MeasurementRow.PhotometricTerm = CShort(Me.PhotometricTerm)
            MeasurementRow.PhotometricUnit = CShort(Me.PhotometricUnit)

            MeasurementRow.ScaleFactorCol = Me.ScaleFactorCol
            MeasurementRow.ScaleFactorRow = Me.ScaleFactorRow
            MeasurementRow.RotationFlag = CType(Me.RotationFlag, Short)
            MeasurementRow.SpectralResponse = CInt(Me.SpectralResponse)
            MeasurementRow.TrisScaleFactor = Me.TrisScaleFactor
            MeasurementRow.ScanSortSeq = CInt(Me.ScanSortSeq)

            ' Combined compression stores all channels in TrisY and clears TrisX and TrisZ, which
            ' is the layout the RS8 loaders expect for a combined blob.
            If CompressionFormatInternal = CompressedFormat.rsCompressAll Then
                MeasurementRow.TrisY = Me.GetCompressedTristimulusArrays(CompressionFormatInternal, compressionLevel)
                MeasurementRow.TrisX = Nothing
                MeasurementRow.TrisZ = Nothing
            Else
                MeasurementRow.TrisX = Me.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.rsX, CompressionFormatInternal, compressionLevel)
                MeasurementRow.TrisY = Me.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.rsY, CompressionFormatInternal, compressionLevel)
                MeasurementRow.TrisZ = Me.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.rsZ, CompressionFormatInternal, compressionLevel)
            End If
            ' The format actually used is stored, including the rsRLE fallback, so a later read
            ' decodes the columns the same way.
            MeasurementRow.CompressionSaveType = CInt(CompressionFormatInternal)
            MeasurementRow.DigitizingSpeed = 0


            ' The direction is derived from the stored angles, so these columns always agree with
            ' InclinationAngleDeg and AzimuthXAngleDeg.
            Dim Vector As Vector = Me.CameraDirection
            MeasurementRow.VectorX = Vector.C(0)
            MeasurementRow.VectorY = Vector.C(1)
            MeasurementRow.VectorZ = Vector.C(2)
            ' The cached intensities are saved as they are, so CalcIntensity must already have run
            ' if current values are wanted.
            MeasurementRow.IntensityX = Me.Intensity(MeasurementBase.TristimlusType.rsX)
            MeasurementRow.IntensityY = Me.Intensity(MeasurementBase.TristimlusType.rsY)
            MeasurementRow.IntensityZ = Me.Intensity(MeasurementBase.TristimlusType.rsZ)

            MeasurementRow.UGR = 0

            ' With spectrometer data, its results are saved and negative values are clamped to 0.
            If Not Me.SpectrometerMeasurement Is Nothing Then
                Dim colorX As Single = Me.SpectrometerMeasurement.Cx
                MeasurementRow.SpecExposureTime = CInt(Me.SpectrometerMeasurement.ExposureTime)

                Dim NbrWaveLengths As Integer

                ' NbrWaveLengths is filled by the compression call and then stored, so a later
                ' read knows how many values to unpack.
                MeasurementRow.SpecIrradiance = Me.SpectrometerMeasurement.GetCompressedIrradianceArray(CompressionFormatInternal, NbrWaveLengths)


                MeasurementRow.SpecMeasurementDateTime = Me.SpectrometerMeasurement.MeasurementDateTime
                MeasurementRow.SpecNbrWaveLengths = CInt(NbrWaveLengths)
                MeasurementRow.SpecSaturationLevel = Me.SpectrometerMeasurement.SaturationLevel
                MeasurementRow.SpecUOM = CInt(Me.SpectrometerMeasurement.UOM)
                MeasurementRow.SpecUOMQuantity = CInt(Me.SpectrometerMeasurement.UOMQuantity)
                MeasurementRow.SpecWavelengthBeg = Me.SpectrometerMeasurement.WavelengthBeg
                MeasurementRow.SpecWavelengthEnd = Me.SpectrometerMeasurement.WavelengthEnd

                ' Negative spectrometer results are stored as 0, which keeps them apart from the
                ' -1 used when there is no spectrometer data.
                If Me.SpectrometerMeasurement.CRI < 0.0F Then
                    MeasurementRow.CRI = 0.0F
                Else
                    MeasurementRow.CRI = Me.SpectrometerMeasurement.CRI
                End If

                If Me.SpectrometerMeasurement.Cx < 0.0F Then
                    MeasurementRow.SpecCx = 0.0F
                Else
                    MeasurementRow.SpecCx = Me.SpectrometerMeasurement.Cx
                End If

                If Me.SpectrometerMeasurement.Cy < 0.0F Then
                    MeasurementRow.SpecCy = 0.0F
                Else
                    MeasurementRow.SpecCy = Me.SpectrometerMeasurement.Cy
                End If

                If Me.SpectrometerMeasurement.CCTemp < 0.0F Then
                    MeasurementRow.SpecCCT = 0.0F
                Else
                    MeasurementRow.SpecCCT = Me.SpectrometerMeasurement.CCTemp
                End If

                If Me.SpectrometerMeasurement.CIEColor.Lv < 0.0F Then
                    MeasurementRow.SpecIllum = 0.0F
                    MeasurementRow.SpecIntensity = 0.0F
                Else
                    MeasurementRow.SpecIllum = Me.SpectrometerMeasurement.CIEColor.Lv
                    ' The illuminance is scaled by the squared camera distance over 1,000,000. For
                    ' example, Lv 100 at a distance of 2000 gives 100 x 4,000,000 / 1,000,000 =
                    ' 400.
                    MeasurementRow.SpecIntensity = MeasurementRow.SpecIllum * cameraDistance * cameraDistance / 1000000
                End If

            Else
                ' Without spectrometer data, zeros and -1 placeholders are written.
                MeasurementRow.SpecExposureTime = 0
                MeasurementRow.SpecMeasurementDateTime = Now
                MeasurementRow.SpecNbrWaveLengths = 0
                MeasurementRow.SpecSaturationLevel = 0
                MeasurementRow.SpecUOM = 0
                MeasurementRow.SpecUOMQuantity = 0
                MeasurementRow.SpecWavelengthBeg = 0
                MeasurementRow.SpecWavelengthEnd = 0
                MeasurementRow.CRI = -1.0F
                MeasurementRow.SpecCx = -1.0F
                MeasurementRow.SpecCy = -1.0F
                MeasurementRow.SpecCCT = -1.0F
                MeasurementRow.SpecIllum = -1.0F
                MeasurementRow.SpecIntensity = -1.0F
            End If
            ' Plane-on-illuminance data saves the full plane settings. Far-field radar data saves
            ' only the ray and smoothing counts, and other categories save zeros.
            If Me.Category = CatagoryEnum.IllumOnAPlaneData Then
                ' This branch reads IllumOnAPlaneSettings, so it must be set for this category
                ' before saving.
                MeasurementRow.NumberOfSmooths = Me.IllumOnAPlaneSettings.NumberOfSmooths
                MeasurementRow.NumberOfRays = Me.IllumOnAPlaneSettings.NumberOfRays
                MeasurementRow.PlaneDistance = Me.IllumOnAPlaneSettings.PlaneDistance
                MeasurementRow.PlaneFlux = Me.IllumOnAPlaneSettings.PlaneFlux
                MeasurementRow.PlaneHeight = Me.IllumOnAPlaneSettings.PlaneHeight
                MeasurementRow.PlaneResolutionX = Me.IllumOnAPlaneSettings.PlaneResolutionX
                MeasurementRow.PlaneResolutionY = Me.IllumOnAPlaneSettings.PlaneResolutionY
                MeasurementRow.PlaneWidth = Me.IllumOnAPlaneSettings.PlaneWidth
            Else
                If Me.Category = CatagoryEnum.FarFieldRadarData Then
                    MeasurementRow.NumberOfSmooths = Me.IllumOnAPlaneSettings.NumberOfSmooths
                    MeasurementRow.NumberOfRays = Me.IllumOnAPlaneSettings.NumberOfRays


                Else
                    MeasurementRow.NumberOfSmooths = 0
                    MeasurementRow.NumberOfRays = 0
                End If
                MeasurementRow.PlaneDistance = 0
                MeasurementRow.PlaneFlux = 0
                MeasurementRow.PlaneHeight = 0
                MeasurementRow.PlaneResolutionX = 0
                MeasurementRow.PlaneResolutionY = 0
                MeasurementRow.PlaneWidth = 0
            End If
            ' A new row is added to the table only now, after all its columns are filled.
            If AddingmNewRow Then
                SIGMeasurementDataSet.Measurement.AddMeasurementRow(MeasurementRow)

            End If
            ' A single Update either inserts the new row or saves the changes to the existing one.
            gSourceModel.gMeasurementTA.Update(SIGMeasurementDataSet.Measurement)

            If AddingmNewRow Then
                ' The new ID is fetched from the adapter after the insert and stored on both the
                ' row and this object, so a second WriteToDatabase call updates instead of
                ' inserting again.
                MeasID = CInt(gSourceModel.gMeasurementTA.GetMeasurementID())
                MeasurementRow.MeasurementID = MeasID
                Me.DatabaseID = MeasID
            Else
                MeasID = MeasurementRow.MeasurementID
            End If


            ' Marks the row as unchanged, so setting MeasurementID after the update is not left as
            ' a pending change.
            MeasurementRow.AcceptChanges()
            If AddingmNewRow Then
                ' Image statistics are saved only when the measurement is first inserted, for
                ' channels 1 to 6 that have statistics. Each row is linked through the
                ' MeasurementID just obtained.
                For Color As Short = 1 To 6 'Max number of channels
                    If Not Me.ImageStats(Color) Is Nothing Then
                        Dim ImageStatsRow As MeasurementDataSet.ImageStatsRow = SIGMeasurementDataSet.ImageStats.NewImageStatsRow
                        ImageStatsRow.ExposureMillsec = CSng(Me.ImageStats(Color).ExposureMS)
                        ImageStatsRow.FilterPosition = Me.ImageStats(Color).FilterPosition
                        ImageStatsRow.FilterPositionDescr = Me.ImageStats(Color).FilterPositionDescr
                        ImageStatsRow.FilterPositionND = Me.ImageStats(Color).FilterPositionND
                        ImageStatsRow.FilterPositionNDDescr = Me.ImageStats(Color).FilterPositionNDDescr
                        ImageStatsRow.Histogram = Me.ImageStats(Color).GetCompressedHistogram()
                        ImageStatsRow.LastChangedDate = Now
                        ImageStatsRow.MeasurementID = MeasID
                        SIGMeasurementDataSet.ImageStats.AddImageStatsRow(ImageStatsRow)
                    End If
                Next
                gSourceModel.gImageStatsTA.Update(SIGMeasurementDataSet.ImageStats)
            End If

        Catch ex As Exception
            ' Errors are reported to the user and written to the console but not rethrown, so a
            ' failed save leaves DatabaseID as it was before the failure.
            MsgBox(My.Resources.ThereWasProblemWritingMeasurementMessage, MsgBoxStyle.Critical, My.Resources.DatabaseErrorString)
            Console.WriteLine(ex.Message)
        End Try

    End Sub

End Class
