' Loads a stored source model from a SQL Server Compact database and turns its rows into
' measurement directions for ray generation. ConnecttoDB is the entry point. RSMVersion reads the
' schema's version default and picks the RS8, RS7 or RS6 family, the matching connection string is
' written to application settings, SetMeasurementTAs builds that family's table adapters and
' system connection, and GetSourceInfo fills SourceInfo. The list and dictionary getters then
' branch on the same family field and read angles plus tristimulus or spectral values for each
' measurement. For RS6 and RS7, a calibration image gives a lux-per-gray factor that later turns
' image gray totals into illuminance.
Imports System.Data.SqlServerCe
Imports RadiantCommon
Imports RayEngine.RayEngineModule
Imports RayGenerator.RayGeneratorModule
Imports RadiantCommon.MeasurementBase
Imports RadiantCommon.SpectrometerMeasurement


Class SourceModelClass

    ''' <summary>
    ''' Settings store that SetDBSettings points at the per-user copy of PSSettings.sdf; it is left
    ''' unchanged when the default file shipped beside the DLL is missing.
    ''' </summary>
    Friend DBSettingsSec As New RadiantCommon.DBSettings
    ''' <summary>
    ''' Settings reader over the RS8 model database; ReadRS8SourceModelInfo pulls every scan,
    ''' goniometer and lumen value through it, by section and key, with a default for each.
    ''' </summary>
    Private SettingsMeasurement As New RadiantCommon.DBSettings
    Friend Shared encryptor As New RadiantCommonCS.Utility.Encrypt("PASSPHRASE_PLACEHOLDER", "SALT_PLACEHOLDER", "IV_16_CHARACTERS")

    ''' <summary>
    ''' Shared, so every SourceModelClass instance sees the same connection through the instance
    ''' property below; ConnecttoDB hands this field, not its parameter, to SettingsMeasurement.
    ''' </summary>
    Private Shared mConnection As SqlCeConnection
    Friend Property connection() As SqlCeConnection
        Get
            Return mConnection
        End Get

        Set(ByVal value As SqlCeConnection)
            mConnection = value
        End Set
    End Property

    ''' <summary>
    ''' Flat description of the loaded model, filled by exactly one of the three
    ''' Read...SourceModelInfo methods depending on gRSMModelType. Fields marked RS6 or RS7 are only
    ''' set on those paths and keep their earlier values otherwise. Distances mix metres and
    ''' millimetres as the trailing comments note, and several readers depend on that, such as the
    ''' later divisions of PhotometerDistance by 1000.
    ''' </summary>
    Friend Structure SourceInfoStructure
        Dim CameraDistance As Single '               m
        Dim SourceOffsetZ As Single '                m
        Dim ReverseZAxis As Boolean
        Dim InclinationBegDeg As Single '                deg
        Dim InclinationEndDeg As Single '                deg
        Dim InclinationIncDeg As Single '                deg
        Dim AzimuthXBegDeg As Single '                   deg
        Dim AzimuthXEndDeg As Single '                   deg
        Dim AzimuthXIncDeg As Single '                   deg
        Dim Dimensions As Integer
        Dim IsSymmetrical As Boolean
        Dim SIG300HorizontalBaseAngle As Single
        Dim SIGModelNbr As SIGModelNbrEnum
        Dim MachineType As RayEngine.MachineTypes
        Dim GoniType As RadiantCommon.GoniometerType
        Dim SourceOrientation As SourceOrientationEnum
        Dim ColorScan As Boolean
        Dim ModelLumens As Single '              The Lumens calculated by source model
        Dim RatedLumens As Single '              The Lumens reported by the source manufacturer 
        Dim PhotometerDistance As Single '         mm
        Dim SourceModelType As SourceModelTypeEnum
        Dim RS6and7PhotometricUnit As RadiantCommon.PhotometricUnitType '     Relevant to RS6 and 7
        Dim SpectralType As RadiantCommon.SpectralResponseType '     Relevant to RS6 and 7
        Dim RS6ScaleFactorCol As Single '                Relevant to RS6
        Dim RS6ScaleFactorRow As Single '                Relevant to RS6
        Dim RS6DistanceUnit As RadiantCommon.DistanceUnitType '                 Relevant to RS6
        Dim RS6IsAlignmentImageRecorded As Boolean
        Dim SpectralMeasurementIncluded As Boolean
        Dim SourceType As RadiantCommon.SpectrometerMeasurement.SourceTypeEnum
        Dim DateScanned As String
        Dim NumMeasurement As Integer
        Dim Watermark As Integer
        Dim ColorIntensityData As Boolean
    End Structure

    ''' <summary>
    ''' Read by the measurement getters, and through RayGeneratorModule.gSourceModel by other code,
    ''' to decide angle conversion and scaling, so it must be filled by ConnecttoDB before any
    ''' getter runs.
    ''' </summary>
    Friend SourceInfo As SourceInfoStructure

    ''' <summary>
    ''' Values line up with the digit stored in the database's DatabaseType bytes: Val of the
    ''' character '2' gives 2, which is Demo, and '3' gives MNI.
    ''' </summary>
    Friend Enum SourceModelTypeEnum
        Standard = 1
        Demo = 2
        MNI = 3

    End Enum

    ''' <summary>
    ''' RS8 adapters. SetMeasurementTAs points all of them at the same connection passed to
    ''' ConnecttoDB, which is also kept as RS8SystemTableObj for the hand-written queries below.
    ''' </summary>
    Friend gImageStatsTA As MeasurementDataSetTableAdapters.ImageStatsTableAdapter
    Friend gMeasurementTA As MeasurementDataSetTableAdapters.MeasurementTableAdapter
    Private gVersionTA As MeasurementDataSetTableAdapters.VersionTableAdapter
    Friend RS8SystemTableObj As SqlCeConnection

    ''' <summary>
    ''' RS7 adapters, built from the LordeLio7 connection string written in ConnecttoDB;
    ''' RS7SystemTableObj is a separate, already opened connection on the same string, used for the
    ''' raw System-table query.
    ''' </summary>
    Friend gRS7ImageTA As LordeLio7DataSetTableAdapters.ImageTableAdapter
    Friend gRS7MeasurementTA As LordeLio7DataSetTableAdapters.MeasurementTableAdapter
    Private gRS7SourceTA As LordeLio7DataSetTableAdapters.SourceTableAdapter
    Private gRS7SourceAlignmentTA As LordeLio7DataSetTableAdapters.SourceAlignmentImageTableAdapter
    Friend RS7SystemTableObj As SqlCeConnection

    ''' <summary>
    ''' RS6 adapters, set up the same way as the RS7 group but from the PS6 connection string.
    ''' </summary>
    Private gRS6SourceTA As PS6DataSetTableAdapters.SourceTableAdapter
    Private gRS6SourceAlignmentTA As PS6DataSetTableAdapters.SourceAlignmentImageTableAdapter
    Friend gRS6SourceImageTA As PS6DataSetTableAdapters.SourceImageTableAdapter
    Friend RS6SystemTableObj As SqlCeConnection

    ''' <summary>
    ''' Starts as RS8 and is overwritten by RSMVersion. When the version read is 0, the previous
    ''' value stays, so a failed version check falls through to the RS8 branches.
    ''' </summary>
    Friend gRSMModelType As RayGeneratorModule.RSMType = RayGeneratorModule.RSMType.RS8
    ''' <summary>
    ''' Calibration factor shared by the RS6 and RS7 readers: 1 when no calibration image row
    ''' exists, 0 when the image cannot be decoded, otherwise the result of CalcRS6and7LuxPerGray.
    ''' </summary>
    Private RS6and7LuxPerGray As Double

    ''' <summary>
    ''' Order matters here. The family must be known before the right settings key is written, the
    ''' key must be written before the typed adapters are created because they read their connection
    ''' string from it, and the adapters must exist before GetSourceInfo queries through them.
    ''' </summary>
    Friend Sub ConnecttoDB(ByVal DatabaseName As String, ByVal connection As SqlCeConnection)

        RSMVersion(DatabaseName, connection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            ' RS8 opens in shared read mode; the RS7 and RS6 strings below differ only in setting
            ' key and in lacking that mode.
            My.Settings.Item("MeasurementConnectionString") = "Max Database Size=4090;Data Source=" & DatabaseName & ";" + "Password=" & "SOURCE_MODEL_PASSWORD;" + "Encrypt=TRUE;" & "File Mode=Shared Read"
            SetMeasurementTAs(connection)
            SettingsMeasurement.DBSecurity = ";Password=SOURCE_MODEL_PASSWORD;Encrypt=TRUE;File Mode=Shared Read"
            ' The settings reader uses the shared mConnection from the connection property, while
            ' the adapters in SetMeasurementTAs use the parameter.
            SettingsMeasurement.Connection = mConnection
            SettingsMeasurement.Database = DatabaseName
            SettingsMeasurement.Database = String.Empty
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            My.Settings.Item("LordeLio7ConnectionString") = "Max Database Size=4090;Data Source=" & DatabaseName & ";" + "Password=" & "SOURCE_MODEL_PASSWORD;" + "Encrypt=TRUE"
            SetMeasurementTAs(connection)
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            My.Settings.Item("PS6ConnectionString") = "Max Database Size=4090;Data Source=" & DatabaseName & ";" + "Password=" & "SOURCE_MODEL_PASSWORD;" + "Encrypt=TRUE"
            SetMeasurementTAs(connection)
        End If

        GetSourceInfo()
    End Sub

    ''' <summary>
    ''' Reading the source row comes first for RS7 and RS6 because the calibration readers use
    ''' values it sets: ReadRS6CalSourceImage divides by RS6ScaleFactorCol and RS6ScaleFactorRow,
    ''' which only ReadRS6SourceModelInfo fills.
    ''' </summary>
    Private Sub GetSourceInfo()
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            ReadRS8SourceModelInfo()
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            ReadRS7SourceModelInfo()
            ReadRS7CalSourceImage()
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            ReadRS6SourceModelInfo()
            ReadRS6CalSourceImage()
        End If
    End Sub

    Private Sub ReadRS8SourceModelInfo()
        ' A default of -1 is read back as MachineTypes.Undefined, which triggers the inference
        ' below from whether FPMS properties are present.
        SourceInfo.MachineType = SettingsMeasurement.GetSetting("Source_Info", "MachineType", -1)
        Dim ScanType As String

        If SourceInfo.MachineType = MachineTypes.Undefined Then
            ' FPMS is chosen only when an FPMSModelNbr entry exists; with no entry the default is
            ' returned and the model is treated as SIG.
            Dim tempString As Integer = SettingsMeasurement.GetSetting("FPMSProperties", "FPMSModelNbr", "-999")
            If tempString <> "-999" Then
                SourceInfo.MachineType = MachineTypes.FPMS
            Else
                SourceInfo.MachineType = MachineTypes.SIG
            End If
        End If

        ' Min and max make Beg never exceed End whatever order the two keys were stored in. For
        ' example, InclinationBegin 90 and InclinationEnd 10 give Beg 10 and End 90. With neither
        ' key present the defaults produce 0 to 180.
        SourceInfo.InclinationBegDeg = Math.Min(SettingsMeasurement.GetSingleSetting("ScanRange", "InclinationEnd", 0), SettingsMeasurement.GetSingleSetting("ScanRange", "InclinationBegin", 180))
        SourceInfo.InclinationEndDeg = Math.Max(SettingsMeasurement.GetSingleSetting("ScanRange", "InclinationEnd", 0), SettingsMeasurement.GetSingleSetting("ScanRange", "InclinationBegin", 180))
        SourceInfo.InclinationIncDeg = SettingsMeasurement.GetSingleSetting("ScanRange", "InclinationIncrement", 20)
        SourceInfo.AzimuthXBegDeg = SettingsMeasurement.GetSingleSetting("ScanRange", "AzimuthBegin", 0)
        SourceInfo.AzimuthXEndDeg = SettingsMeasurement.GetSingleSetting("ScanRange", "AzimuthEnd", 360)
        SourceInfo.AzimuthXIncDeg = SettingsMeasurement.GetSingleSetting("ScanRange", "AzimuthIncrement", 20)
        SourceInfo.GoniType = SettingsMeasurement.GetSetting("ScanRange", "GoniType", RadiantCommon.GoniometerType.TypeRing)
        ' RS8 models are always treated as full three-dimensional, non-symmetric, unreversed
        ' scans; these three fields are not read from the database.
        SourceInfo.ReverseZAxis = False
        SourceInfo.IsSymmetrical = False
        SourceInfo.Dimensions = 3
        SourceInfo.CameraDistance = SettingsMeasurement.GetSingleSetting("SIGProperties", "CameraDistance", 1)
        SourceInfo.SourceOffsetZ = SettingsMeasurement.GetSingleSetting("ModelInfo", "DUTZOffsetM", 0)
        SourceInfo.SIG300HorizontalBaseAngle = SettingsMeasurement.GetSingleSetting("SIGProperties", "SIG300HorizontalBaseAngle", 20)
        SourceInfo.SourceOrientation = SettingsMeasurement.GetSetting("SIGProperties", "SourceOrientation", "0")
        SourceInfo.SIGModelNbr = SettingsMeasurement.GetSetting("SIGProperties", "SIGModelNbr", "0")
        SourceInfo.ColorScan = SettingsMeasurement.GetSetting("Source_Info", "ColorScan", "0")
        SourceInfo.PhotometerDistance = SettingsMeasurement.GetSingleSetting("Source_Info", "Photometer_Distance", 500)
        SourceInfo.SourceType = SettingsMeasurement.GetSingleSetting("Source_Info", "Source_Spectrum_Type", 0)
        ScanType = SettingsMeasurement.GetSetting("Source_Info", "Scan_Type", "Photometric")
        ' Radiometric scans never report colour intensity data. Photometric scans ask the
        ' database, and that check closes RS8SystemTableObj when it finishes.
        If ScanType = "Radiometric" Then
            SourceInfo.ColorIntensityData = False
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Radiometric
        Else
            SourceInfo.ColorIntensityData = isColorIntensityDataPresent()
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Photometric
        End If
        ' When the ScanEnvironment section holds no date, the same key is tried under a second
        ' section spelled ScanEnviornment, and the first non-blank value wins.
        SourceInfo.DateScanned = SettingsMeasurement.GetSetting("ScanEnvironment", "DateScanned", "")
        If String.IsNullOrWhiteSpace(SourceInfo.DateScanned) Then
            SourceInfo.DateScanned = SettingsMeasurement.GetSetting("ScanEnviornment", "DateScanned", "")
        End If
        SourceInfo.ModelLumens = SettingsMeasurement.GetSingleSetting("Source_Info", "Model_Lumens", 0)

        '  If the lumens cannot be calculated because 
        '  the photometer distance is invalid (typically old data), then SIG_LumensY will record the lumens output by the photometer.
        If SourceInfo.ModelLumens = 0 Then
            ' Fallback chain: Model_Lumens, then SIG_LumensY (default 100), then 1. ModelLumens
            ' therefore leaves this method nonzero.
            SourceInfo.ModelLumens = SettingsMeasurement.GetSingleSetting("Source_Info", "SIG_LumensY", 100)
        End If
        If SourceInfo.ModelLumens = 0 Then
            SourceInfo.ModelLumens = 1
        End If
        SourceInfo.RatedLumens = SettingsMeasurement.GetSingleSetting("Source_Info", "Rated_Lumens", 1)

        Dim versiontbl As MeasurementDataSet.VersionDataTable = gVersionTA.GetData()
        Dim verRow As MeasurementDataSet.VersionRow
        ' An empty Version table means Standard. Otherwise the first two bytes of DatabaseType are
        ' read as one UTF-16 character and Val turns a digit character into the enum value, as
        ' with '3' giving MNI; a non-digit character gives 0.
        If versiontbl.Count < 1 Then
            SourceInfo.SourceModelType = SourceModelTypeEnum.Standard
        Else
            verRow = versiontbl.Item(0)
            Dim bytes As Byte() = verRow.DatabaseType
            Dim DatabaseType As Char = BitConverter.ToChar(bytes, 0)
            SourceInfo.SourceModelType = Val(DatabaseType)
        End If

        ' True when the count of spectra matches the count of measurement images, meaning each
        ' image has a spectrum.
        SourceInfo.SpectralMeasurementIncluded = (gMeasurementTA.CountSpectra = gMeasurementTA.CountMeasurementImages)
        SourceInfo.NumMeasurement = gMeasurementTA.CountMeasurement()
        SourceInfo.Watermark = RayEngine.getWatermark(RayGeneratorModule.gSourceModel.RS8SystemTableObj)
    End Sub

    ''' <summary>
    ''' Uses the first Source row without checking the table, so an empty Source table throws here.
    ''' The RS7 azimuth columns feed the inclination fields and the polar columns feed the azimuth
    ''' fields, matching the swap in GetRS7MeasurementList. The goniometer type is fixed to TypeC.
    ''' </summary>
    Private Sub ReadRS7SourceModelInfo()
        Dim SourceTable As LordeLio7DataSet.SourceDataTable = gRS7SourceTA.GetData()

        Dim SourceRow As LordeLio7DataSet.SourceRow = SourceTable.Item(0)
        SourceInfo.MachineType = RayEngine.MachineTypes.SIG
        SourceInfo.InclinationBegDeg = SourceRow.AzimuthMinDeg
        SourceInfo.InclinationEndDeg = SourceRow.AzimuthMaxDeg
        SourceInfo.InclinationIncDeg = SourceRow.AzimuthIncrementDeg
        SourceInfo.AzimuthXBegDeg = SourceRow.PolarMinDeg
        SourceInfo.AzimuthXEndDeg = SourceRow.PolarMaxDeg
        SourceInfo.AzimuthXIncDeg = SourceRow.PolarIncrementDeg
        SourceInfo.GoniType = RadiantCommon.GoniometerType.TypeC
        SourceInfo.ReverseZAxis = False
        SourceInfo.IsSymmetrical = False
        SourceInfo.Dimensions = 3
        SourceInfo.CameraDistance = SourceRow.CameraDistanceMM
        SourceInfo.SIG300HorizontalBaseAngle = SourceRow.SIG300HorizontalBaseAngle
        SourceInfo.SourceOrientation = SourceRow.GoniOrientation
        If SourceRow.SIG300Horizontal Then
            SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG300
        Else
            SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG200
        End If

        ' Colour is inferred from the first measurement only: exactly three basic images (green,
        ' red and blue, numbered 1 to 3 in GetRS7MeasurementList) means a colour scan, and any
        ' other count does not.
        Dim RCTable As LordeLio7DataSet.MeasurementDataTable = gRS7MeasurementTA.GetData()
        Dim RCRow As LordeLio7DataSet.MeasurementRow = RCTable.Item(0)
        Dim MeasurementID As Integer = RCRow.MeasurementID
        Dim ImageTable As LordeLio7DataSet.ImageDataTable = gRS7ImageTA.GetDataByBasicMeasID(MeasurementID)
        If ImageTable.Count = 3 Then
            SourceInfo.ColorScan = True
        Else
            SourceInfo.ColorScan = False
        End If
        SourceInfo.PhotometerDistance = SourceRow.PhotometerDistance
        ' A CalcLumens of 0 is replaced by 1, so ModelLumens is never zero for RS7.
        If SourceRow.CalcLumens = 0 Then
            SourceInfo.ModelLumens = 1
        Else
            SourceInfo.ModelLumens = SourceRow.CalcLumens
        End If

        SourceInfo.RatedLumens = SourceRow.MfgRatedLumens

        Dim SQLCmd2 As String
        Dim connection2 As New SqlCeConnection()
        connection2.ConnectionString = gRS7SourceTA.Connection.ConnectionString
        connection2.Open()
        SQLCmd2 = "SELECT DatabaseType FROM [System] WHERE SystemKey = 1"
        ' The query runs on RS7SystemTableObj, opened in SetMeasurementTAs. The DatabaseType bytes
        ' are decoded as in the RS8 path, and Val of the character is assigned to the enum
        ' directly, so unexpected characters give values outside the three named members.
        Dim Cmd As SqlCeCommand = RS7SystemTableObj.CreateCommand
        Cmd.CommandText = SQLCmd2
        Dim Rdr As SqlCeDataReader = Cmd.ExecuteReader()
        Rdr.Read()
        Dim bytes As Byte() = Rdr("DatabaseType")
        Dim DatabaseType As Char = BitConverter.ToChar(bytes, 0)
        Rdr.Close()
        connection2.Close()
        SourceInfo.SourceModelType = Val(DatabaseType)

        ' Maps the stored unit code 0 to 6 onto PhotometricUnitType; any other code falls back to
        ' microwatt_cm_2_nm, the same as code 5.
        Select Case SourceRow.LightContentUnit
            Case 0
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_cm_2_sec
            Case 1
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_cm_2_sec_nm
            Case 2
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_sec_m_2
            Case 3
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_sec_m_2_nm
            Case 4
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2
            Case 5
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2_nm
            Case 6
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.watt_m_2
            Case Else
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2_nm

        End Select

        ' Only a LightType of 0 is radiometric; every nonzero value is treated as photometric.
        If SourceRow.LightType = 0 Then
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Radiometric
        Else
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Photometric
        End If
    End Sub

    ''' <summary>
    ''' Same field mapping as the RS7 reader, with azimuth columns going to inclination and polar
    ''' columns to azimuth. It also fills the RS6-only scale factors and distance unit that the
    ''' calibration reader and CalcRS6Illuminance need, and it also throws on an empty Source table.
    ''' </summary>
    Private Sub ReadRS6SourceModelInfo()
        Dim SourceTable As PS6DataSet.SourceDataTable
        Dim SourceRow As PS6DataSet.SourceRow

        SourceTable = gRS6SourceTA.GetDataBySafe
        SourceRow = SourceTable.Item(0)
        SourceInfo.MachineType = MachineTypes.SIG
        SourceInfo.InclinationBegDeg = SourceRow.AzimuthMinDeg
        SourceInfo.InclinationEndDeg = SourceRow.AzimuthMaxDeg
        SourceInfo.InclinationIncDeg = SourceRow.AzimuthIncrementDeg
        SourceInfo.AzimuthXBegDeg = SourceRow.PolarMinDeg
        SourceInfo.AzimuthXEndDeg = SourceRow.PolarMaxDeg
        SourceInfo.AzimuthXIncDeg = SourceRow.PolarIncrementDeg
        SourceInfo.GoniType = RadiantCommon.GoniometerType.TypeC
        SourceInfo.ReverseZAxis = False
        SourceInfo.IsSymmetrical = False
        SourceInfo.Dimensions = 3
        SourceInfo.CameraDistance = SourceRow.CameraDistanceMM
        ' Any failure of this query leaves a base angle of 0 rather than stopping the load.
        Try
            SourceInfo.SIG300HorizontalBaseAngle = gRS6SourceTA.GetSIG300HorizontalBaseAngle
        Catch ex As Exception
            SourceInfo.SIG300HorizontalBaseAngle = 0
        End Try
        SourceInfo.SourceOrientation = SourceRow.GoniOrientation
        ' Defaults to SIG200 and switches to SIG300 only when the query succeeds and returns true;
        ' a failing query keeps SIG200.
        SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG200
        Try
            If gRS6SourceTA.GetSIG300Horizontal Then SourceInfo.SIGModelNbr = SIGModelNbrEnum.SIG300
        Catch ex As Exception

        End Try

        SourceInfo.ColorScan = False
        SourceInfo.PhotometerDistance = SourceRow.PhotometerDistance
        ' A zero photometer distance is replaced by the camera distance times 1000, so a camera
        ' distance of 2 becomes 2000.
        If SourceInfo.PhotometerDistance = 0 Then
            SourceInfo.PhotometerDistance = SourceInfo.CameraDistance * 1000
        End If
        If SourceRow.CalcLumens = 0 Then
            SourceInfo.ModelLumens = 1
        Else
            SourceInfo.ModelLumens = SourceRow.CalcLumens
        End If

        SourceInfo.RatedLumens = SourceRow.MfgRatedLumens

        Dim connection2 As New SqlCeConnection()
        connection2.ConnectionString = gRS6SourceTA.Connection.ConnectionString
        connection2.Open()
        Dim SQLCmd3 As String = "SELECT DatabaseType FROM [System] WHERE SystemKey = 1"
        Dim Cmd2 As SqlCeCommand = RS6SystemTableObj.CreateCommand
        Cmd2.CommandText = SQLCmd3
        Dim Rdr2 As SqlCeDataReader = Cmd2.ExecuteReader()
        Rdr2.Read()
        Dim bytes2 As Byte() = Rdr2("DatabaseType")
        Dim DatabaseType2 As Char = BitConverter.ToChar(bytes2, 0)
        Rdr2.Close()
        connection2.Close()

        ' Unlike the RS8 and RS7 paths, unknown DatabaseType digits map to Standard here instead
        ' of being cast straight to the enum.
        Select Case Val(DatabaseType2)
            Case 2
                SourceInfo.SourceModelType = SourceModelTypeEnum.Demo
            Case 3
                SourceInfo.SourceModelType = SourceModelTypeEnum.MNI
            Case Else
                SourceInfo.SourceModelType = SourceModelTypeEnum.Standard
        End Select

        Select Case SourceRow.LightContentUnit
            Case 0
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_cm_2_sec
            Case 1
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_cm_2_sec_nm
            Case 2
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_sec_m_2
            Case 3
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.erg_sec_m_2_nm
            Case 4
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2
            Case 5
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2_nm
            Case 6
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.watt_m_2
            Case Else
                SourceInfo.RS6and7PhotometricUnit = RadiantCommon.PhotometricUnitType.microwatt_cm_2_nm

        End Select

        If SourceRow.LightType = 0 Then
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Radiometric
        Else
            SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.Photometric
        End If

        ' Stored as the inverse of pixels per metre, that is metres per pixel: 2000 pixels per
        ' metre gives 0.0005. A PixelsPerMeter of 0 yields infinity for the factor.
        SourceInfo.RS6ScaleFactorCol = 1 / SourceRow.PixelsPerMeterX
        SourceInfo.RS6ScaleFactorRow = 1 / SourceRow.PixelsPerMeterY
        ' Unit codes 0 to 3 are mm, cm, dm and meter; 4 and any unknown code map to inch.
        Select Case SourceRow.Units
            Case 0
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.mm
            Case 1
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.cm
            Case 2
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.dm
            Case 3
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.meter
            Case 4
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.inch
            Case Else
                SourceInfo.RS6DistanceUnit = RadiantCommon.DistanceUnitType.inch
        End Select
    End Sub

    ''' <summary>
    ''' Per-user application data folder for the running application; SetDBSettings stores its
    ''' settings database here.
    ''' </summary>
    Friend Function UserDataDirectory() As String
        Return RadiantCommon.CommonFunctions.AppDataFolder(RadiantCommon.CommonFunctions.CurrentApplicationName.ToString())
    End Function

    ''' <summary>
    ''' Copies the default PSSettings.sdf from the DLL's Data folder only when no user copy exists
    ''' yet, so an existing user copy is never overwritten. DBSettingsSec is pointed at the user
    ''' copy only when the default file exists.
    ''' </summary>
    Friend Sub SetDBSettings()
        Dim DefaultDBSettings, userSettingsName As String
        DefaultDBSettings = RayGeneratorModule.DLLPath() & "\Data\PSSettings.sdf"
        userSettingsName = UserDataDirectory() & "\PSSettings.sdf"

        If My.Computer.FileSystem.FileExists(DefaultDBSettings) Then
            If Not My.Computer.FileSystem.FileExists(userSettingsName) Then
                My.Computer.FileSystem.CopyFile(DefaultDBSettings, userSettingsName)
            End If
            DBSettingsSec.Database = userSettingsName
        End If

    End Sub

    ''' <summary>
    ''' RS8 shares the passed connection across all its adapters. RS7 and RS6 adapters take their
    ''' connection strings from the settings written in ConnecttoDB, and each family gets a separate
    ''' opened connection for its System-table query. SetDBSettings runs for every family.
    ''' </summary>
    Private Sub SetMeasurementTAs(ByVal connection As SqlCeConnection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            gImageStatsTA = New MeasurementDataSetTableAdapters.ImageStatsTableAdapter
            gMeasurementTA = New MeasurementDataSetTableAdapters.MeasurementTableAdapter
            gVersionTA = New MeasurementDataSetTableAdapters.VersionTableAdapter
            gImageStatsTA.Connection = connection
            gMeasurementTA.Connection = connection
            gVersionTA.Connection = connection
            RS8SystemTableObj = connection
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            gRS7ImageTA = New LordeLio7DataSetTableAdapters.ImageTableAdapter
            gRS7MeasurementTA = New LordeLio7DataSetTableAdapters.MeasurementTableAdapter
            gRS7SourceTA = New LordeLio7DataSetTableAdapters.SourceTableAdapter
            gRS7SourceAlignmentTA = New LordeLio7DataSetTableAdapters.SourceAlignmentImageTableAdapter
            RS7SystemTableObj = New SqlCeConnection
            RS7SystemTableObj.ConnectionString = gRS7SourceTA.Connection.ConnectionString
            RS7SystemTableObj.Open()
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            gRS6SourceImageTA = New PS6DataSetTableAdapters.SourceImageTableAdapter
            gRS6SourceAlignmentTA = New PS6DataSetTableAdapters.SourceAlignmentImageTableAdapter
            gRS6SourceTA = New PS6DataSetTableAdapters.SourceTableAdapter
            RS6SystemTableObj = New SqlCeConnection
            RS6SystemTableObj.ConnectionString = gRS6SourceTA.Connection.ConnectionString
            RS6SystemTableObj.Open()
        End If
        SetDBSettings()
    End Sub

#Region "Get the Source Model Measurements"

    ''' <summary>
    ''' Dispatches on the family chosen by RSMVersion. RS7 and RS6 store no CRI, so a CRI request
    ''' returns Nothing for them, as does any unrecognised family; callers must handle Nothing.
    ''' </summary>
    Friend Function GetMeasurementList(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Intensity) As List(Of MeasurementDirection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            Return GetRS8MeasurementList(type)
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS7 Then
            If type = RadiantCommon.PhotometricTermType.CRI Then Return Nothing
            Return GetRS7MeasurementList()
        ElseIf gRSMModelType = RayGeneratorModule.RSMType.RS6 Then
            If type = RadiantCommon.PhotometricTermType.CRI Then Return Nothing
            Return GetRS6MeasurementList()
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only RS8 offers keyed and wavelength results; every other family returns Nothing from this
    ''' and the next two getters.
    ''' </summary>
    Friend Function GetMeasurementDictionary(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Intensity) As Dictionary(Of UInt16, MeasurementDirection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            Return GetRS8MeasurementDictionary(type)
        Else
            Return Nothing
        End If
    End Function


    Friend Function GetMeasurementListWavelength() As List(Of MeasurementDirection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            Return GetRS8MeasurementListWavelength()
        Else
            Return Nothing
        End If
    End Function

    Friend Function GetMeasurementDictionaryWavelength() As Dictionary(Of UInt16, MeasurementDirection)
        If gRSMModelType = RayGeneratorModule.RSMType.RS8 Then
            Return GetRS8MeasurementDictionaryWavelength()
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Retrieves the measurements from the intensity table.
    ''' </summary>
    ''' <param name="type">The type of photometric success the requested data. If the type is set to CRI Then the Y value will contain the luminous intensity and the X value will be the CRI and Z value is zero.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetRS8MeasurementList(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Intensity) As List(Of MeasurementDirection)
        ' Fills a fresh dataset through the adapter query, so the result reflects the database at
        ' call time and is not cached.
        Dim dataset As MeasurementDataSet = New MeasurementDataSet()


        Dim output As New List(Of MeasurementDirection)
        gMeasurementTA.GetMeasurementIntensity(dataset.Measurement)

        Dim intensity As MeasurementDirection
        For Each measurementRow As MeasurementDataSet.MeasurementRow In dataset.Measurement
            intensity = New MeasurementDirection
            ' SIG and FPMS angles are passed through GoniPosition and back to Type C, and the
            ' direction is built from radians (degrees times pi/180). NFMS mirrors the horizontal
            ' angle: Type C is converted to Type B, the horizontal angle is negated (30 becomes
            ' -30), and the result is converted back. Other machines use the stored angles and
            ' vector as is.
            Select Case RayGeneratorModule.gSourceModel.SourceInfo.MachineType
                Case MachineTypes.SIG, MachineTypes.FPMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    intensity.InclinationAngleDeg = gp.TypeC.InclinationAngleDeg
                    intensity.AzimuthXAngleDeg = gp.TypeC.AzimuthAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeC)

                Case MachineTypes.NFMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    Dim horizotalDeg As Double = gp.TypeB.HorizAngleDeg
                    Dim VerticalDeg As Double = gp.TypeB.VertAngleDeg
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeB(-horizotalDeg, VerticalDeg))
                    intensity.InclinationAngleDeg = gp2.TypeC.InclinationAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeC.AzimuthAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeC)
                Case Else
                    intensity.AzimuthXAngleDeg = measurementRow.AzimuthXAngleDeg
                    intensity.InclinationAngleDeg = measurementRow.InclinationAngleDeg 'Vector Azimuth to Horizontal Angle
                    intensity.Direction = New Vector(measurementRow.VectorX, measurementRow.VectorY, measurementRow.VectorZ)
            End Select

            intensity.DatabaseID = measurementRow.MeasurementID
            If type = RadiantCommon.PhotometricTermType.CRI Then
                intensity(TristimlusType.TristimulusY) = measurementRow.IntensityY
                intensity(TristimlusType.TristimulusX) = measurementRow.CRI
                intensity(TristimlusType.TristimulusZ) = 0.0
            Else
                intensity(TristimlusType.TristimulusX) = measurementRow.IntensityX
                intensity(TristimlusType.TristimulusY) = measurementRow.IntensityY
                intensity(TristimlusType.TristimulusZ) = measurementRow.IntensityZ
            End If
            output.Add(intensity)
        Next

        Return output

    End Function

    ''' <summary>
    ''' Same mapping as GetRS8MeasurementList, but read straight from a SqlCe reader over category 0
    ''' rows, ordered by inclination descending and then azimuth, and keyed by DatabaseID. It opens
    ''' RS8SystemTableObj if closed and leaves it open. Adding a duplicate ID throws.
    ''' </summary>
    Private Function GetRS8MeasurementDictionary(Optional ByVal type As RadiantCommon.PhotometricTermType = RadiantCommon.PhotometricTermType.Intensity) As Dictionary(Of UInt16, MeasurementDirection)
        Dim timespan As Stopwatch = New Stopwatch()
        timespan.Start()

        Dim output As New Dictionary(Of UInt16, MeasurementDirection)
        If RS8SystemTableObj.State = ConnectionState.Closed Then RS8SystemTableObj.Open()
        Dim cmdMeasurement As SqlCeCommand = New SqlCeCommand("SELECT MeasurementID, InclinationAngleDeg, AzimuthXAngleDeg, VectorX, VectorY, VectorZ, TrisScaleFactor, Catagory, IntensityX, IntensityY, IntensityZ, SpecExposureTime, SpecIrradiance, SpecMeasurementDateTime, SpecNbrWaveLengths, SpecUOM, SpecWavelengthBeg, SpecWavelengthEnd, SpecSaturationLevel, SpecUOMQuantity, CRI, UGR FROM Measurement WHERE Catagory = 0 ORDER BY InclinationAngleDeg DESC, AzimuthXAngleDeg", RS8SystemTableObj)
        Dim intensity As MeasurementDirection


        Dim rdrMeasurement As SqlCeDataReader = cmdMeasurement.ExecuteReader()

        While rdrMeasurement.Read()
            intensity = New MeasurementDirection
            Select Case RayGeneratorModule.gSourceModel.SourceInfo.MachineType
                Case MachineTypes.SIG, MachineTypes.FPMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(rdrMeasurement.Item("InclinationAngleDeg"), rdrMeasurement.Item("AzimuthXAngleDeg")))
                    intensity.InclinationAngleDeg = gp.TypeC.InclinationAngleDeg
                    intensity.AzimuthXAngleDeg = gp.TypeC.AzimuthAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeC)

                Case MachineTypes.NFMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(rdrMeasurement.Item("InclinationAngleDeg"), rdrMeasurement.Item("AzimuthXAngleDeg")))
                    Dim horizotalDeg As Double = gp.TypeB.HorizAngleDeg
                    Dim VerticalDeg As Double = gp.TypeB.VertAngleDeg
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeB(-horizotalDeg, VerticalDeg))
                    intensity.InclinationAngleDeg = gp2.TypeC.InclinationAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeC.AzimuthAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeC)
                Case Else
                    intensity.AzimuthXAngleDeg = rdrMeasurement.Item("AzimuthXAngleDeg")
                    intensity.InclinationAngleDeg = rdrMeasurement.Item("InclinationAngleDeg") 'Vector Azimuth to Horizontal Angle
                    intensity.Direction = New Vector(CDbl(rdrMeasurement.Item("VectorX")), CDbl(rdrMeasurement.Item("VectorY")), CDbl(rdrMeasurement.Item("VectorZ")))
            End Select

            intensity.DatabaseID = rdrMeasurement.Item("MeasurementID")

            ' UGR is placed in the Y slot with X and Z zeroed. Any type other than CRI, UGR or
            ' Intensity leaves the three tristimulus values unset.
            Select Case type
                Case RadiantCommon.PhotometricTermType.CRI
                    intensity(TristimlusType.TristimulusY) = rdrMeasurement.Item("IntensityY")
                    intensity(TristimlusType.TristimulusX) = rdrMeasurement.Item("CRI")
                    intensity(TristimlusType.TristimulusZ) = 0.0
                Case RadiantCommon.PhotometricTermType.UGR
                    intensity(TristimlusType.TristimulusX) = 0.0
                    intensity(TristimlusType.TristimulusY) = rdrMeasurement.Item("UGR")
                    intensity(TristimlusType.TristimulusZ) = 0.0
                Case RadiantCommon.PhotometricTermType.Intensity
                    intensity(TristimlusType.TristimulusX) = rdrMeasurement.Item("IntensityX")
                    intensity(TristimlusType.TristimulusY) = rdrMeasurement.Item("IntensityY")
                    intensity(TristimlusType.TristimulusZ) = rdrMeasurement.Item("IntensityZ")
            End Select

            output.Add(intensity.DatabaseID, intensity)
        End While
        rdrMeasurement.Close()

        timespan.Stop()
        ' Writes the elapsed milliseconds of the load to the console.
        Console.WriteLine(timespan.ElapsedMilliseconds.ToString())
        Return output

    End Function

    ''' <summary>
    ''' Spectral counterpart of GetRS8MeasurementList: each row also gets a SpectrometerMeasurement
    ''' decoded from the uz12-compressed irradiance blob across the stored wavelength range.
    ''' </summary>
    Private Function GetRS8MeasurementListWavelength() As List(Of MeasurementDirection)
        Dim dataset As MeasurementDataSet = New MeasurementDataSet()

        Dim output As New List(Of MeasurementDirection)
        gMeasurementTA.GetMeasurementIntensity(dataset.Measurement)

        Dim intensity As MeasurementDirection
        For Each measurementRow As MeasurementDataSet.MeasurementRow In dataset.Measurement
            intensity = New MeasurementDirection
            ' Here angles come back in the SIG convention: SIG azimuth goes to InclinationAngleDeg
            ' and SIG polar to AzimuthXAngleDeg. SIG machines are not listed, so they take the
            ' Else branch and use the stored vector.
            Select Case RayGeneratorModule.gSourceModel.SourceInfo.MachineType
                Case MachineTypes.FPMS
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    intensity.InclinationAngleDeg = gp2.TypeSIG.AzimuthAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeSIG.PolarAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeSIG)

                Case MachineTypes.NFMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    Dim horizotalDeg As Double = gp.TypeB.HorizAngleDeg
                    Dim VerticalDeg As Double = gp.TypeB.VertAngleDeg
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeB(-horizotalDeg, VerticalDeg))
                    intensity.InclinationAngleDeg = gp2.TypeSIG.AzimuthAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeSIG.PolarAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeSIG)
                Case Else
                    intensity.AzimuthXAngleDeg = measurementRow.AzimuthXAngleDeg
                    intensity.InclinationAngleDeg = measurementRow.InclinationAngleDeg 'Vector Azimuth to Horizontal Angle
                    intensity.Direction = New Vector(measurementRow.VectorX, measurementRow.VectorY, measurementRow.VectorZ)
            End Select

            intensity.DatabaseID = measurementRow.MeasurementID
            Dim spectrum As RadiantCommon.SpectrometerMeasurement = New RadiantCommon.SpectrometerMeasurement
            spectrum.SetIrradianceArray(CompressedFormat.uz12, measurementRow.SpecIrradiance, measurementRow.SpecNbrWaveLengths, measurementRow.SpecWavelengthBeg, measurementRow.SpecWavelengthEnd)
            spectrum.ExposureTime = measurementRow.SpecExposureTime
            spectrum.MeasurementDateTime = measurementRow.SpecMeasurementDateTime
            spectrum.SaturationLevel = measurementRow.SpecSaturationLevel
            spectrum.UOM = measurementRow.SpecUOM
            spectrum.UOMQuantity = measurementRow.SpecUOMQuantity
            intensity.SpectrometerMeasurement = spectrum
            output.Add(intensity)
        Next

        Return output

    End Function

    ''' <summary>
    ''' Same row mapping and spectrum decoding as GetRS8MeasurementListWavelength, collected into a
    ''' dictionary keyed by DatabaseID; a repeated ID makes Add throw.
    ''' </summary>
    Private Function GetRS8MeasurementDictionaryWavelength() As Dictionary(Of UInt16, MeasurementDirection)
        Dim dataset As MeasurementDataSet = New MeasurementDataSet()

        Dim output As New Dictionary(Of UInt16, MeasurementDirection)
        gMeasurementTA.GetMeasurementIntensity(dataset.Measurement)

        Dim intensity As MeasurementDirection
        For Each measurementRow As MeasurementDataSet.MeasurementRow In dataset.Measurement
            intensity = New MeasurementDirection
            Select Case RayGeneratorModule.gSourceModel.SourceInfo.MachineType
                Case MachineTypes.FPMS
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    intensity.InclinationAngleDeg = gp2.TypeSIG.AzimuthAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeSIG.PolarAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeSIG)

                Case MachineTypes.NFMS
                    Dim gp As GoniPosition = New GoniPosition(New PointTypeC(measurementRow.InclinationAngleDeg, measurementRow.AzimuthXAngleDeg))
                    Dim horizotalDeg As Double = gp.TypeB.HorizAngleDeg
                    Dim VerticalDeg As Double = gp.TypeB.VertAngleDeg
                    Dim gp2 As GoniPosition = New GoniPosition(New PointTypeB(-horizotalDeg, VerticalDeg))
                    intensity.InclinationAngleDeg = gp2.TypeSIG.AzimuthAngleDeg
                    intensity.AzimuthXAngleDeg = gp2.TypeSIG.PolarAngleDeg
                    intensity.Direction = New Vector(intensity.InclinationAngleDeg * 0.017453292F, intensity.AzimuthXAngleDeg * 0.017453292F, RadiantCommon.GoniometerType.TypeSIG)
                Case Else
                    intensity.AzimuthXAngleDeg = measurementRow.AzimuthXAngleDeg
                    intensity.InclinationAngleDeg = measurementRow.InclinationAngleDeg 'Vector Azimuth to Horizontal Angle
                    intensity.Direction = New Vector(measurementRow.VectorX, measurementRow.VectorY, measurementRow.VectorZ)
            End Select

            intensity.DatabaseID = measurementRow.MeasurementID
            Dim spectrum As RadiantCommon.SpectrometerMeasurement = New RadiantCommon.SpectrometerMeasurement
            spectrum.SetIrradianceArray(CompressedFormat.uz12, measurementRow.SpecIrradiance, measurementRow.SpecNbrWaveLengths, measurementRow.SpecWavelengthBeg, measurementRow.SpecWavelengthEnd)
            spectrum.ExposureTime = measurementRow.SpecExposureTime
            spectrum.MeasurementDateTime = measurementRow.SpecMeasurementDateTime
            spectrum.SaturationLevel = measurementRow.SpecSaturationLevel
            spectrum.UOM = measurementRow.SpecUOM
            spectrum.UOMQuantity = measurementRow.SpecUOMQuantity
            intensity.SpectrometerMeasurement = spectrum
            output.Add(intensity.DatabaseID, intensity)
        Next

        Return output

    End Function

    Private Function GetRS7MeasurementList() As List(Of MeasurementDirection)
        Dim output As New List(Of MeasurementDirection)
        ' New adapters, so they connect through the LordeLio7ConnectionString setting written in
        ' ConnecttoDB.
        Dim ImageTA As New LordeLio7DataSetTableAdapters.ImageTableAdapter
        Dim MeasurementTA As New LordeLio7DataSetTableAdapters.MeasurementTableAdapter

        ' Loads every measurement and every basic image once, then matches images to each
        ' measurement by ID in an inner loop, so the work grows with measurements times images.
        Dim Measurement As New LordeLio7DataSet.MeasurementDataTable
        MeasurementTA.Fill(Measurement)
        Dim Image As New LordeLio7DataSet.ImageDataTable
        ImageTA.FillByBasic(Image)

        Dim Intensity As MeasurementDirection
        For Each RCRow As LordeLio7DataSet.MeasurementRow In Measurement
            Intensity = New MeasurementDirection
            Intensity.AzimuthXAngleDeg = RCRow.PolarAngleDeg
            Intensity.InclinationAngleDeg = RCRow.AzimuthAngleDeg
            Intensity.Direction = New Vector(RCRow.VectorX, RCRow.VectorY, RCRow.VectorZ)

            Intensity.DatabaseID = RCRow.MeasurementID
            Dim Green As Single = 0
            Dim Red As Single = 0
            Dim Blue As Single = 0
            Dim temp As Single
            For Each ImageRow As LordeLio7DataSet.ImageRow In Image
                If ImageRow.MeasurementID = Intensity.DatabaseID Then
                    ' Inverse-square scaling of the image tristimulus by the photometer distance
                    ' converted to metres. At 500 mm the factor is 0.25, so 40 becomes 10.
                    temp = ImageRow.Tristimulus * System.Math.Pow(SourceInfo.PhotometerDistance / 1000, 2)
                    If ImageRow.ImageNbr = 1 Then
                        Green = temp
                    ElseIf ImageRow.ImageNbr = 2 Then
                        Red = temp
                    ElseIf ImageRow.ImageNbr = 3 Then
                        Blue = temp
                    End If

                End If
            Next ImageRow
            ' Image 2 (red) goes to X, image 1 (green) to Y and image 3 (blue) to Z; a missing
            ' image leaves its slot at 0.
            Intensity(RadiantCommon.MeasurementBase.TristimlusType.TristimulusX) = Red
            Intensity(RadiantCommon.MeasurementBase.TristimlusType.TristimulusY) = Green
            Intensity(RadiantCommon.MeasurementBase.TristimlusType.TristimulusZ) = Blue
            output.Add(Intensity)
        Next
        Return output
    End Function

    ''' <summary>
    ''' RS6 stores one photometric channel, so only index 1 (Y) is filled and X and Z are 0. IDs
    ''' come from SourceImageID rather than a measurement table.
    ''' </summary>
    Private Function GetRS6MeasurementList() As List(Of MeasurementDirection)
        Dim output As New List(Of MeasurementDirection)

        Dim Image As PS6DataSet.SourceImageDataTable = gRS6SourceImageTA.GetDataByBasic()

        Dim Intensity As MeasurementDirection
        For Each Img As PS6DataSet.SourceImageRow In Image
            Intensity = New MeasurementDirection
            Intensity.AzimuthXAngleDeg = Img.PolarAngleDeg
            Intensity.InclinationAngleDeg = Img.AzimuthAngleDeg
            Intensity.Direction = New Vector(Img.VectorX, Img.VectorY, Img.VectorZ)

            Intensity.DatabaseID = Img.SourceImageID
            Intensity(0) = 0.0
            ' With a recorded alignment image, the gray total is converted through the calibration
            ' factor; otherwise the stored Illuminance is used. Either value is then multiplied by
            ' the squared distance in metres to give intensity.
            If SourceInfo.RS6IsAlignmentImageRecorded Then
                Intensity(1) = CalcRS6Illuminance(Img.TotalGreyVal) * (SourceInfo.PhotometerDistance / 1000.0) ^ 2
            Else
                Intensity(1) = Img.Illuminance * (SourceInfo.PhotometerDistance / 1000.0) ^ 2
            End If

            Intensity(2) = 0.0
            output.Add(Intensity)
        Next
        Return output
    End Function

    ''' <summary>
    ''' Lux-per-gray times the gray total times the metre-per-pixel area of one pixel, divided by
    ''' the squared photometer distance in metres. The caller multiplies by that same square, so the
    ''' distance cancels. For example, a factor of 25, a total of 1000 and 0.0005 m pixels give 25 ×
    ''' 1000 × 0.00000025 = 0.00625 before the distance terms.
    ''' </summary>
    Private Function CalcRS6Illuminance(ByVal TotalGrayVal As Double) As Double
        Return RS6and7LuxPerGray * TotalGrayVal * SourceInfo.RS6ScaleFactorCol * SourceInfo.RS6ScaleFactorRow / (SourceInfo.PhotometerDistance / 1000) ^ 2
    End Function

#End Region 'Get the Source Model Measurements

#Region "Source Model Version"

    ''' <summary>
    ''' A version at or above the higher threshold means RS8, at or above the lower threshold means
    ''' RS7, and any other nonzero version means RS6; for example 7 gives RS6. A version of 0 leaves
    ''' gRSMModelType unchanged.
    ''' </summary>
    Friend Sub RSMVersion(ByVal databaseName As String, ByVal connection As SqlCeConnection)
        Dim DBVersion As Integer = GetCurrentDBVersion(databaseName, connection)
        If DBVersion >= 20060917 Then
            gRSMModelType = RayGeneratorModule.RSMType.RS8
        ElseIf DBVersion >= 20050325 Then
            gRSMModelType = RayGeneratorModule.RSMType.RS7
        ElseIf DBVersion Then
            gRSMModelType = RayGeneratorModule.RSMType.RS6
        End If
    End Sub

    ''' <summary>
    ''' The version is kept as the column default of DatabaseVer. Parentheses are stripped before
    ''' parsing, so "(123)" parses to 123. The Version table is tried first and the System table
    ''' second.
    ''' </summary>
    Private Shared Function GetCurrentDBVersion(ByVal DatabaseName As String, ByVal connection As SqlCeConnection) As Integer
        Dim ver As Integer = 0

        Dim mustClose As Boolean = OpenRSMConnection(connection, DatabaseName)
        Dim cmdTest As SqlCeCommand
        cmdTest = connection.CreateCommand()

        Try
            cmdTest.CommandText = "SELECT column_default FROM information_schema.columns WHERE TABLE_NAME = 'Version' AND COLUMN_NAME = 'DatabaseVer' "
            ' Query and parse failures are absorbed here, leaving ver at 0, and the enclosing
            ' block then closes the connection if needed and returns.
            Try
                Dim verString As String = CStr(cmdTest.ExecuteScalar())
                verString = verString.Replace("(", "")
                verString = verString.Replace(")", "")
                ver = Convert.ToInt32(verString)
            Catch ex As Exception

            End Try
            If mustClose Then connection.Close()
            Return ver
        Catch ex As Exception

        End Try

        Try
            cmdTest.CommandText = "SELECT column_default FROM information_schema.columns WHERE TABLE_NAME = 'System' AND COLUMN_NAME = 'DatabaseVer' "
            Try
                Dim verString As String = CStr(cmdTest.ExecuteScalar())
                verString = verString.Replace("(", "")
                verString = verString.Replace(")", "")
                ver = Convert.ToInt32(verString)
            Catch ex As Exception

            End Try
            If mustClose Then connection.Close()
            Return ver
        Catch ex As Exception
            ' Reached only when an exception escapes both inner handlers; the user is told the
            ' version could not be checked and 0 is returned.
            MsgBox(My.Resources.CouldNotCheckRadiantSourceModelVersionMessage & vbCrLf & ex.Message)
        End Try
        If mustClose Then connection.Close()

        Return ver
    End Function

    ''' <summary>
    ''' Returns True only when this call opened the connection, so callers close only what they
    ''' opened. A Nothing or already-open connection returns False. An open failure shows a message
    ''' and also returns False.
    ''' </summary>
    Private Shared Function OpenRSMConnection(ByVal connection As SqlCeConnection, ByVal DatabaseName As String) As Boolean
        Dim CloseConnection As Boolean = False
        Try
            If connection Is Nothing OrElse connection.State = ConnectionState.Open Then Return False

            connection.Open()
            CloseConnection = True
        Catch ex As Exception
            MsgBox(My.Resources.CouldNotConnectToTheSourceModelMessage & vbCrLf & ex.Message)
        End Try

        Return CloseConnection
    End Function
#End Region 'Source Model Version

#Region "Get Calibration Source Image for Radiometric Sources"

    ''' <summary>
    ''' Reads the alignment image with ID 6. With no such row the factor becomes 1, and a failed
    ''' decode sets it to 0 and returns early. Encoding 2 is loaded into a handle and its info read
    ''' afterwards; other encodings are decompressed, which fills ImageState directly. The image's
    ''' own pixels-per-metre values are kept.
    ''' </summary>
    Private Sub ReadRS7CalSourceImage()
        Dim SrcAlignTable As LordeLio7DataSet.SourceAlignmentImageDataTable = gRS7SourceAlignmentTA.GetDataByImageID(6)
        If SrcAlignTable.Count = 0 Then
            RS6and7LuxPerGray = 1
            Exit Sub
        End If
        Dim SrcAlignRow As LordeLio7DataSet.SourceAlignmentImageRow
        SrcAlignRow = SrcAlignTable.Item(0)
        Dim Illuminance As Double
        Illuminance = SrcAlignRow.LuxIlluminance
        Dim ImageData As Byte()
        ImageData = SrcAlignRow.Image
        Dim ImageSize As Integer
        ImageSize = SrcAlignRow.ImageSize
        Dim encodingKind As ImageDataEncoding
        encodingKind = SrcAlignRow.ImageType
        Dim rc As Integer
        Dim Handle As Integer
        Dim ImageState As RadiantCommon.RiImage20NoLead.ImageType
        If encodingKind = 2 Then
            rc = RadiantCommon.RiImage20NoLead.riStringToHandle(ImageData(0), ImageSize, Handle, 1)
            If (rc <> 0) Or (Handle = 0) Then
                RS6and7LuxPerGray = 0
                Exit Sub
            End If
            rc = RadiantCommon.RiImage20NoLead.riGetImageInfo(ImageState, Handle)
        Else
            rc = RadiantCommon.RiImage20NoLead.riDecompressImage(ImageData(0), ImageSize, ImageState, Handle)
            If (rc <> 0) Or (Handle = 0) Then
                RS6and7LuxPerGray = 0
                Exit Sub
            End If
        End If
        RS6and7LuxPerGray = CalcRS6and7LuxPerGray(Illuminance, ImageState, SrcAlignRow.DistanceMM)
    End Sub

    ''' <summary>
    ''' Same decoding as the RS7 reader, but the pixels-per-metre in ImageState are overwritten from
    ''' the source row's scale factors after every info call, because riGetImageInfo replaces them.
    ''' RS6IsAlignmentImageRecorded becomes True only after a successful decode; on a decode failure
    ''' it keeps its earlier value.
    ''' </summary>
    Private Sub ReadRS6CalSourceImage()
        Dim SrcAlignTable As PS6DataSet.SourceAlignmentImageDataTable = gRS6SourceAlignmentTA.GetDataByImageID(6)
        If SrcAlignTable.Count = 0 Then
            RS6and7LuxPerGray = 1
            SourceInfo.RS6IsAlignmentImageRecorded = False
            Exit Sub
        End If
        Dim SrcAlignRow As PS6DataSet.SourceAlignmentImageRow
        SrcAlignRow = SrcAlignTable.Item(0)
        Dim Illuminance As Double
        Illuminance = SrcAlignRow.LuxIlluminance
        Dim ImageState As RadiantCommon.RiImage20NoLead.ImageType
        ImageState.PelsPerMeterX = 1 / SourceInfo.RS6ScaleFactorCol
        ImageState.PelsPerMeterY = 1 / SourceInfo.RS6ScaleFactorRow
        Dim ImageData As Byte()
        ImageData = SrcAlignRow.Image
        Dim ImageSize As Integer
        ImageSize = SrcAlignRow.ImageSize
        Dim encodingKind As ImageDataEncoding
        encodingKind = SrcAlignRow.ImageType
        Dim rc As Integer
        Dim Handle As Integer
        If encodingKind = 2 Then
            rc = RadiantCommon.RiImage20NoLead.riStringToHandle(ImageData(0), ImageSize, Handle, 1)
            If (rc <> 0) Or (Handle = 0) Then
                RS6and7LuxPerGray = 0
                Exit Sub
            End If
            rc = RadiantCommon.RiImage20NoLead.riGetImageInfo(ImageState, Handle)
            ImageState.PelsPerMeterX = 1 / SourceInfo.RS6ScaleFactorCol
            ImageState.PelsPerMeterY = 1 / SourceInfo.RS6ScaleFactorRow
        Else
            rc = RadiantCommon.RiImage20NoLead.riDecompressImage(ImageData(0), ImageSize, ImageState, Handle)
            If (rc <> 0) Or (Handle = 0) Then
                RS6and7LuxPerGray = 0
                Exit Sub
            End If
            ' Image values are computed on the decompressed handle before its info, including
            ' TotalPelValue, is read.
            rc = RadiantCommon.RiImage20NoLead.riCalcImageValues(Handle)
            If RadiantCommon.RiImage20NoLead.riGetImageInfo(ImageState, Handle) <> 0 Then
                RS6and7LuxPerGray = 0
                Exit Sub
            End If
            ImageState.PelsPerMeterX = 1 / SourceInfo.RS6ScaleFactorCol
            ImageState.PelsPerMeterY = 1 / SourceInfo.RS6ScaleFactorRow
        End If
        SourceInfo.RS6IsAlignmentImageRecorded = True
        Dim calImageDistanceMM As Double = SrcAlignRow.DistanceMM
        RS6and7LuxPerGray = CalcRS6and7LuxPerGray(Illuminance, ImageState, calImageDistanceMM)
    End Sub

    ''' <summary>
    ''' Converts the calibration illuminance at the image distance into light per square metre of
    ''' image, then divides by the mean gray per pixel. Example: 100 lux at 500 mm gives 25; 100×100
    ''' pixels at 1000 per metre span 0.01 m², giving 2500; a total of 1,000,000 over 10,000 pixels
    ''' averages 100, so the result is 25. If any guard fails, the current field value is returned
    ''' unchanged.
    ''' </summary>
    Friend Function CalcRS6and7LuxPerGray(ByVal Illuminance As Double, ByVal ImageInfo As RadiantCommon.RiImage20NoLead.ImageType, ByVal PhotometerDistance As Double) As Double
        If (Illuminance <> 0) And (PhotometerDistance > 0) And (ImageInfo.TotalPelValue > 0) Then
            Dim IlluminanceImg As Double = Illuminance * (PhotometerDistance / 1000) ^ 2
            Dim WidthInMeters As Double = ImageInfo.PelCols / ImageInfo.PelsPerMeterX
            Dim HeightInMeters As Double = ImageInfo.PelRows / ImageInfo.PelsPerMeterY
            Dim AreaInMeters2 As Double = WidthInMeters * HeightInMeters
            Dim LumensPerMeter2 As Double = IlluminanceImg / AreaInMeters2
            Dim TotalPelValueMeter As Double = ImageInfo.TotalPelValue / (ImageInfo.PelCols * ImageInfo.PelRows)
            Return LumensPerMeter2 / TotalPelValueMeter
        Else
            Return RS6and7LuxPerGray
        End If
    End Function

#End Region 'Get Calibration Source Image for Radiometric Sources

    ''' <summary>
    ''' True when any category 0 row has a nonzero X or Z intensity; data holding Y alone counts as
    ''' absent. Query errors also return False. The connection is always closed in Finally, even if
    ''' it was open on entry.
    ''' </summary>
    Public Function isColorIntensityDataPresent() As Boolean
        If RS8SystemTableObj.State = ConnectionState.Closed Then RS8SystemTableObj.Open()

        Dim command As SqlCeCommand = New SqlCeCommand("Select COUNT(*) from Measurement WHERE (IntensityX != 0 OR IntensityZ != 0) AND Catagory = 0", RS8SystemTableObj)
        Dim rowCount As Integer
        Try
            rowCount = command.ExecuteScalar()
            If rowCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            RS8SystemTableObj.Close()
        End Try

    End Function

    ''' <summary>
    ''' Finds category 0 rows with any zero tristimulus value and recomputes them through
    ''' SIGMeasurement. The connection is closed during the computation and reopened for the
    ''' updates, which run inside one transaction. A row is written only when all three computed
    ''' values are nonzero, so partly zero results leave the row unchanged.
    ''' </summary>
    Public Sub calculateIntensity()
        If RS8SystemTableObj.State = ConnectionState.Closed Then RS8SystemTableObj.Open()

        Dim TempCommand As SqlCeCommand = New SqlCeCommand("SELECT MeasurementID FROM Measurement WHERE (IntensityX = 0 OR IntensityY = 0 OR IntensityZ = 0) AND Catagory = 0", RS8SystemTableObj)
        Dim rdrMeasurement As SqlCeDataReader = TempCommand.ExecuteReader()
        Dim measurementIDs As List(Of Integer) = New List(Of Integer)
        While rdrMeasurement.Read()
            measurementIDs.Add(rdrMeasurement.Item("MeasurementID"))
        End While
        rdrMeasurement.Close()
        RS8SystemTableObj.Close()

        Dim intensities As List(Of Tuple(Of Integer, Single, Single, Single)) = New List(Of Tuple(Of Integer, Single, Single, Single))
        For Each value As Integer In measurementIDs
            Dim tempSig As SIGMeasurement = New SIGMeasurement()
            tempSig.ReadFromDatabase(value)
            tempSig.CalcIntensity()
            intensities.Add(New Tuple(Of Integer, Single, Single, Single)(value, tempSig(TristimlusType.TristimulusX), tempSig(TristimlusType.TristimulusY), tempSig(TristimlusType.TristimulusZ)))
        Next

        If RS8SystemTableObj.State = ConnectionState.Closed Then RS8SystemTableObj.Open()

        ' The transaction comes from the connection property while the command is bound to
        ' RS8SystemTableObj; in the RS8 path these are expected to be the same connection.
        Dim TempTransaction As SqlCeTransaction = connection.BeginTransaction
        TempCommand.Transaction = TempTransaction
        Try
            For Each value As Tuple(Of Integer, Single, Single, Single) In intensities
                If (value.Item2 <> 0 AndAlso value.Item3 <> 0 AndAlso value.Item4 <> 0) Then
                    TempCommand.CommandText = "UPDATE Measurement SET IntensityX = @IntensityX, IntensityY = @IntensityY, IntensityZ = @IntensityZ WHERE MeasurementID = @MeasurementID"
                    TempCommand.Parameters.Clear()
                    TempCommand.Parameters.AddWithValue("@IntensityX", value.Item2)
                    TempCommand.Parameters.AddWithValue("@IntensityY", value.Item3)
                    TempCommand.Parameters.AddWithValue("@IntensityZ", value.Item4)
                    TempCommand.Parameters.AddWithValue("@MeasurementID", value.Item1)
                    TempCommand.ExecuteNonQuery()
                End If
            Next
            TempTransaction.Commit()
        Catch ex As Exception
            ' Any update failure rolls back every row in this batch and rethrows, so either all
            ' qualifying rows change or none do.
            TempTransaction.Rollback()
            Throw ex
        Finally
            TempTransaction.Dispose()
            RS8SystemTableObj.Close()
        End Try

        ' Refreshes the flag after the updates, since newly filled X and Z values can switch it to
        ' True.
        SourceInfo.ColorIntensityData = isColorIntensityDataPresent()

    End Sub

End Class
