Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Drawing

''' <summary>
''' Jobs 6, 7, 8 and 11: the stored images as bitmaps, the CRI radar image, the model's flux and
''' colour, and the spectrum dialog. Expected values come from the model maker's source (a
''' Lambertian disc of radius 6 mm with a cos⁴ lobe of radius 3 mm carrying a fifth of the flux,
''' images of 2.6 × 6 mm across) or from the rows it wrote, read back from the file.
''' </summary>
Public Class ImagesColourAndSpectrumTests

    ' Luminance (cd/mm², Y) of the maker's disc and of its lobe seen along the axis, for 1000 lm
    Private Shared ReadOnly BaseL As Double = 0.8 * 1000 / (Math.PI ^ 2 * 36)
    Private Shared ReadOnly LobeL As Double = 0.2 * 1000 * 5 / (2 * Math.PI ^ 2 * 9)

    ''' <summary>What an image call hands back besides its bitmap.</summary>
    Private Class Shot
        Public Bitmap As Bitmap
        Public CenterCol, CenterRow As Integer
        Public PixelCol, PixelRow, Flux, Inclination, Azimuth As Double
        Public MinValue As Double = -1, MaxValue As Double = -1
    End Class

    Private Shared Function MeasurementShot(ByVal engine As RayEngine, ByVal id As Integer, ByVal quantity As QuantityEnum, ByVal falseColour As Boolean) As Shot
        Dim s As New Shot
        s.Bitmap = engine.GetMeasurementImage(id, s.CenterCol, s.CenterRow, s.PixelCol, s.PixelRow, s.Flux, s.Inclination, s.Azimuth, quantity, falseColour, s.MinValue, s.MaxValue)
        Return s
    End Function

    Private Shared Function AlignmentShot(ByVal engine As RayEngine, ByVal id As Integer) As Shot
        Dim s As New Shot
        s.Bitmap = engine.GetAlignmentImage(id, s.CenterCol, s.CenterRow, s.PixelCol, s.PixelRow, s.Flux, s.Inclination, s.Azimuth, False, s.MinValue, s.MaxValue)
        Return s
    End Function

    Private Shared Function CriShot(ByVal engine As RayEngine, ByVal front As Boolean) As Shot
        Dim s As New Shot
        s.Bitmap = engine.GetCRIRadarImage(front, s.CenterCol, s.CenterRow, s.PixelCol, s.PixelRow, s.Flux, s.Inclination, s.Azimuth, False, s.MinValue, s.MaxValue)
        Return s
    End Function

    ''' <summary>Runs statements on the model file (before the engine opens it).</summary>
    Private Shared Sub Execute(ByVal file As String, ByVal ParamArray sql() As String)
        Using connection As New SqlCeConnection("Data Source=" & file)
            connection.Open()
            For Each text As String In sql
                Dim command As SqlCeCommand = connection.CreateCommand()
                command.CommandText = text
                command.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>Rows of the model file, one Object() a row.</summary>
    Private Shared Function Rows(ByVal file As String, ByVal sql As String) As List(Of Object())
        Dim result As New List(Of Object())
        Using connection As New SqlCeConnection("Data Source=" & file)
            connection.Open()
            Dim command As SqlCeCommand = connection.CreateCommand()
            command.CommandText = sql
            Using reader As SqlCeDataReader = command.ExecuteReader()
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    result.Add(values)
                End While
            End Using
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Adds a Catagory 8 (CRI) row holding a copy of a measurement row's image, as the measurement
    ''' program stores its CRI radar images; the maker writes none.
    ''' </summary>
    Private Shared Sub AddCriRow(ByVal file As String, ByVal copyOf As Integer, ByVal description As String, ByVal inclination As Integer)
        Dim names As New List(Of String)
        Using connection As New SqlCeConnection("Data Source=" & file)
            connection.Open()
            Dim command As SqlCeCommand = connection.CreateCommand()
            command.CommandText = "SELECT * FROM Measurement WHERE MeasurementID = 1"
            Using reader As SqlCeDataReader = command.ExecuteReader()
                For i As Integer = 1 To reader.FieldCount - 1
                    names.Add(reader.GetName(i))
                Next
            End Using
        End Using
        Dim values As List(Of String) = names.Select(Function(n) If(n = "Catagory", "8", If(n = "MeasurementDesc", "'" & description & "'",
                                                      If(n = "InclinationAngleDeg", CStr(inclination), If(n = "AzimuthXAngleDeg", "0", n))))).ToList()
        Execute(file, "INSERT INTO Measurement (" & String.Join(", ", names) & ") SELECT " & String.Join(", ", values) & " FROM Measurement WHERE MeasurementID = " & copyOf)
    End Sub

    Private Shared Function Lit(ByVal bitmap As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        Return bitmap.GetPixel(x, y).R > 0
    End Function

#Region "Job 6: images"

    <Fact>
    Public Sub MeasurementAndAlignmentImagesReadBack()
        Dim file As String = SyntheticModel.Make("--size", "24")
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Assert.Equal(62, engine.TotalMeasurementImages)
        Assert.Equal(2, engine.TotalAlignmentImages)
        Assert.Equal(New Size(24, 24), engine.MaxImageSize)
        Assert.Equal(New Size(24, 24), engine.MaxAlignmentImageSize)

        ' The view along the axis in grey: centre pixel the disc plus the lobe, corners dark
        Dim axis As Shot = MeasurementShot(engine, engine.GetMeasurementID(0, 0), QuantityEnum.Flux, False)
        Assert.Equal(New Size(24, 24), axis.Bitmap.Size)
        Assert.Equal(12, axis.CenterCol)
        Assert.Equal(12, axis.CenterRow)
        Assert.Equal(2.6 * 6 / 24, axis.PixelCol, 5)
        Assert.Equal(2.6 * 6 / 24, axis.PixelRow, 5)
        Assert.Equal(0.0, axis.Inclination)
        Assert.Equal(0.0, axis.MinValue)
        Assert.Equal(BaseL + LobeL, axis.MaxValue, (BaseL + LobeL) * 0.001)
        Assert.Equal(Color.FromArgb(255, 255, 255).ToArgb(), axis.Bitmap.GetPixel(12, 12).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), axis.Bitmap.GetPixel(0, 0).ToArgb())
        ' TotalFlux is the mean Y over the image: the stored intensity over the image's area
        Dim intensityY As Double = CDbl(Rows(file, "SELECT IntensityY FROM Measurement WHERE InclinationAngleDeg = 0 AND Catagory = 0")(0)(0))
        Assert.Equal(intensityY / (24 * axis.PixelCol) ^ 2, axis.Flux, intensityY * 0.0001)

        ' A direction off the grid, in false colour: the row of its angles, red at the peak, blue outside
        Dim side As Shot = MeasurementShot(engine, engine.GetMeasurementID(30, 60), QuantityEnum.Flux, True)
        Assert.Equal(30.0, side.Inclination)
        Assert.Equal(60.0, side.Azimuth)
        Assert.Equal(BaseL + LobeL * Math.Cos(Math.PI / 6) ^ 3, side.MaxValue, side.MaxValue * 0.001)
        Assert.Equal(Color.Red.ToArgb(), side.Bitmap.GetPixel(12, 12).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), side.Bitmap.GetPixel(0, 0).ToArgb())

        ' True colour: the cool lobe in the middle is bluer than the warm disc around it
        Dim colour As Shot = MeasurementShot(engine, engine.GetMeasurementID(0, 0), CType(1, QuantityEnum), False)
        Dim centre As Color = colour.Bitmap.GetPixel(12, 12)
        Dim rim As Color = colour.Bitmap.GetPixel(21, 12)
        Assert.True(rim.R > rim.B And rim.B > 0, rim.ToString())
        Assert.True(centre.B / centre.R > rim.B / rim.R + 0.1, centre.ToString() & " " & rim.ToString())
        Assert.Equal(-1.0, colour.MaxValue)

        ' The alignment images: front (0°) and side (90°), a lit puck 2 mm thick at 2000 counts
        Dim info As DataTable = engine.GetAlignmentImagesInfo()
        Assert.Equal(New Double() {0, 90}, info.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("InclinationAngleDeg"))).ToArray())
        Dim puck As Shot = AlignmentShot(engine, CInt(info.Rows(1)("MeasurementID")))
        Assert.Equal(90.0, puck.Inclination)
        Assert.Equal(2000.0, puck.MaxValue)
        Assert.True(Lit(puck.Bitmap, 12, 20) And Not Lit(puck.Bitmap, 16, 12))
        Dim litPixels As Integer = (From x In Enumerable.Range(0, 24) From y In Enumerable.Range(0, 24) Where Lit(puck.Bitmap, x, y)).Count()
        Assert.Equal(2000.0 * litPixels / 576, puck.Flux, 0.01)
        Assert.True(Lit(AlignmentShot(engine, CInt(info.Rows(0)("MeasurementID"))).Bitmap, 16, 12))
    End Sub

    <Fact>
    Public Sub ImagesOfUnknownIdsOrOtherCatagoriesAreNothing()
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Dim missing As Shot = MeasurementShot(engine, 9999, QuantityEnum.Flux, False)
        Assert.Null(missing.Bitmap)
        Assert.Equal(-1.0, missing.MaxValue)
        Assert.Equal(0, missing.CenterCol)
        ' GetAlignmentImage serves Catagory 1 rows only: a measurement image's ID gives nothing
        Assert.Null(AlignmentShot(engine, engine.GetMeasurementID(0, 0)).Bitmap)
        Assert.Null(AlignmentShot(engine, 9999).Bitmap)
    End Sub

    ''' <summary>
    ''' GetMeasurementID picks the stored direction nearest the one asked (largest dot product),
    ''' across the azimuth seam and at the poles.
    ''' </summary>
    <Theory>
    <InlineData(40.0, 50.0, 30.0, 60.0)>
    <InlineData(60.0, 350.0, 60.0, 0.0)>
    <InlineData(170.0, 123.0, 180.0, 0.0)>
    <InlineData(5.0, 200.0, 0.0, 0.0)>
    Public Sub MeasurementIdIsTheNearestDirection(ByVal inclination As Double, ByVal azimuth As Double, ByVal expectedInclination As Double, ByVal expectedAzimuth As Double)
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Dim found As Shot = MeasurementShot(engine, engine.GetMeasurementID(inclination, azimuth), QuantityEnum.Flux, False)
        Assert.Equal(expectedInclination, found.Inclination)
        Assert.Equal(expectedAzimuth, found.Azimuth)
    End Sub

    <Fact>
    Public Sub WithoutAlignmentImagesTheirSizeIsZero()
        Dim file As String = SyntheticModel.Make()
        Execute(file, "DELETE FROM Measurement WHERE Catagory = 1")
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Assert.Equal(0, engine.TotalAlignmentImages)
        Assert.Equal(0, engine.GetAlignmentImagesInfo().Rows.Count)
        Assert.Equal(New Size(0, 0), engine.MaxAlignmentImageSize)
        Assert.Equal(New Size(32, 32), engine.MaxImageSize)
    End Sub

