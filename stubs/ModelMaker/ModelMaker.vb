' Stand-in for the goniometer and its measurement program, which are not part of this project.
' Writes a synthetic RS8 source model: an SQLite file, read through the SQL Server Compact
' stand-in, with the schema, settings and images the library reads. The images come from a
' simple analytic source: a flat Lambertian disc (warm white) with a smaller, narrower cool-white
' lobe in its middle, so X, Y and Z differ and vary with direction.
'
'   mono ModelMaker.exe <file.rsm> [--version yyyymmdd] [--inclination-step deg]
'       [--azimuth-step deg] [--size pixels] [--flux lumens] [--date yyyy-mm-dd] [--spectra]

Imports System.Data.SqlServerCe
Imports System.Globalization
Imports RadiantCommon

''' <summary>
''' Main reads the options into module fields and returns 1 if any is unknown, unparsable or out of
''' range. It then replaces the output file with an empty SQLite file and sets the pixel pitch and
''' the two unit spectra (2700 K base, 10000 K lobe), which every later image and spectrum reads, so
''' they must be set before any row is written. All writes share one connection and one transaction,
''' which Execute and Insert attach to each command. CreateTables picks the column names and
''' optional tables by the schema version. WriteMeasurements writes one row per grid direction and
''' returns the Y intensities summed over their solid angles as lumens. WriteAlignmentImages then
''' adds two rows, WriteSettings stores those lumens with the scan range, and the commit ends the
''' run.
''' </summary>
Module ModelMaker

    Private Const CurrentVersion As Integer = 20121030
    Private Const DiscRadiusMM As Double = 6.0
    Private Const LobeRadiusMM As Double = 3.0
    Private Const LobePower As Integer = 4             ' lobe intensity ∝ cos^4 θ
    Private Const LobeShare As Double = 0.2            ' share of the flux in the lobe
    Private Const CameraDistanceM As Double = 1.0
    Private Const AlignmentThicknessMM As Double = 2.0
    Private Const BackgroundLuminance As Double = 10.0 ' cd/m², for UGR
    Private Const FullScale As Double = 30000.0        ' pixel value of the brightest channel

    Private mVersion As Integer = CurrentVersion
    Private mInclinationStep As Double = 30
    Private mAzimuthStep As Double = 30
    Private mSize As Integer = 32
    Private mFlux As Double = 1000
    Private mScanDate As Date = Date.Today
    Private mSpectra As Boolean = False

    Private mConnection As SqlCeConnection
    Private mTransaction As SqlCeTransaction
    Private mPixelMM As Double
    ' Per unit luminance (Y) of each part: its X, Y, Z and its spectrum (W/nm per cd)
    Private mBaseXYZ(), mLobeXYZ() As Double
    Private mBaseSpd(), mLobeSpd() As Double

    Function Main(ByVal args() As String) As Integer
        If Not ReadArguments(args) Then
            Console.Error.WriteLine("usage: ModelMaker.exe <file.rsm> [--version yyyymmdd] [--inclination-step deg] [--azimuth-step deg] [--size pixels] [--flux lumens] [--date yyyy-mm-dd] [--spectra]")
            Return 1
        End If
        Dim fileName As String = IO.Path.GetFullPath(args(0))
        If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
        ' SQL Server Compact (and its stand-in) opens only existing files.
        Mono.Data.Sqlite.SqliteConnection.CreateFile(fileName)

        mPixelMM = 2.6 * DiscRadiusMM / mSize
        mBaseSpd = UnitSpectrum(Planck(2700), mBaseXYZ)
        mLobeSpd = UnitSpectrum(Planck(10000), mLobeXYZ)

        mConnection = New SqlCeConnection("Data Source=" & fileName)
        mConnection.Open()
        mTransaction = mConnection.BeginTransaction()
        CreateTables()
        Dim lumens As Double = WriteMeasurements()
        WriteAlignmentImages()
        WriteSettings(lumens)
        mTransaction.Commit()
        mConnection.Close()
        Console.WriteLine("{0}: version {1}, {2}x{2} px, {3:0.0} lm{4}", fileName, mVersion, mSize, lumens, If(mSpectra, ", spectra", ""))
        Return 0
    End Function

    Private Function ReadArguments(ByVal args() As String) As Boolean
        If args.Length < 1 OrElse args(0).StartsWith("--") Then Return False
        Dim i As Integer = 1
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Try
            Do While i < args.Length
                Select Case args(i)
                    Case "--spectra" : mSpectra = True
                    Case "--version" : i += 1 : mVersion = Integer.Parse(args(i), inv)
                    Case "--inclination-step" : i += 1 : mInclinationStep = Double.Parse(args(i), inv)
                    Case "--azimuth-step" : i += 1 : mAzimuthStep = Double.Parse(args(i), inv)
                    Case "--size" : i += 1 : mSize = Integer.Parse(args(i), inv)
                    Case "--flux" : i += 1 : mFlux = Double.Parse(args(i), inv)
                    Case "--date" : i += 1 : mScanDate = Date.ParseExact(args(i), "yyyy-MM-dd", inv)
                    Case Else : Return False
                End Select
                i += 1
            Loop
        Catch ex As Exception
            Return False
        End Try
        Return mInclinationStep > 0 And mAzimuthStep > 0 And mSize >= 4 And mFlux > 0
    End Function

#Region "Schema"

    ''' <summary>
    ''' The RS8 tables in SQL Server Compact words. Before 2011-08-31 the angle columns had their
    ''' old names (Azimuth* for inclination, Polar* for azimuth); ByteArrayData came on 2011-10-19
    ''' and UGR on 2012-02-15 (see src/DatabaseUpdate).
    ''' </summary>
    Private Sub CreateTables()
        Dim angles As String
        If mVersion < 20110831 Then
            angles = "AzimuthAngleDeg real NOT NULL DEFAULT 0, PolarAngleDeg real NOT NULL DEFAULT 0, " &
                     "AzimuthPhysicalDeg real DEFAULT 0, PolarPhysicalDeg real DEFAULT 0"
        Else
            angles = "InclinationAngleDeg real NOT NULL DEFAULT 0, AzimuthXAngleDeg real NOT NULL DEFAULT 0, " &
                     "InclinationPhysicalDeg real DEFAULT 0, AzimuthXPhysicalDeg real DEFAULT 0"
        End If
        Execute("CREATE TABLE Measurement (MeasurementID int IDENTITY(1,1) NOT NULL PRIMARY KEY, " &
                "MeasurementDesc nvarchar(50) NOT NULL DEFAULT '', Catagory int DEFAULT 0, " &
                "DistanceUnit smallint NOT NULL DEFAULT 0, SpectralResponse int NOT NULL DEFAULT 0, " &
                "PhotometricTerm smallint NOT NULL DEFAULT 0, PhotometricUnit smallint NOT NULL DEFAULT 0, " &
                "CoordinateSystem smallint NOT NULL DEFAULT 0, Content smallint NOT NULL DEFAULT 0, " &
                "NbrCols int NOT NULL DEFAULT 0, NbrRows int NOT NULL DEFAULT 0, " &
                "CenterCol real NOT NULL DEFAULT 0, CenterRow real NOT NULL DEFAULT 0, " &
                "ScaleFactorCol real NOT NULL DEFAULT 0, ScaleFactorRow real NOT NULL DEFAULT 0, " &
                "BinLevelCol smallint NOT NULL DEFAULT 0, BinLevelRow smallint NOT NULL DEFAULT 0, " &
                "NbrAveraged smallint NOT NULL DEFAULT 0, Notes nvarchar(4000), " &
                "MeasurementDateTime datetime, LastChangedDate datetime, RotationFlag smallint DEFAULT 0, " &
                "VectorX float DEFAULT 0, VectorY float DEFAULT 0, VectorZ float DEFAULT 0, " &
                "TrisScaleFactor real NOT NULL, TrisX image, TrisY image, TrisZ image, " &
                "CCDTemperature float NOT NULL, DigitizingSpeed int NOT NULL, " &
                "CompressionSaveType int NOT NULL DEFAULT 1, ScanSortSeq int DEFAULT 0, " &
                "IntensityX real DEFAULT 0, IntensityY real DEFAULT 0, IntensityZ real DEFAULT 0, " &
                "SpecWavelengthBeg float NOT NULL, SpecWavelengthEnd float NOT NULL, " &
                "SpecNbrWaveLengths int NOT NULL, SpecExposureTime int NOT NULL, " &
                "SpecMeasurementDateTime datetime, SpecUOM int NOT NULL, SpecUOMQuantity int NOT NULL, " &
                "SpecSaturationLevel real NOT NULL, SpecIrradiance image, " &
                "NumberOfRays int NOT NULL, NumberOfSmooths int NOT NULL, PlaneDistance real NOT NULL, " &
                "PlaneWidth real NOT NULL, PlaneHeight real NOT NULL, PlaneResolutionX int NOT NULL, " &
                "PlaneResolutionY int NOT NULL, PlaneFlux float NOT NULL, " &
                "SpecCx real NOT NULL DEFAULT -1, SpecCy real NOT NULL DEFAULT -1, SpecCCT real NOT NULL DEFAULT -1, " &
                "CRI real NOT NULL DEFAULT -1, SpecIllum real NOT NULL DEFAULT -1, " &
                "SpecIntensity real NOT NULL DEFAULT -1, POIPointID int NOT NULL DEFAULT -1, " &
                angles & If(mVersion < 20120215, "", ", UGR real DEFAULT 0") & ")")
        Execute("CREATE TABLE ImageStats (ImageStatsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, " &
                "MeasurementID int, FilterPosition smallint, FilterPositionDescr nvarchar(50), " &
                "FilterPositionND smallint, FilterPositionNDDescr nvarchar(50), ExposureMillsec real, " &
                "Histogram image, LastChangedDate datetime)")
        If mVersion < 20110831 Then
            angles = "AzimuthAngleDeg real, PolarAngleDeg real, AzimuthPhysicalDeg real, PolarPhysicalDeg real"
        Else
            angles = "QueueType int DEFAULT 0, InclinationAngleDeg real DEFAULT 0, AzimuthXAngleDeg real DEFAULT 0, " &
                     "InclinationPhysicalDeg real DEFAULT 0, AzimuthXPhysicalDeg real DEFAULT 0, " &
                     "OffsetInclination real DEFAULT 0, OffsetAzimuthX real DEFAULT 0"
        End If
        Execute("CREATE TABLE MeasurementQueue (MeasurementQueueID int IDENTITY(1,1) NOT NULL PRIMARY KEY, " &
                "RotationFlag smallint, ScanSortSeq int, MeasurementID int, Intensity real, MaxGrayValue int, " &
                "MeasurementDateTime datetime, MaxGrayX real, MaxGrayY real, MaxGrayZ real, MaxGray0 real, " &
                "MaxGray4 real, MaxGray5 real, MaxGray6 real, " & angles & ")")
        ' The schema version is the column default; the table holds no row (a Standard model).
        Execute("CREATE TABLE Version (DatabaseVer int DEFAULT " & mVersion & ", DatabaseType image)")
        Execute("CREATE TABLE Settings (Category nvarchar(50) NOT NULL, Setting nvarchar(50) NOT NULL, Value nvarchar(255))")
        If mVersion >= 20111019 Then
            Execute("CREATE TABLE ByteArrayData (ID INT NOT NULL IDENTITY(1,1) PRIMARY KEY, DataType INT, " &
                    "Description NVARCHAR(100), ByteArray IMAGE, NbrCols INT, NbrRows INT, UNIQUE(ID))")
        End If
    End Sub

    Private Sub Execute(ByVal sql As String)
        Dim command As SqlCeCommand = mConnection.CreateCommand()
        command.Transaction = mTransaction
        command.CommandText = sql
        command.ExecuteNonQuery()
    End Sub

    Private Sub Insert(ByVal table As String, ByVal values As Dictionary(Of String, Object))
        Dim command As SqlCeCommand = mConnection.CreateCommand()
        command.Transaction = mTransaction
        command.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", values.Keys) & ") VALUES (@" & String.Join(", @", values.Keys) & ")"
        For Each item As KeyValuePair(Of String, Object) In values
            command.Parameters.AddWithValue("@" & item.Key, If(item.Value, DBNull.Value))
        Next
        command.ExecuteNonQuery()
    End Sub

