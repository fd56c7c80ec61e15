Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Resources

''' <summary>
''' Job 1: opening a source model with RayEngine.RSMOpenAndConnect — the model's facts, the update
''' of an older file, the ray-trace lookup table kept in the file — and the messages the open and
''' the engine's settings give.
''' </summary>
Public Class OpenModelTests

    ''' <summary>
    ''' The library's own text for a message (its resources).
    ''' </summary>
    Private Shared Function Message(ByVal name As String) As String
        Return New ResourceManager("RayGenerator.Resources", GetType(RayEngine).Assembly).GetString(name)
    End Function

    <Fact>
    Public Sub OpenReadsTheModelFacts()
        Dim file As String = SyntheticModel.Make("--flux", "800", "--date", "2012-05-06")
        Dim engine As RayEngine = SyntheticModel.Open(file)

        ' The maker sums its Y intensities over the 30° grid: near the 800 lm asked, stored as Model_Lumens
        Dim stored As Double = Double.Parse(CStr(SyntheticModel.Scalar(file, "SELECT Value FROM Settings WHERE Setting = 'Model_Lumens'")), CultureInfo.InvariantCulture)
        Assert.Equal(stored, engine.MeasuredFlux, 2)
        Assert.InRange(engine.MeasuredFlux, 780.0F, 820.0F)
        Assert.Equal(800.0F, engine.RatedFlux)
        Assert.True(engine.ColorScan)
        Assert.Equal(New Date(2012, 5, 6), engine.DateScanned)
        ' 5 rings of 12 azimuths and the two poles
        Assert.Equal(62, engine.NumberOfMeasurements)
        Assert.Equal(RayEngine.MachineTypes.SIG, engine.MachineType)
        Assert.Equal(0, engine.Watermark)
        Using connection As New SqlCeConnection("Data Source=" & file)
            connection.Open()
            Assert.Equal(New Date(2012, 5, 6), RayEngine.GetMeasurementDateTime(connection))
        End Using
    End Sub

    <Fact>
    Public Sub OlderModelIsUpdatedTo20121030()
        Dim file As String = SyntheticModel.Make("--version", "20110101", "--spectra")
        Assert.Equal(62, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 0 AND CRI = 0")))
        SyntheticModel.Open(file)

        Dim version As String = CStr(SyntheticModel.Scalar(file, "SELECT column_default FROM information_schema.columns WHERE TABLE_NAME = 'Version' AND COLUMN_NAME = 'DatabaseVer'"))
        Assert.Equal("20121030", version.Replace("(", "").Replace(")", ""))
        ' 20110831: angle columns renamed and the old mirrored inclination (stored 150) turned back
        Assert.Equal(30.0, CDbl(SyntheticModel.Scalar(file, "SELECT InclinationAngleDeg FROM Measurement WHERE MeasurementDesc = 'Inclination 30 Azimuth 60'")))
        Assert.Equal("30", CStr(SyntheticModel.Scalar(file, "SELECT Value FROM Settings WHERE Category = 'ScanRange' AND Setting = 'InclinationIncrement'")))
        ' 20110906: the range settings renamed
        Assert.Equal("0 to 180, Step 30", CStr(SyntheticModel.Scalar(file, "SELECT Value FROM Settings WHERE Category = 'SourceInfo' AND Setting = 'Inclination_Range'")))
        ' 20111019: ByteArrayData table added
        Assert.Equal(0, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM ByteArrayData")))
        ' 20120215: UGR column added and zeroed
        Assert.Equal(62, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 0 AND UGR = 0")))
        ' 20121030: CRI computed from the spectra of the 25 directions that see the disc lit
        Assert.Equal(25, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 0 AND CRI > 50")))
    End Sub

    <Fact>
    Public Sub LookupTableIsWrittenOnFirstOpenAndReadBackOnTheNext()
        Dim file As String = SyntheticModel.Make()
        Dim built As Integer = 0
        SyntheticModel.UseFormsContext()
        Dim first As New RayEngine()
        AddHandler first.UpdatingLUT, Sub(sender, e) built += 1
        first.RSMOpenAndConnect(file, Nothing)
        Assert.Equal(1, built)
        ' Seven layers of 360 azimuths × 181 inclinations (1° steps for the 30° scan)
        Assert.Equal(7, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 10 AND NbrCols = 360 AND NbrRows = 181")))
        Dim lastID As Integer = CInt(SyntheticModel.Scalar(file, "SELECT MAX(MeasurementID) FROM Measurement WHERE Catagory = 10"))

        Dim second As New RayEngine()
        AddHandler second.UpdatingLUT, Sub(sender, e) built += 1
        second.RSMOpenAndConnect(file, Nothing)
        Assert.Equal(1, built)
        Assert.Equal(lastID, CInt(SyntheticModel.Scalar(file, "SELECT MAX(MeasurementID) FROM Measurement WHERE Catagory = 10")))
        Assert.Equal(7, CInt(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 10")))
        ' The table read back serves generation
        second.NbrOfRaysToGenerate = 1000
        Assert.InRange(second.InitializeRaySet(), 800L, 1200L)
    End Sub

    <Fact>
    Public Sub OpeningAMissingModelGivesItsMessage()
        Dim missing As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rsm")
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() SyntheticModel.Open(missing))
        Assert.Equal(Message("RSMFileDoesNotExistMessage"), ex.Message)
    End Sub

    <Fact>
    Public Sub OutputFileInAMissingFolderGivesItsMessage()
        Dim engine As New RayEngine()
        Dim missing As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "rays.dat")
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() engine.OutputFileName = missing)
        Assert.Equal(Message("DirectoryOfOutputFileDoesNotExistMessage"), ex.Message)
        Assert.Equal("", engine.OutputFileName)
    End Sub

    ''' <summary>
    ''' The azimuth case reaches the check after the SIG mirroring (90–30 becomes 150–90).
    ''' </summary>
    <Theory>
    <InlineData(60.0F, 30.0F, 0.0F, 360.0F, "AzimuthBegCannotBeGreaterThanAzimuthEndMessage")>
    <InlineData(0.0F, 180.0F, 90.0F, 30.0F, "PolarBegCannotBeGreaterThanPolarEndMessage")>
    Public Sub GenerationRangeWithBeginAfterEndGivesItsMessage(ByVal inclinationBeg As Single, ByVal inclinationEnd As Single,
                                                               ByVal azimuthBeg As Single, ByVal azimuthEnd As Single, ByVal name As String)
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() engine.SetGenerationRange(inclinationBeg, inclinationEnd, azimuthBeg, azimuthEnd))
        Assert.Equal(Message(name), ex.Message)
    End Sub

End Class