#End Region

#Region "Job 7: CRI radar"

    ''' <summary>
    ''' With no stored CRI rows the radar images are generated from the rows' CRI: forward, the
    ''' centre pixel is the CRI of the axis; backward the source is dark, so the image is all 0.
    ''' </summary>
    <Fact>
    Public Sub CriRadarGeneratedFromTheMeasurements()
        Dim file As String = SyntheticModel.Make("--spectra")
        Dim axisCri As Double = CDbl(Rows(file, "SELECT CRI FROM Measurement WHERE Catagory = 0 AND InclinationAngleDeg = 0")(0)(0))
        Dim engine As RayEngine = SyntheticModel.Open(file)

        Dim front As Shot = CriShot(engine, True)
        Assert.Equal(New Size(361, 361), front.Bitmap.Size)
        Assert.Equal(180, front.CenterCol)
        Assert.Equal(0.5, front.PixelCol, 5)
        Assert.Equal(0.0, front.Inclination)
        Assert.InRange(front.MaxValue, axisCri, 100.0)
        Assert.Equal(axisCri, front.Bitmap.GetPixel(180, 180).R / 255.0 * front.MaxValue, 1.0)
        Assert.Equal(0, front.Bitmap.GetPixel(0, 0).R)

        Dim back As Shot = CriShot(engine, False)
        Assert.Equal(180.0, back.Inclination)
        Assert.Equal(0.0, back.MaxValue)
        ' The engine has its model again after the generator's own open
        Assert.Equal(62, engine.TotalMeasurementImages)
    End Sub

    ''' <summary>
    ''' Stored CRI rows are chosen by direction (front 0°, back 180°) and by the measurement
    ''' program's description; another Catagory 8 row in the same direction is passed over.
    ''' </summary>
    <Fact>
    Public Sub CriRadarFromStoredRows()
        Dim file As String = SyntheticModel.Make()
        AddCriRow(file, 1, "ProSource - CRI (as measured) forward", 0)
        AddCriRow(file, 14, "Some other CRI image", 180)
        AddCriRow(file, 14, "ProSource - CRI (as measured) backward", 180)
        Dim engine As RayEngine = SyntheticModel.Open(file)

        ' Front: the copy of the axis view; back: the copy of the 60° view
        Dim front As Shot = CriShot(engine, True)
        Assert.Equal(0.0, front.Inclination)
        Assert.Equal(BaseL + LobeL, front.MaxValue, front.MaxValue * 0.001)
        Dim back As Shot = CriShot(engine, False)
        Assert.Equal(180.0, back.Inclination)
        Assert.Equal(BaseL + LobeL * 0.5 ^ 3, back.MaxValue, back.MaxValue * 0.001)
        Assert.Equal(New Size(32, 32), back.Bitmap.Size)
    End Sub

    ''' <summary>
    ''' When CRI rows exist but none faces the way asked, nothing is generated: the answer is Nothing.
    ''' </summary>
    <Fact>
    Public Sub StoredCriRowsWithoutTheViewGiveNothing()
        Dim file As String = SyntheticModel.Make("--spectra")
        AddCriRow(file, 1, "ProSource - CRI (as measured) forward", 0)
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Assert.Null(CriShot(engine, False).Bitmap)
        Assert.NotNull(CriShot(engine, True).Bitmap)
    End Sub

#End Region

#Region "Job 8: flux and colour"

    ''' <summary>
    ''' A quantity of the stored rows (an SQL expression of their columns) summed over the grid's
    ''' solid angles, as the maker sums its lumens (each inclination band shared by its azimuths).
    ''' </summary>
    Private Shared Function StoredSum(ByVal file As String, ByVal stepDeg As Double, ByVal quantity As String) As Double
        Dim sum As Double = 0
        Dim rowsRead As List(Of Object()) = Rows(file, "SELECT InclinationAngleDeg, " & quantity & " FROM Measurement WHERE Catagory = 0")
        For Each row As Object() In rowsRead
            Dim inclination As Double = CDbl(row(0))
            Dim band As Integer = rowsRead.Where(Function(r) CDbl(r(0)) = inclination).Count()
            Dim a As Double = Math.Max(0, inclination - stepDeg / 2) * Math.PI / 180
            Dim b As Double = Math.Min(180, inclination + stepDeg / 2) * Math.PI / 180
            sum += CDbl(row(1)) * 2 * Math.PI * (Math.Cos(a) - Math.Cos(b)) / band
        Next
        Return sum
    End Function

    <Fact>
    Public Sub TotalFluxAndColourOfTheModel()
        Dim file As String = SyntheticModel.Make("--inclination-step", "15", "--azimuth-step", "45")
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim stored() As Double = {StoredSum(file, 15, "IntensityX"), StoredSum(file, 15, "IntensityY"), StoredSum(file, 15, "IntensityZ")}
        Dim total As CIEColor = engine.CalculateTotalFlux(PhotometricTermType.Luminous)
        Assert.Equal(stored(1), total.Y, stored(1) * 0.05)
        Assert.Equal(stored(0) / stored.Sum(), total.Cx, 0.005)
        Assert.Equal(stored(1) / stored.Sum(), total.Cy, 0.005)
    End Sub

    ''' <summary>
    ''' Type 55 (CRI): X is the Y intensity summed over the sphere, Y the CRI times the Y intensity,
    ''' and CRIValue their ratio, the CRI weighted by the light (Σ CRI·I dΩ / Σ I dΩ), with and
    ''' without a colour scan.
    ''' </summary>
    <Theory>
    <InlineData(1)>
    <InlineData(0)>
    Public Sub CriTotalsOfTheModel(ByVal colorScan As Integer)
        ' A fine grid: the engine interpolates CRI and intensity apart, and on a coarse one the
        ' dark rows' CRI of 0 pulls down the band at the lit edge.
        Dim file As String = SyntheticModel.Make("--spectra", "--inclination-step", "5")
        Execute(file, "UPDATE Settings SET Value = '" & colorScan & "' WHERE Setting = 'ColorScan'")
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim cri As Single = -1
        Dim total As CIEColor = engine.CalculateTotalFlux(PhotometricTermType.Color_Rendering_Index, cri)
        Dim intensity As Double = StoredSum(file, 5, "IntensityY")
        Dim weighted As Double = StoredSum(file, 5, "CRI * IntensityY")
        Assert.Equal(intensity, total.X, intensity * 0.05)
        Assert.Equal(weighted, total.Y, weighted * 0.05)
        Assert.Equal(0.0F, total.Z)
        Assert.Equal(weighted / intensity, cri, 0.5)
        Dim lit As Object() = Rows(file, "SELECT MIN(CRI), MAX(CRI) FROM Measurement WHERE Catagory = 0 AND IntensityY > 0")(0)
        Assert.InRange(cri, CSng(lit(0)), CSng(lit(1)))
    End Sub

    <Fact>
    Public Sub WattsAndDominantWavelengthFromTheIntegratedSpectrum()
        Dim file As String = SyntheticModel.Make("--spectra")
        Dim row As Object() = Rows(file, "SELECT SpecIrradiance, SpecNbrWaveLengths, SpecWavelengthBeg, SpecWavelengthEnd FROM Measurement WHERE Catagory = 9")(0)
        Dim spectrum As New SpectrometerMeasurement
        spectrum.SetIrradianceArray(CompressedFormat.SpectrometerMeasurementCompressedFormat, CType(row(0), Byte()), CInt(row(1)), CSng(row(2)), CSng(row(3)))
        Dim engine As RayEngine = SyntheticModel.Open(file)
        ' The maker's integrated spectrum is in W/nm, so its integral is the model's watts
        Assert.Equal(spectrum.TotalWatts, engine.MeasuredFluxInWatts, spectrum.TotalWatts * 0.01)
        ' Warm white (the disc at 2700 K with a 10000 K lobe): dominant wavelength in the yellow-orange
        Assert.InRange(engine.DominantWavelength, 580, 590)
    End Sub

    <Fact>
    Public Sub WithoutSpectraNoWattsNorDominantWavelength()
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Assert.Equal(0.0F, engine.MeasuredFluxInWatts)
        Assert.Equal(-1, engine.DominantWavelength)
    End Sub

    ''' <summary>
    ''' Rows with a zero intensity are recomputed from their images and saved; rows without one
    ''' are left as stored, and rows whose image is dark stay 0.
    ''' </summary>
    <Fact>
    Public Sub ColorIntensityRecomputesZeroRows()
        Dim file As String = SyntheticModel.Make()
        Const Query As String = "SELECT MeasurementID, IntensityX, IntensityY, IntensityZ FROM Measurement WHERE Catagory = 0 ORDER BY MeasurementID"
        Dim original As List(Of Object()) = Rows(file, Query)
        Execute(file, "UPDATE Measurement SET IntensityX = 0, IntensityY = 0, IntensityZ = 0 WHERE MeasurementID IN (1, 2, 3)",
                      "UPDATE Measurement SET IntensityZ = 0 WHERE MeasurementID = 14",
                      "UPDATE Measurement SET IntensityY = 1 WHERE MeasurementID = 20")
        Dim engine As RayEngine = SyntheticModel.Open(file)
        engine.CalculateColorIntensity()

        Dim after As List(Of Object()) = Rows(file, Query)
        For Each i As Integer In New Integer() {0, 1, 2, 13}
            For c As Integer = 1 To 3
                Assert.Equal(CDbl(original(i)(c)), CDbl(after(i)(c)), CDbl(original(i)(c)) * 0.001)
            Next
        Next
        Assert.Equal(1.0, CDbl(after(19)(2)))
        Assert.Equal(0.0, CDbl(after(40)(2)))
        Assert.True(engine.ColorIntensityPresent)
    End Sub