#End Region

#Region "Settings"

    ''' <summary>
    ''' The settings the library reads (SourceModelClass.ReadRS8SourceModelInfo). Models older than
    ''' 2011-08-31 keep the old scan-range names, with the inclination mirrored (180 minus the
    ''' angle) as the 2011-08-31 update expects for GoniType 0.
    ''' </summary>
    Private Sub WriteSettings(ByVal lumens As Double)
        Dim scan As String = mScanDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        AddSetting("Source_Info", "MachineType", 0)                 ' RayEngine.MachineTypes.SIG
        AddSetting("Source_Info", "ColorScan", 1)
        AddSetting("Source_Info", "Scan_Type", "Photometric")
        AddSetting("Source_Info", "Model_Lumens", lumens)
        AddSetting("Source_Info", "Rated_Lumens", mFlux)
        AddSetting("Source_Info", "SIG_Orientation", "Vertical")
        AddSetting("ScanRange", "GoniType", 0)
        AddSetting("SIGProperties", "CameraDistance", CameraDistanceM)
        AddSetting("SIGProperties", "SIGModelNbr", 0)
        AddSetting("SIGProperties", "SourceOrientation", 0)
        AddSetting("ScanEnvironment", "DateScanned", scan)
        Dim range As String = "0 to 180, Step " & mInclinationStep.ToString(CultureInfo.InvariantCulture)
        Dim azimuthRange As String = "0 to 360, Step " & mAzimuthStep.ToString(CultureInfo.InvariantCulture)
        If mVersion < 20110831 Then
            AddSetting("ScanRange", "AzimuthBeg", 180 - 0)
            AddSetting("ScanRange", "AzimuthEnd", 180 - 180)
            AddSetting("ScanRange", "AzimuthIncrement", mInclinationStep)
            AddSetting("ScanRange", "PolarBeg", 0)
            AddSetting("ScanRange", "PolarEnd", 360)
            AddSetting("ScanRange", "PolarIncrement", mAzimuthStep)
        Else
            AddSetting("ScanRange", "InclinationBegin", 0)
            AddSetting("ScanRange", "InclinationEnd", 180)
            AddSetting("ScanRange", "InclinationIncrement", mInclinationStep)
            AddSetting("ScanRange", "AzimuthBegin", 0)
            AddSetting("ScanRange", "AzimuthEnd", 360)
            AddSetting("ScanRange", "AzimuthIncrement", mAzimuthStep)
        End If
        If mVersion < 20110906 Then
            AddSetting("SourceInfo", "Azimuth_Range", range)
            AddSetting("SourceInfo", "Polar_Range", azimuthRange)
        Else
            AddSetting("SourceInfo", "Inclination_Range", range)
            AddSetting("SourceInfo", "AzimuthX_Range", azimuthRange)
        End If
    End Sub

    Private Sub AddSetting(ByVal category As String, ByVal setting As String, ByVal value As Object)
        Dim values As New Dictionary(Of String, Object)
        values("Category") = category
        values("Setting") = setting
        values("Value") = Convert.ToString(value, CultureInfo.InvariantCulture)
        Insert("Settings", values)
    End Sub

#End Region

#Region "Measurements"

    ''' <summary>
    ''' One Catagory 0 measurement per direction of the inclination × azimuth grid (one at each
    ''' pole), and with --spectra the integrated spectrum as Catagory 9. Returns the measured
    ''' lumens: the Y intensities summed over the grid's solid angles.
    ''' </summary>
    Private Function WriteMeasurements() As Double
        Dim lumens As Double = 0
        Dim totalSpd(400) As Double
        Dim sequence As Integer = 0
        Dim inclinationSteps As Integer = CInt(Math.Floor(180.0 / mInclinationStep + 0.000001))
        For i As Integer = 0 To inclinationSteps
            Dim inclination As Double = Math.Min(i * mInclinationStep, 180.0)
            Dim pole As Boolean = (inclination = 0 Or inclination = 180)
            Dim azimuthSteps As Integer = If(pole, 1, CInt(Math.Ceiling(360.0 / mAzimuthStep - 0.000001)))
            ' Solid angle of the band around this inclination, shared by its azimuths
            Dim a As Double = Math.Max(0, inclination - mInclinationStep / 2) * Math.PI / 180
            Dim b As Double = Math.Min(180, inclination + mInclinationStep / 2) * Math.PI / 180
            Dim solidAngle As Double = 2 * Math.PI * (Math.Cos(a) - Math.Cos(b)) / azimuthSteps
            For j As Integer = 0 To azimuthSteps - 1
                Dim azimuth As Double = j * mAzimuthStep
                Dim spd() As Double = WriteMeasurement(inclination, azimuth, sequence, lumens, solidAngle)
                For k As Integer = 0 To 400
                    totalSpd(k) += spd(k) * solidAngle
                Next
                sequence += 1
            Next
        Next
        If mSpectra Then
            Dim values As Dictionary(Of String, Object) = RowValues(9, "Integrated spectrum", 0, 0, Nothing, 1, mScanDate)
            AddSpectrum(values, New SpectrometerMeasurement(totalSpd, 380, 780), False)
            Insert("Measurement", values)
        End If
        Return lumens
    End Function

    ''' <summary>
    ''' Renders the source as the camera sees it from (inclination, azimuth) and writes the row.
    ''' Pixels hold luminance in cd/mm² over TrisScaleFactor; the disc is foreshortened by cos θ
    ''' along the first image axis and is hidden from behind. Returns the spectral intensity (W/sr/nm).
    ''' </summary>
    Private Function WriteMeasurement(ByVal inclination As Double, ByVal azimuth As Double, ByVal sequence As Integer, ByRef lumens As Double, ByVal solidAngle As Double) As Double()
        Dim cosT As Double = Math.Cos(inclination * Math.PI / 180)
        If Math.Abs(cosT) < 0.000001 Then cosT = 0
        Dim baseL As Double = (1 - LobeShare) * mFlux / (Math.PI * Math.PI * DiscRadiusMM ^ 2)
        Dim lobeL As Double = LobeShare * mFlux * (LobePower + 1) / (2 * Math.PI * Math.PI * LobeRadiusMM ^ 2)
        ' One scale for all images: the brightest channel of the view along the axis fills FullScale.
        Dim scale As Double = 0
        For c As Integer = 0 To 2
            scale = Math.Max(scale, (baseL * mBaseXYZ(c) + lobeL * mLobeXYZ(c)) / FullScale)
        Next

        Dim images(2)(,) As Short
        Dim sums(2) As Double
        Dim baseY As Double = 0, lobeY As Double = 0
        Dim litPixels As Integer = 0
        Dim center As Integer = mSize \ 2
        For c As Integer = 0 To 2
            ReDim images(c)(mSize - 1, mSize - 1)
        Next
        If cosT > 0 Then
            Dim lobeLuminance As Double = lobeL * cosT ^ (LobePower - 1)
            For col As Integer = 0 To mSize - 1
                For row As Integer = 0 To mSize - 1
                    Dim x As Double = (col - center) * mPixelMM
                    Dim y As Double = (row - center) * mPixelMM
                    Dim inBase As Boolean = InEllipse(x, y, DiscRadiusMM * cosT, DiscRadiusMM)
                    Dim inLobe As Boolean = InEllipse(x, y, LobeRadiusMM * cosT, LobeRadiusMM)
                    If Not inBase Then Continue For
                    litPixels += 1
                    For c As Integer = 0 To 2
                        Dim value As Double = baseL * mBaseXYZ(c) + If(inLobe, lobeLuminance * mLobeXYZ(c), 0)
                        images(c)(col, row) = CShort(Math.Round(value / scale))
                        sums(c) += images(c)(col, row)
                    Next
                    baseY += baseL
                    If inLobe Then lobeY += lobeLuminance
                Next
            Next
        End If

        ' Intensity (cd) = Σ pixel × TrisScaleFactor × pixel area, as SIGMeasurement.CalcIntensity gives it
        Dim area As Double = mPixelMM * mPixelMM
        Dim intensity(2) As Double
        For c As Integer = 0 To 2
            intensity(c) = sums(c) * scale * area
        Next
        lumens += intensity(1) * solidAngle

        Dim image As New Measurement(images(0), images(1), images(2), CSng(scale))
        Dim values As Dictionary(Of String, Object) = RowValues(0, String.Format(CultureInfo.InvariantCulture, "Inclination {0} Azimuth {1}", inclination, azimuth),
                                                                inclination, azimuth, image, scale, mScanDate.AddSeconds(10 * sequence))
        values("ScanSortSeq") = sequence
        values("IntensityX") = intensity(0)
        values("IntensityY") = intensity(1)
        values("IntensityZ") = intensity(2)
        ' UGR of the source seen from this direction at the camera distance: 8 log10(0.25/Lb · L²ω)
        Dim ugr As Double = 0
        If intensity(1) > 0 Then
            Dim apparentM2 As Double = litPixels * area * 0.000001
            ugr = 8 * Math.Log10(0.25 / BackgroundLuminance * intensity(1) ^ 2 / (apparentM2 * CameraDistanceM ^ 2))
        End If
        If mVersion >= 20120215 Then values("UGR") = ugr

        ' Spectrum of this direction: each part's Y intensity times its unit spectrum
        Dim spd(400) As Double
        For k As Integer = 0 To 400
            spd(k) = (baseY * mBaseSpd(k) + lobeY * mLobeSpd(k)) * area
        Next
        If mSpectra Then
            Dim irradiance(400) As Double
            For k As Integer = 0 To 400
                irradiance(k) = spd(k) / CameraDistanceM ^ 2
            Next
            AddSpectrum(values, New SpectrometerMeasurement(irradiance, 380, 780), mVersion < CurrentVersion)
        End If
        Insert("Measurement", values)
        Return spd
    End Function

    Private Function InEllipse(ByVal x As Double, ByVal y As Double, ByVal a As Double, ByVal b As Double) As Boolean
        Return x * x * b * b + y * y * a * a <= a * a * b * b And a > 0
    End Function

    ''' <summary>
    ''' Two Catagory 1 alignment images: the source seen from the front and from the side, as a lit
    ''' puck (disc of AlignmentThicknessMM) in plain counts.
    ''' </summary>
    Private Sub WriteAlignmentImages()
        For Each inclination As Double In New Double() {0, 90}
            Dim cosT As Double = Math.Cos(inclination * Math.PI / 180)
            Dim sinT As Double = Math.Sin(inclination * Math.PI / 180)
            Dim halfWidth As Double = DiscRadiusMM * Math.Abs(cosT) + AlignmentThicknessMM / 2 * sinT
            Dim image(mSize - 1, mSize - 1) As Short
            Dim sum As Double = 0
            For col As Integer = 0 To mSize - 1
                For row As Integer = 0 To mSize - 1
                    If InEllipse((col - mSize \ 2) * mPixelMM, (row - mSize \ 2) * mPixelMM, halfWidth, DiscRadiusMM) Then
                        image(col, row) = 2000
                        sum += 2000
                    End If
                Next
            Next
            Dim values As Dictionary(Of String, Object) = RowValues(1, "Alignment " & inclination, inclination, 0, New Measurement(image, image.Clone(), image.Clone(), 1.0F), 1, mScanDate)
            values("IntensityX") = sum * mPixelMM * mPixelMM
            values("IntensityY") = values("IntensityX")
            values("IntensityZ") = values("IntensityX")
            Insert("Measurement", values)
        Next
    End Sub

    ''' <summary>
    ''' The columns every row carries. Rows without a spectrum get the values
    ''' SIGMeasurement.WriteToDatabase writes for them (-1 marks the colour values absent).
    ''' </summary>
    Private Function RowValues(ByVal catagory As Integer, ByVal description As String, ByVal inclination As Double, ByVal azimuth As Double,
                               ByVal image As Measurement, ByVal trisScale As Double, ByVal measured As Date) As Dictionary(Of String, Object)
        Dim t As Double = inclination * Math.PI / 180
        Dim p As Double = azimuth * Math.PI / 180
        Dim v As New Dictionary(Of String, Object)
        v("MeasurementDesc") = description
        v("Catagory") = catagory
        v("DistanceUnit") = CShort(DistanceUnitType.Millimeters)
        v("SpectralResponse") = CInt(SpectralResponseType.Photometric)
        v("PhotometricTerm") = CShort(PhotometricTermType.Luminous)
        v("PhotometricUnit") = CShort(PhotometricUnitType.IlluminanceLux)
        v("CoordinateSystem") = 0S
        v("Content") = 0S
        v("NbrCols") = If(image Is Nothing, 0, mSize)
        v("NbrRows") = If(image Is Nothing, 0, mSize)
        v("CenterCol") = If(image Is Nothing, 0, mSize \ 2)
        v("CenterRow") = If(image Is Nothing, 0, mSize \ 2)
        v("ScaleFactorCol") = If(image Is Nothing, 0, mPixelMM)
        v("ScaleFactorRow") = If(image Is Nothing, 0, mPixelMM)
        v("BinLevelCol") = 1S
        v("BinLevelRow") = 1S
        v("NbrAveraged") = 1S
        v("Notes") = "Synthetic model (ModelMaker)"
        v("MeasurementDateTime") = measured
        v("LastChangedDate") = Date.Now
        v("RotationFlag") = 0S
        v("VectorX") = Math.Sin(t) * Math.Cos(p)
        v("VectorY") = Math.Sin(t) * Math.Sin(p)
        v("VectorZ") = Math.Cos(t)
        v("TrisScaleFactor") = trisScale
        ' One blob per channel (CompressionSaveType other than 7): the ray generator reads one channel at a time.
        If image IsNot Nothing Then
            v("TrisX") = image.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.X, CompressedFormat.rsLZW, 0)
            v("TrisY") = image.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.Y, CompressedFormat.rsLZW, 0)
            v("TrisZ") = image.GetCompressedTristimulusArray(MeasurementBase.TristimlusType.Z, CompressedFormat.rsLZW, 0)
        End If
        v("CCDTemperature") = 20.0
        v("DigitizingSpeed") = 0
        v("CompressionSaveType") = CInt(CompressedFormat.rsLZW)
        v("SpecWavelengthBeg") = 0
        v("SpecWavelengthEnd") = 0
        v("SpecNbrWaveLengths") = 0
        v("SpecExposureTime") = 0
        v("SpecMeasurementDateTime") = measured
        v("SpecUOM") = 0
        v("SpecUOMQuantity") = 0
        v("SpecSaturationLevel") = 0
        v("NumberOfRays") = 0
        v("NumberOfSmooths") = 0
        v("PlaneDistance") = 0
        v("PlaneWidth") = 0
        v("PlaneHeight") = 0
        v("PlaneResolutionX") = 0
        v("PlaneResolutionY") = 0
        v("PlaneFlux") = 0
        For Each name As String In New String() {"SpecCx", "SpecCy", "SpecCCT", "CRI", "SpecIllum", "SpecIntensity"}
            v(name) = -1
        Next
        ' Before 2011-08-31 the inclination was stored mirrored under the old name (GoniType 0).
        If mVersion < 20110831 Then
            v("AzimuthAngleDeg") = 180 - inclination
            v("PolarAngleDeg") = azimuth
            v("AzimuthPhysicalDeg") = inclination
            v("PolarPhysicalDeg") = azimuth
        Else
            v("InclinationAngleDeg") = inclination
            v("AzimuthXAngleDeg") = azimuth
            v("InclinationPhysicalDeg") = inclination
            v("AzimuthXPhysicalDeg") = azimuth
        End If
        Return v
    End Function

    ''' <summary>
    ''' The spectrometer columns, as SIGMeasurement.WriteToDatabase fills them. An older model
    ''' stores CRI 0, which the 2012-10-30 update computes from the spectrum.
    ''' </summary>
    Private Sub AddSpectrum(ByVal v As Dictionary(Of String, Object), ByVal spectrum As SpectrometerMeasurement, ByVal leaveCRI As Boolean)
        spectrum.UOM = PhotometricUnitType.watt_m_2
        spectrum.UOMQuantity = PhotometricTermType.Intensity
        spectrum.ExposureTime = 100
        spectrum.SaturationLevel = 0.5F
        Dim count As Integer
        v("SpecIrradiance") = spectrum.GetCompressedIrradianceArray(CompressedFormat.SpectrometerMeasurementCompressedFormat, count)
        v("SpecNbrWaveLengths") = count
        v("SpecWavelengthBeg") = spectrum.WavelengthBeg
        v("SpecWavelengthEnd") = spectrum.WavelengthEnd
        v("SpecExposureTime") = CInt(spectrum.ExposureTime)
        v("SpecUOM") = CInt(spectrum.UOM)
        v("SpecUOMQuantity") = CInt(spectrum.UOMQuantity)
        v("SpecSaturationLevel") = spectrum.SaturationLevel
        v("SpecCx") = NotNegative(spectrum.Cx)
        v("SpecCy") = NotNegative(spectrum.Cy)
        v("SpecCCT") = NotNegative(spectrum.CCTemp)
        v("CRI") = If(leaveCRI, 0, NotNegative(spectrum.CRI))
        v("SpecIllum") = NotNegative(spectrum.CIEColor.Lv)
        v("SpecIntensity") = NotNegative(spectrum.CIEColor.Lv) * CameraDistanceM ^ 2
    End Sub

    Private Function NotNegative(ByVal value As Single) As Single
        If Single.IsNaN(value) OrElse value < 0 Then Return 0
        Return value
    End Function

#End Region

#Region "Colour"

    ''' <summary>
    ''' Planck's law at 380…780 nm in 1 nm steps, relative to its value at 560 nm.
    ''' </summary>
    Private Function Planck(ByVal kelvin As Double) As Double()
        Dim radiance As Func(Of Double, Double) = Function(nm) 1 / ((nm * 0.000000001) ^ 5 * (Math.Exp(0.014388 / (nm * 0.000000001 * kelvin)) - 1))
        Dim spd(400) As Double
        For k As Integer = 0 To 400
            spd(k) = radiance(380 + k) / radiance(560)
        Next
        Return spd
    End Function

    ''' <summary>
    ''' Scales a spectrum to 1 cd (683 lm/W · Σ S·ȳ = 1) and returns its X, Y, Z per unit Y.
    ''' </summary>
    Private Function UnitSpectrum(ByVal spd() As Double, ByRef xyz() As Double) As Double()
        Dim color As CIEColor = New SpectrometerMeasurement(spd, 380, 780).CIEColor
        xyz = New Double() {color.X / color.Y, 1.0, color.Z / color.Y}
        Return spd.Select(Function(s) s / color.Y).ToArray()
    End Function

#End Region

End Module
