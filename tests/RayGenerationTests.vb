Imports System.Data.SqlServerCe

''' <summary>
''' Job 2: generating a ray set with RayEngine.InitializeRaySet and GetNextRay — the count and
''' flux asked, the colour channel weighting the set, the generation range, the source transforms,
''' distance units, origination surfaces and spectral rays. The synthetic source is a flat
''' Lambertian warm-white disc (6 mm) facing +Z with a narrower (cos⁴) cool-white lobe in its
''' middle holding a fifth of the Y flux.
''' </summary>
Public Class RayGenerationTests

    ''' <summary>
    ''' Draws the whole set up to GetNextRay's Nothing (the end of the set), copying each ray as it
    ''' comes: x, y, z, dx, dy, dz, FluxX, FluxY, FluxZ, wavelength.
    ''' </summary>
    Private Shared Function DrawAll(ByVal engine As RayEngine) As List(Of Double())
        Dim rays As New List(Of Double())
        Dim ray As Ray = engine.GetNextRay()
        Do While ray IsNot Nothing
            rays.Add(New Double() {ray.Coordinate.C(0), ray.Coordinate.C(1), ray.Coordinate.C(2),
                                   ray.Direction.C(0), ray.Direction.C(1), ray.Direction.C(2),
                                   ray.FluxX, ray.FluxY, ray.FluxZ, ray.WaveLength})
            ray = engine.GetNextRay()
        Loop
        Return rays
    End Function

    ''' <summary>
    ''' The model file opened, seeded and asked for the given number of rays, on a thread with the
    ''' UI context a caller's program has: the measurement reader's background worker reports
    ''' back through it (without one its completions race GetNextRay's own starts).
    ''' </summary>
    Private Shared Function OpenModel(ByVal rays As Integer, ByVal file As String) As RayEngine
        Dim engine As RayEngine = SyntheticModel.Open(file)
        engine.SeedRandom(1)
        engine.NbrOfRaysToGenerate = rays
        Return engine
    End Function

    ''' <summary>
    ''' The counts come from random rounding in every cell, so they spread like a Poisson count.
    ''' </summary>
    Private Shared Sub AssertCountNear(ByVal asked As Integer, ByVal count As Integer)
        Assert.InRange(count, asked - 5 * Math.Sqrt(asked), asked + 5 * Math.Sqrt(asked))
    End Sub

    <Fact>
    Public Sub RaySetHasTheCountAndFluxAsked()
        Dim engine As RayEngine = OpenModel(5000, SyntheticModel.Make())
        engine.RayColorType = RayEngine.RayColorTypeEnum.TrisY
        Dim expected As Long = engine.InitializeRaySet()
        Dim rays As List(Of Double()) = DrawAll(engine)

        Assert.Equal(expected, CLng(rays.Count))
        Assert.Equal(expected, engine.NbrOfRaysActuallyGenerated)
        AssertCountNear(5000, rays.Count)
        ' Every ray carries Y lumens, together the model's flux; the disc faces +Z
        Assert.All(rays, Sub(r) Assert.True(r(7) > 0 And r(5) > 0))
        Dim share As Double = rays.Sum(Function(r) r(7)) / (engine.MeasuredFlux * rays.Count / 5000)
        Assert.InRange(share, 0.98, 1.02)
    End Sub

    ''' <summary>
    ''' The lobe is Z-rich and the disc X-rich, so within 30° of the axis the Z channel holds the
    ''' largest share of its flux and X the smallest. A new engine weights by Y (the
    ''' constructor sets the colour type through its property).
    ''' </summary>
    <Fact>
    Public Sub EachTristimulusSetIsWeightedByItsOwnChannel()
        Dim engine As RayEngine = OpenModel(1000, SyntheticModel.Make())
        engine.SetGenerationRange(0, 30, 0, 360)
        Dim shares As New List(Of Double)
        For Each colour As RayEngine.RayColorTypeEnum In New RayEngine.RayColorTypeEnum() {RayEngine.RayColorTypeEnum.TrisY, RayEngine.RayColorTypeEnum.TrisX, RayEngine.RayColorTypeEnum.TrisY, RayEngine.RayColorTypeEnum.TrisZ}
            If shares.Count > 0 Then engine.RayColorType = colour
            Assert.True(engine.InitializeRaySet() > 0)
            shares.Add(engine.RaySetFlux / engine.MeasuredFlux)
        Next
        Assert.Equal(shares(2), shares(0))
        Assert.True(shares(1) < shares(2) And shares(2) < shares(3), String.Join(", ", shares))
    End Sub

    ''' <summary>
    ''' TrisColor rays take X and Z from the pixel colour: the set's X/Y and Z/Y are the source's,
    ''' the ratios of the maker's intensities summed over the grid's solid angles.
    ''' </summary>
    <Fact>
    Public Sub TrisColorRaysCarryTheSourceColour()
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = OpenModel(5000, file)
        engine.RayColorType = RayEngine.RayColorTypeEnum.TrisColor
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)

        Dim source(2) As Double
        Using connection As New SqlCeConnection("Data Source=" & file)
            connection.Open()
            Dim command As SqlCeCommand = connection.CreateCommand()
            command.CommandText = "SELECT InclinationAngleDeg, IntensityX, IntensityY, IntensityZ FROM Measurement WHERE Catagory = 0"
            Using reader As SqlCeDataReader = command.ExecuteReader()
                Do While reader.Read()
                    ' Band of ±15° around the inclination, shared by 12 azimuths (1 at a pole)
                    Dim inclination As Double = reader.GetFloat(0)
                    Dim a As Double = Math.Max(0, inclination - 15) * Math.PI / 180
                    Dim b As Double = Math.Min(180, inclination + 15) * Math.PI / 180
                    Dim weight As Double = (Math.Cos(a) - Math.Cos(b)) / If(inclination = 0 Or inclination = 180, 1, 12)
                    For c As Integer = 0 To 2
                        source(c) += Convert.ToDouble(reader.GetValue(c + 1)) * weight
                    Next
                Loop
            End Using
        End Using
        Dim y As Double = rays.Sum(Function(r) r(7))
        Assert.InRange(rays.Sum(Function(r) r(6)) / y, 0.97 * source(0) / source(1), 1.03 * source(0) / source(1))
        Assert.InRange(rays.Sum(Function(r) r(8)) / y, 0.95 * source(2) / source(1), 1.05 * source(2) / source(1))
    End Sub

    ''' <summary>
    ''' Ray directions stay inside the range asked (within the ±0.5° the emission point's offset
    ''' from the centre gives at the 1 m camera distance); the last case wraps past 360°.
    ''' </summary>
    <Theory>
    <InlineData(20.0F, 50.0F, 30.0F, 90.0F)>
    <InlineData(45.0F, 80.0F, 170.0F, 200.0F)>
    <InlineData(30.0F, 60.0F, 300.0F, 420.0F)>
    Public Sub DirectionsStayInTheRangeAsked(ByVal inclinationBeg As Single, ByVal inclinationEnd As Single, ByVal azimuthBeg As Single, ByVal azimuthEnd As Single)
        Dim engine As RayEngine = OpenModel(2000, SyntheticModel.Make())
        engine.SetGenerationRange(inclinationBeg, inclinationEnd, azimuthBeg, azimuthEnd)
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)

        AssertCountNear(2000, rays.Count)
        For Each r As Double() In rays
            Dim inclination As Double = Math.Acos(r(5)) * 180 / Math.PI
            Dim azimuth As Double = (Math.Atan2(r(4), r(3)) * 180 / Math.PI - azimuthBeg + 720) Mod 360
            Assert.InRange(inclination, inclinationBeg - 1, inclinationEnd + 1)
            Assert.True(azimuth <= azimuthEnd - azimuthBeg + 1 Or azimuth >= 359, azimuth.ToString())
        Next
    End Sub

    ''' <summary>
    ''' The same seed gives the same rays: in millimetres the coordinates are a thousand times the
    ''' metres' and the directions unchanged; scale then translation act on the coordinates.
    ''' </summary>
    <Fact>
    Public Sub UnitsScaleAndTranslationApplyToTheCoordinates()
        Dim engine As RayEngine = OpenModel(1000, SyntheticModel.Make())
        Dim sets As New List(Of List(Of Double()))
        For Each step1 As Integer In {0, 1, 2}
            If step1 = 1 Then engine.DistanceUnit = DistanceUnitType.Millimeters
            If step1 = 2 Then
                engine.SourceScale = New Vector(2, 3, 4)
                engine.SourceTranslation = New Vector(10, 20, 30)
            End If
            engine.SeedRandom(7)
            Assert.True(engine.InitializeRaySet() > 0)
            sets.Add(DrawAll(engine))
        Next
        Dim metres As List(Of Double()) = sets(0), millimetres As List(Of Double()) = sets(1), moved As List(Of Double()) = sets(2)
        Assert.Equal(metres.Count, millimetres.Count)
        Assert.Equal(metres.Count, moved.Count)
        Dim scale() As Double = {2, 3, 4}, offset() As Double = {10, 20, 30}
        For i As Integer = 0 To metres.Count - 1
            For c As Integer = 0 To 2
                Assert.Equal(metres(i)(c) * 1000, millimetres(i)(c), 0.001)
                Assert.Equal(metres(i)(c + 3), millimetres(i)(c + 3), 0.00001)
                Assert.Equal(millimetres(i)(c) * scale(c) + offset(c), moved(i)(c), 0.001)
            Next
        Next
        ' Emission points on the 6 mm disc (images 7.8 mm either side of the centre)
        Assert.All(millimetres, Sub(r) Assert.InRange(Math.Sqrt(r(0) ^ 2 + r(1) ^ 2 + r(2) ^ 2), 0.0, 11.1))
    End Sub

    ''' <summary>
    ''' A right-handed turn of the source takes its +Z axis, and the bulk of its flux, with it.
    ''' </summary>
    <Theory>
    <InlineData(90.0, 0.0, 0.0, 0.0, -1.0, 0.0)>
    <InlineData(0.0, 90.0, 0.0, 1.0, 0.0, 0.0)>
    <InlineData(0.0, 0.0, 90.0, 0.0, 0.0, 1.0)>
    Public Sub RotationTurnsTheEmission(ByVal rx As Double, ByVal ry As Double, ByVal rz As Double, ByVal ax As Double, ByVal ay As Double, ByVal az As Double)
        Dim engine As RayEngine = OpenModel(3000, SyntheticModel.Make())
        engine.SourceRotation = New Vector(rx, ry, rz)
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)
        Dim flux As Double = rays.Sum(Function(r) r(7))
        Dim along As Double = rays.Sum(Function(r) r(7) * (r(3) * ax + r(4) * ay + r(5) * az)) / flux
        ' A Lambertian disc with a cos⁴ lobe: the flux-weighted mean cosine to its axis is about 0.7
        Assert.InRange(along, 0.55, 0.8)
    End Sub

    ''' <summary>
    ''' Each origination method slides the emission point along its ray onto its surface
    ''' (millimetres: radius 20, box ±10).
    ''' </summary>
    <Theory>
    <InlineData(RayEngine.RayOriginationMethodEnum.OnZPlane)>
    <InlineData(RayEngine.RayOriginationMethodEnum.OnSphereSurface)>
    <InlineData(RayEngine.RayOriginationMethodEnum.OnZCylinderSurface)>
    <InlineData(RayEngine.RayOriginationMethodEnum.ClosestToAxisZ)>
    <InlineData(RayEngine.RayOriginationMethodEnum.OnBoxSurface)>
    Public Sub OriginationPutsRaysOnTheSurface(ByVal method As RayEngine.RayOriginationMethodEnum)
        Dim engine As RayEngine = OpenModel(1000, SyntheticModel.Make())
        engine.DistanceUnit = DistanceUnitType.Millimeters
        engine.RayOriginationMethod = method
        engine.RayOriginationRadius = 20
        engine.BoundingBoxLowerLimitX = -10 : engine.BoundingBoxLowerLimitY = -10 : engine.BoundingBoxLowerLimitZ = -10
        engine.BoundingBoxUpperLimitX = 10 : engine.BoundingBoxUpperLimitY = 10 : engine.BoundingBoxUpperLimitZ = 10
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)
        Assert.NotEmpty(rays)
        For Each r As Double() In rays
            Dim miss As Double
            Select Case method
                Case RayEngine.RayOriginationMethodEnum.OnZPlane
                    miss = r(2)
                Case RayEngine.RayOriginationMethodEnum.OnSphereSurface
                    miss = Math.Sqrt(r(0) ^ 2 + r(1) ^ 2 + r(2) ^ 2) - 20
                Case RayEngine.RayOriginationMethodEnum.OnZCylinderSurface
                    miss = Math.Sqrt(r(0) ^ 2 + r(1) ^ 2) - 20
                Case RayEngine.RayOriginationMethodEnum.ClosestToAxisZ
                    miss = r(0) * r(3) + r(1) * r(4)
                Case Else
                    miss = Math.Max(Math.Abs(r(0)), Math.Max(Math.Abs(r(1)), Math.Abs(r(2)))) - 10
            End Select
            Assert.InRange(miss, -0.001, 0.001)
        Next
    End Sub

    ''' <summary>
    ''' Spectral rays from the measured spectra: wavelengths in 380–780 nm and, divided by each
    ''' spectrum's efficacy, the set carries the model's flux in watts. The sets that build their
    ''' own spectrum give it back as the integrated SPD: the rays' watts, between the disc's 2700 K
    ''' and the lobe's 10000 K.
    ''' </summary>
    <Theory>
    <InlineData(RayEngine.SpectralAdjustmentMethodEnum.GlobalSPD, False)>
    <InlineData(RayEngine.SpectralAdjustmentMethodEnum.AdjustByViewAngle, True)>
    <InlineData(RayEngine.SpectralAdjustmentMethodEnum.AdjustByEmmisionLocation, True)>
    Public Sub SpectralRaysFollowTheMeasuredSpectra(ByVal method As RayEngine.SpectralAdjustmentMethodEnum, ByVal integrates As Boolean)
        Dim engine As RayEngine = OpenModel(3000, SyntheticModel.Make("--spectra"))
        engine.RayColorType = RayEngine.RayColorTypeEnum.Spectral
        engine.SpectralGenerationMethod = RayEngine.SpectralGenerationMethodEnum.Measured
        engine.SpectralAdjustmentMethod = method
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)

        Assert.All(rays, Sub(r) Assert.InRange(r(9), 380.0, 780.0))
        Dim watts As Double = rays.Sum(Function(r) r(7))
        Assert.InRange(watts * 3000 / rays.Count / engine.MeasuredFluxInWatts, 0.92, 1.08)
        If integrates Then
            Dim spd As SpectrometerMeasurement = engine.GetIntegratedSPD()
            Assert.Equal(watts, spd.TotalWatts, watts * 0.0001)
            Assert.InRange(spd.CCTemp, 2700.0F, 10000.0F)
        End If
    End Sub

    ''' <summary>
    ''' A user spectrum with all its power at 555 nm (683 lm/W): every ray at 555 nm carrying
    ''' lumens/683 watts; the integrated SPD of a global-spectrum set is the user's.
    ''' </summary>
    <Fact>
    Public Sub UserSpectrumSetsWavelengthAndWatts()
        Dim engine As RayEngine = OpenModel(3000, SyntheticModel.Make())
        Dim spike(400) As Double
        spike(555 - 380) = 1
        engine.RayColorType = RayEngine.RayColorTypeEnum.Spectral
        engine.SpectralGenerationMethod = RayEngine.SpectralGenerationMethodEnum.UserSupplied
        engine.SpectralAdjustmentMethod = RayEngine.SpectralAdjustmentMethodEnum.GlobalSPD
        engine.SPD_User = New SpectrometerMeasurement(spike, 380, 780)
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)

        Assert.All(rays, Sub(r) Assert.Equal(555.0, r(9)))
        Dim watts As Double = rays.Sum(Function(r) r(7)) * 3000 / rays.Count
        Assert.InRange(watts / (engine.MeasuredFlux / 683), 0.98, 1.02)
        Assert.Equal(1.0F, engine.GetIntegratedSPD().Intensity(555))
    End Sub

    ''' <summary>
    ''' Wavelengths are drawn from the power inside the band asked for alone: of three equal lines
    ''' at 450, 550 and 650 nm, a band from 500 nm gives 550 and 650 nm in equal shares.
    ''' </summary>
    <Fact>
    Public Sub UserSpectrumBandDrawsOnlyItsOwnPower()
        Dim engine As RayEngine = OpenModel(3000, SyntheticModel.Make())
        Dim lines(400) As Double
        lines(450 - 380) = 1 : lines(550 - 380) = 1 : lines(650 - 380) = 1
        engine.RayColorType = RayEngine.RayColorTypeEnum.Spectral
        engine.SpectralGenerationMethod = RayEngine.SpectralGenerationMethodEnum.UserSupplied
        engine.SpectralAdjustmentMethod = RayEngine.SpectralAdjustmentMethodEnum.GlobalSPD
        engine.WavelengthMin = 500
        engine.SPD_User = New SpectrometerMeasurement(lines, 380, 780)
        Assert.True(engine.InitializeRaySet() > 0)
        Dim rays As List(Of Double()) = DrawAll(engine)

        Assert.All(rays, Sub(r) Assert.True(r(9) = 550 OrElse r(9) = 650))
        Assert.InRange(rays.Where(Function(r) r(9) = 550).Count / rays.Count, 0.45, 0.55)
    End Sub

End Class