#End Region

#Region "Job 11: spectrum dialog"

    Private Shared Function CurvePixels(ByVal graph As SpectrometerGraph) As Integer
        Using bitmap As New Bitmap(graph.Width, graph.Height)
            graph.DrawToBitmap(bitmap, New Rectangle(0, 0, graph.Width, graph.Height))
            Dim count As Integer = 0
            For x As Integer = 0 To bitmap.Width - 1
                For y As Integer = 0 To bitmap.Height - 1
                    Dim p As Color = bitmap.GetPixel(x, y)
                    If p.B > 150 And p.R < 120 And p.G < 160 Then count += 1
                Next
            Next
            Return count
        End Using
    End Function

    <Fact>
    Public Sub SpectrometerFormDrawsTheSpectrum()
        Using form As New SpectrometerForm()
            form.Show()
            Dim graph As SpectrometerGraph = form.Controls.OfType(Of SpectrometerGraph)().First()
            Assert.Equal(form.ClientSize, graph.Size)
            Assert.Equal(0, CurvePixels(graph))
            ' A peak at 450 nm on a flat floor
            Dim values(400) As Double
            For k As Integer = 0 To 400
                values(k) = 0.1 + Math.Exp(-((k + 380 - 450) / 15.0) ^ 2)
            Next
            graph.Measurement = New SpectrometerMeasurement(values, 380, 780)
            Assert.True(CurvePixels(graph) > 500)
        End Using
    End Sub

#End Region

End Class
