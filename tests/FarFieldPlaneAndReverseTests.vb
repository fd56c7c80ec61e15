Imports System.Threading

''' <summary>
''' Jobs 4, 5 and 9: the far-field radar plots, the illuminance on a plane and reverse ray tracing,
''' on synthetic models (a Lambertian disc with a narrower lobe on the +Z axis, dark behind).
''' </summary>
Public Class FarFieldPlaneAndReverseTests
    Implements IDisposable

    ''' <summary>The test thread's context, given back after each test.</summary>
    Private ReadOnly mContext As SynchronizationContext = SynchronizationContext.Current

    Public Sub Dispose() Implements IDisposable.Dispose
        SynchronizationContext.SetSynchronizationContext(mContext)
    End Sub

    ''' <summary>The measured Y intensity (cd) stored for one direction of the grid.</summary>
    Private Shared Function StoredIntensityY(ByVal file As String, ByVal inclination As Integer, ByVal azimuth As Integer) As Single
        Return CSng(SyntheticModel.Scalar(file, "SELECT IntensityY FROM Measurement WHERE Catagory = 0 AND InclinationAngleDeg = " & inclination & " AND AzimuthXAngleDeg = " & azimuth))
    End Function

    ''' <summary>A ray (mm) arriving at the source centre from (inclination, azimuth).</summary>
    Private Shared Function RayFrom(ByVal inclinationDeg As Double, ByVal azimuthDeg As Double) As Ray
        Dim n As New Vector(inclinationDeg * Math.PI / 180, azimuthDeg * Math.PI / 180, GoniometerType.Spherical)
        Dim r As New Ray()
        r.Coordinate = n * 100.0
        r.Direction = n * -1.0
        Return r
    End Function

#Region "Job 4: far field"

    <Fact>
    Public Sub FarFieldBothIsWrittenAndSampledHighestOnAxis()
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim forward As SIGMeasurement = Nothing, rearward As SIGMeasurement = Nothing
        Assert.True(FarFieldGenerator.GenerateFarFieldMeasurements(file, Nothing, Nothing, Nothing, RadarPlotViewEnum.Both, engine.MeasuredFlux, 1000000, 3, 90, False, forward, rearward))
        Assert.Equal(2L, CLng(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 4")))

        Dim samples(,) As RayEngine.stTrisIntensity = Nothing
        Assert.True(SyntheticModel.Open(file).GetSampledFarFieldIntensity(samples, 1))
        Assert.Equal(359, samples.GetUpperBound(0))
        Assert.Equal(180, samples.GetUpperBound(1))
        Dim onAxis As Single = StoredIntensityY(file, 0, 0)
        Assert.InRange(samples(0, 0).trisYIntensity, 0.85F * onAxis, 1.1F * onAxis)
        For azimuth As Integer = 0 To 359 Step 45
            Assert.InRange(samples(azimuth, 60).trisYIntensity, 0.3F * onAxis, 0.6F * onAxis)
            Assert.InRange(samples(azimuth, 150).trisYIntensity, 0.0F, 0.02F * onAxis)
        Next
        ' The warm disc and the cool lobe: more X than Z on the axis.
        Assert.True(samples(0, 0).trisXIntensity > samples(0, 0).trisZIntensity)
    End Sub

    ''' <summary>
    ''' One hemisphere at a time writes only its own plot. The caller passes a measurement for the
    ''' other side (a Nothing there ends in the code's message box).
    ''' </summary>
    <Theory>
    <InlineData(RadarPlotViewEnum.Forward, 0)>
    <InlineData(RadarPlotViewEnum.Backward, 180)>
    Public Sub FarFieldOneHemisphereWritesItsPlot(ByVal direction As RadarPlotViewEnum, ByVal inclination As Integer)
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim other As New SIGMeasurement()
        Dim forward As SIGMeasurement = If(direction = RadarPlotViewEnum.Forward, Nothing, other)
        Dim rearward As SIGMeasurement = If(direction = RadarPlotViewEnum.Backward, Nothing, other)
        Assert.True(FarFieldGenerator.GenerateFarFieldMeasurements(file, Nothing, Nothing, Nothing, direction, engine.MeasuredFlux, 300000, 3, 90, False, forward, rearward))
        Assert.Equal(1L, CLng(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 4")))
        Assert.Equal(CSng(inclination), CSng(SyntheticModel.Scalar(file, "SELECT InclinationAngleDeg FROM Measurement WHERE Catagory = 4")))
        ' The plot's centre is the pole it faces: the lobe forward, dark behind.
        Dim traced As SIGMeasurement = If(direction = RadarPlotViewEnum.Forward, forward, rearward)
        Dim centre As Single = traced.GetColor(traced.CenterCol, traced.CenterRow).Y
        If direction = RadarPlotViewEnum.Forward Then
            Assert.InRange(centre, 0.8F * StoredIntensityY(file, 0, 0), 1.2F * StoredIntensityY(file, 0, 0))
        Else
            Assert.Equal(0.0F, centre)
        End If
    End Sub

    ''' <summary>
    ''' With only a forward plot stored, sampling finds no matching rearward plot: the back half
    ''' samples as zero and the front as the stored plot.
    ''' </summary>
    <Fact>
    Public Sub FarFieldSamplingWithoutRearwardPlotGivesDarkBack()
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim forward As SIGMeasurement = Nothing, rearward As New SIGMeasurement()
        Assert.True(FarFieldGenerator.GenerateFarFieldMeasurements(file, Nothing, Nothing, Nothing, RadarPlotViewEnum.Forward, engine.MeasuredFlux, 300000, 3, 90, False, forward, rearward))

        Dim samples(,) As RayEngine.stTrisIntensity = Nothing
        Assert.True(SyntheticModel.Open(file).GetSampledFarFieldIntensity(samples, 1))
        Assert.InRange(samples(0, 0).trisYIntensity, 0.8F * StoredIntensityY(file, 0, 0), 1.2F * StoredIntensityY(file, 0, 0))
        Assert.Equal(0.0F, samples(90, 135).trisYIntensity)
        Assert.Equal(0.0F, samples(0, 180).trisYIntensity)
    End Sub

    ''' <summary>
    ''' With no plot stored, sampling starts a new trace (20 million rays) behind the progress
    ''' dialog. Cancelled from the dialog, it samples nothing and stores nothing.
    ''' </summary>
    <Fact>
    Public Sub FarFieldSamplingWithoutPlotsTracesBehindTheDialogUntilCancelled()
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim dialogSeen As Boolean = False
        Using timer As New System.Windows.Forms.Timer()
            timer.Interval = 200
            AddHandler timer.Tick, Sub(sender, e)
                                       For Each form As Form In Application.OpenForms
                                           If TypeOf form Is StatusForm Then
                                               dialogSeen = True
                                               CType(form.Controls.Find("Button1", True)(0), Button).PerformClick()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            Dim samples(,) As RayEngine.stTrisIntensity = Nothing
            Assert.True(engine.GetSampledFarFieldIntensity(samples, 1))
            Assert.Null(samples)
        End Using
        Assert.True(dialogSeen)
        Assert.Equal(0L, CLng(SyntheticModel.Scalar(file, "SELECT COUNT(*) FROM Measurement WHERE Catagory = 4")))
    End Sub

    ''' <summary>
    ''' A stored plot reads back with both of its physical angles, and writes them back to their
    ''' own columns. No public call hands out the plot read back, so this reaches the generator's
    ''' private reader.
    ''' </summary>
    <Fact>
    Public Sub FarFieldPlotReadsBackBothPhysicalAngles()
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim forward As SIGMeasurement = Nothing, rearward As New SIGMeasurement()
        Assert.True(FarFieldGenerator.GenerateFarFieldMeasurements(file, Nothing, Nothing, Nothing, RadarPlotViewEnum.Forward, engine.MeasuredFlux, 20000, 3, 90, False, forward, rearward))
        Dim id As Integer = CInt(SyntheticModel.Scalar(file, "SELECT MeasurementID FROM Measurement WHERE Catagory = 4"))
        SyntheticModel.Scalar(file, "UPDATE Measurement SET InclinationPhysicalDeg = 12, AzimuthXPhysicalDeg = 34 WHERE MeasurementID = " & id)

        Dim reader As Reflection.MethodInfo = GetType(FarFieldGenerator).GetMethod("readMeasurementFromDatabase", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim stored As SIGMeasurement = CType(reader.Invoke(New FarFieldGenerator(engine), New Object() {id, 1.0F}), SIGMeasurement)
        Assert.Equal(12.0F, stored.InclinationPhysicalAngleDeg)
        Assert.Equal(34.0F, stored.AzimuthXPhysicalAngleDeg)
        stored.WriteToDatabase(CompressedFormat.SpecCompression, 0, 1)
        Assert.Equal(12.0, CDbl(SyntheticModel.Scalar(file, "SELECT InclinationPhysicalDeg FROM Measurement WHERE MeasurementID = " & id)))
        Assert.Equal(34.0, CDbl(SyntheticModel.Scalar(file, "SELECT AzimuthXPhysicalDeg FROM Measurement WHERE MeasurementID = " & id)))
    End Sub

#End Region

#Region "Job 5: illuminance on a plane"

    ''' <summary>
    ''' The plane's centre gets the on-axis intensity over the distance squared, in the unit asked
    ''' for: lux, or W/m² through the luminous efficacy (683 lm/W). The property takes illuminance
    ''' units only and falls back to lux. A run on a horizontal SIG300 source before, on the same
    ''' generator, leaves the next source unturned.
    ''' </summary>
    <Theory>
    <InlineData(PhotometricUnitType.IlluminanceLux, False, 1.0F, False)>
    <InlineData(PhotometricUnitType.watt_m_2, False, 1.0F / 683.0F, False)>
    <InlineData(PhotometricUnitType.watt_m_2, True, 1.0F, False)>
    <InlineData(PhotometricUnitType.IlluminanceLux, False, 1.0F, True)>
    Public Sub IlluminanceOnAPlaneCentreIsIntensityOverDistanceSquared(ByVal unit As PhotometricUnitType, ByVal viaProperty As Boolean, ByVal factor As Single, ByVal afterHorizontalSource As Boolean)
        Dim file As String = SyntheticModel.Make()
        Dim generator As New IllumOnAPlaneGenerator(2.0F, 20, 20, 1.0F, 1.0F, If(viaProperty, PhotometricUnitType.IlluminanceLux, unit))
        If viaProperty Then generator.IlluminanceUnit = unit
        ' The generator traces with its own engine, which the caller opens on the model.
        SyntheticModel.UseFormsContext()
        Dim plane As SIGMeasurement = Nothing
        If afterHorizontalSource Then
            ' The same generator first traces a horizontal SIG300 source, which it turns for that run.
            Dim horizontal As String = SyntheticModel.Make()
            SyntheticModel.Scalar(horizontal, "UPDATE Settings SET Value = 1 WHERE Category = 'SIGProperties' AND Setting IN ('SIGModelNbr', 'SourceOrientation')")
            generator.RayEngine.RSMOpenAndConnect(horizontal, Nothing)
            generator.RayEngine.NbrOfRaysToGenerate = 100000
            generator.GenerateIllumOnAPlaneMeasurement(plane)
        End If
        generator.RayEngine.RSMOpenAndConnect(file, Nothing)
        generator.SourceFlux = generator.RayEngine.MeasuredFlux
        generator.RayEngine.NbrOfRaysToGenerate = 500000
        generator.GenerateIllumOnAPlaneMeasurement(plane)

        Assert.False(generator.Cancelled)
        Assert.Equal(If(viaProperty, PhotometricUnitType.IlluminanceLux, unit), plane.PhotometricUnit)
        Dim expected As Single = StoredIntensityY(file, 0, 0) / 2.0F ^ 2 * factor
        Assert.InRange(plane.GetColor(plane.CenterCol, plane.CenterRow).Y, 0.9F * expected, 1.08F * expected)
    End Sub

#End Region

#Region "Job 9: reverse ray tracing"

    ''' <summary>Y luminance (cd/mm²) of the synthetic source at its centre seen from inclination θ: disc plus lobe (cos³θ).</summary>
    Private Shared Function CentreLuminance(ByVal inclinationDeg As Double) As Single
        Dim disc As Double = 0.8 * 1000 / (Math.PI * Math.PI * 36)
        Dim lobe As Double = 0.2 * 1000 * 5 / (2 * Math.PI * Math.PI * 9)
        Return CSng(disc + lobe * Math.Cos(inclinationDeg * Math.PI / 180) ^ 3)
    End Function

    ''' <summary>
    ''' A ray aimed back at the source centre gets the luminance stored there in the image of the
    ''' nearest direction. Azimuths in the last half step before 360° wrap to the 0° column.
    ''' </summary>
    <Theory>
    <InlineData(30.0, 90.0)>
    <InlineData(30.0, 359.7)>
    Public Sub ReverseRayTracingGivesStoredLuminance(ByVal inclination As Double, ByVal azimuth As Double)
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Dim r As Ray = RayFrom(inclination, azimuth)
        engine.ReverseRayTracing(r, 0)
        Assert.InRange(r.FluxY, 0.98F * CentreLuminance(inclination), 1.02F * CentreLuminance(inclination))
    End Sub

    ''' <summary>Rays that miss the image, start past its plane, or come from the dark side carry no flux.</summary>
    <Theory>
    <InlineData(0.0, 20.0, 100.0)>
    <InlineData(0.0, 0.0, -100.0)>
    <InlineData(150.0, 0.0, 100.0)>
    Public Sub ReverseRayTracingMissesGiveZero(ByVal inclination As Double, ByVal offsetMM As Double, ByVal startMM As Double)
        Dim engine As RayEngine = SyntheticModel.Open(SyntheticModel.Make())
        Dim r As Ray = RayFrom(inclination, 0)
        r.Coordinate = r.Direction * -startMM + New Vector(offsetMM, 0, 0)
        r.FluxY = 1
        engine.ReverseRayTracing(r, 0)
        Assert.Equal(0.0F, r.FluxY)
    End Sub

    ''' <summary>
    ''' The intensity variant returns the intensity stored for the nearest measured direction,
    ''' with the same azimuth wrap.
    ''' </summary>
    <Theory>
    <InlineData(90.0)>
    <InlineData(359.7)>
    Public Sub ReverseRayTracingIntensityGivesStoredIntensity(ByVal azimuth As Double)
        Dim file As String = SyntheticModel.Make()
        Dim engine As RayEngine = SyntheticModel.Open(file)
        Dim r As Ray = RayFrom(61, azimuth)
        engine.ReverseRayTracingIntensity(r)
        Dim stored As Single = StoredIntensityY(file, 60, CInt(Math.Round(azimuth / 30) * 30) Mod 360)
        Assert.InRange(r.FluxY, 0.999F * stored, 1.001F * stored)
    End Sub

    ''' <summary>
    ''' The plane rotation turns the plane's normal onto +Z; a ray meets the plane at its in-plane
    ''' offset, and misses when parallel to it or moving away.
    ''' </summary>
    <Fact>
    Public Sub PlaneRotationAndPointInPlane()
        SyntheticModel.Open(SyntheticModel.Make())
        Dim inclination As Single = CSng(50 * Math.PI / 180), azimuth As Single = CSng(120 * Math.PI / 180)
        Dim matrix As RotationMatrix = RayEngine.getPlaneRotationMatrix(inclination, azimuth)
        Dim normal As New Vector(inclination, azimuth, GoniometerType.Spherical)
        Dim turned As Vector = matrix * normal
        Assert.Equal(1.0, turned.Z, 5)

        ' An in-plane direction: perpendicular to the normal, 3 units long.
        Dim inPlane As Vector = Vector.CrossProduct(normal, New Vector(0, 0, 1))
        inPlane.Normalize()
        Dim r As New Ray()
        r.Coordinate = normal * 40.0 + inPlane * 3.0
        r.Direction = normal * -1.0
        Dim point As Drawing.PointF
        Assert.True(RayEngine.getPointInPlane(r, inclination, azimuth, point))
        Assert.Equal(3.0, Math.Sqrt(point.X ^ 2 + point.Y ^ 2), 3)

        r.Direction = inPlane
        Assert.False(RayEngine.getPointInPlane(r, matrix, point))
        r.Direction = normal
        Assert.False(RayEngine.getPointInPlane(r, matrix, point))
    End Sub

#End Region

End Class
