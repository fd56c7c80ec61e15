Imports System.Text.RegularExpressions
Imports F = RayGenerator.RayWriterBase.RayFormatEnum

''' <summary>
''' Job 3: ray files written by RayWriterMultiple, read back by the layout each writer defines.
''' </summary>
Public Class RayWriterTests

    ''' <summary>
    ''' Text formats (TrisY): header lines, trailer lines, and the header text giving the ray count
    ''' (Nothing when the header gives none). Each record is a line of numbers: position, direction,
    ''' flux.
    ''' </summary>
    Private Shared ReadOnly TextLayouts As New Dictionary(Of F, Object()) From {
        {F.ASCII, {2, 0, Nothing}},
        {F.TracePro, {8, 0, "NbrRays Generated: (\d+)"}},
        {F.LightTools, {18, 1, "NbrRays Generated: (\d+)"}},
        {F.LightTools62, {15, 1, "NbrRays Generated: (\d+)"}},
        {F.SPECTER, {6, 0, "RayNumber (\d+)"}},
        {F.Integra, {7, 0, "RayNumber (\d+)"}}}

    ''' <summary>
    ''' Binary formats of Singles (TrisY): header bytes, record bytes, trailer bytes, byte offset of
    ''' the ray count in the header (-1: none) and whether that count is a Single (1) or an Int32 (0).
    ''' </summary>
    Private Shared ReadOnly BinaryLayouts As New Dictionary(Of F, Integer()) From {
        {F.ALVANOR, {208, 28, 0, 4, 0}},
        {F.OptiCAD, {208, 28, 0, 4, 0}},
        {F.TraceProBinary, {208, 28, 0, 4, 0}},
        {F.FRED, {208, 28, 0, 4, 0}},
        {F.PHOTOPIA, {208, 28, 0, 4, 0}},
        {F.GenericBinary, {208, 28, 0, 4, 0}},
        {F.ASAP, {140, 28, 0, 104, 1}},
        {F.LUCID, {28, 28, 0, 20, 1}},
        {F.SIMULUX, {4, 28, 0, -1, 0}},
        {F.OPTIS, {28, 32, 0, -1, 0}},
        {F.LightToolsBinary, {44, 28, 7, -1, 0}}}

    ''' <summary>
    ''' Does the caller's part (as examples/RayFiles does) on a new synthetic model; returns the ray
    ''' count InitializeRaySet gives for the largest set.
    ''' </summary>
    Private Shared Function WriteRayFiles(ByVal counts As List(Of Integer), ByVal formats As List(Of F), ByVal colour As RayEngine.RayColorTypeEnum, ByVal unit As DistanceUnitType, ByRef outputBase As String) As Long
        Dim model As String = SyntheticModel.Make()
        outputBase = IO.Path.Combine(IO.Path.GetDirectoryName(model), "rays")
        SyntheticModel.UseFormsContext()
        Dim writer As New RayWriterMultiple(outputBase, counts, formats)
        writer.RayEngine.RSMOpenAndConnect(model, Nothing)
        writer.RayEngine.NbrOfRaysToGenerate = counts.Max()
        writer.RayEngine.RayColorType = colour
        writer.RayEngine.DistanceUnit = unit
        Dim expected As Long = writer.RayEngine.InitializeRaySet()
        Assert.True(expected > 0)
        Assert.Equal(RayWriterMultiple.eReturnVals.RV_Success, writer.WriteRayFiles())
        Return expected
    End Function

    Private Shared Function RayFile(ByVal outputBase As String, ByVal count As Integer, ByVal format As F) As String
        Return IO.Directory.GetFiles(IO.Path.GetDirectoryName(outputBase), IO.Path.GetFileName(outputBase) & "_" & count & "Rays_" & format.ToString() & ".*").Single()
    End Function

    ''' <summary>
    ''' Reads a ray file back by its writer's layout: the count its header gives (-1: none) and each
    ''' record's numbers (position, direction, then flux fields; the integer formats give only
    ''' position and direction, direction scaled back to a unit vector).
    ''' </summary>
    Private Shared Function ReadBack(ByVal format As F, ByVal file As String) As (Count As Integer, Records As List(Of Double()))
        Dim records As New List(Of Double())
        Dim count As Integer = -1
        If TextLayouts.ContainsKey(format) Then
            Dim layout As Object() = TextLayouts(format)
            Dim lines As String() = IO.File.ReadAllLines(file)
            Dim header As Integer = layout(0), trailer As Integer = layout(1)
            If layout(2) IsNot Nothing Then count = CInt(Regex.Match(String.Join(vbLf, lines.Take(header)), layout(2)).Groups(1).Value)
            For Each line As String In lines.Skip(header).Take(lines.Length - header - trailer)
                records.Add(line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) Double.Parse(s)).ToArray())
            Next
            Return (count, records)
        End If

        Dim data As Byte() = IO.File.ReadAllBytes(file)
        Dim headerBytes, recordBytes, trailerBytes As Integer
        Select Case format
            Case F.BinaryInteger
                ' C strings: type, count (9 chars each), ... ending with "1234567890x"; records of
                ' big-endian Int32 positions and directions, then two Int16.
                count = CInt(Text.Encoding.ASCII.GetString(data, 10, 9))
                headerBytes = System.Text.Encoding.ASCII.GetString(data).IndexOf("1234567890x" & vbNullChar) + 12
                recordBytes = 28
            Case F.BinaryIntegerWindows
                ' Length-prefixed strings and a 100-char name, the count 16th of 29 fields; records
                ' of little-endian Int32 positions and directions, then one Int16.
                Using br As New IO.BinaryReader(New IO.MemoryStream(data))
                    br.ReadString()
                    br.ReadChars(100)
                    For i As Integer = 1 To 14 : br.ReadString() : Next
                    count = CInt(br.ReadString())
                    For i As Integer = 1 To 13 : br.ReadString() : Next
                    headerBytes = CInt(br.BaseStream.Position)
                End Using
                recordBytes = 26
            Case Else
                Dim layout As Integer() = BinaryLayouts(format)
                headerBytes = layout(0) : recordBytes = layout(1) : trailerBytes = layout(2)
                If layout(3) >= 0 Then count = If(layout(4) = 1, CInt(BitConverter.ToSingle(data, layout(3))), BitConverter.ToInt32(data, layout(3)))
        End Select
        Assert.Equal(0, (data.Length - headerBytes - trailerBytes) Mod recordBytes)
        Dim integers As Boolean = (format = F.BinaryInteger OrElse format = F.BinaryIntegerWindows)
        Dim word(3) As Byte
        For offset As Integer = headerBytes To data.Length - trailerBytes - 1 Step recordBytes
            Dim r(If(integers, 6, recordBytes \ 4) - 1) As Double
            For k As Integer = 0 To r.Length - 1
                Array.Copy(data, offset + 4 * k, word, 0, 4)
                If format = F.BinaryInteger Then Array.Reverse(word)
                r(k) = If(integers, BitConverter.ToInt32(word, 0) / If(k >= 3, 2147483637.0, 1.0), BitConverter.ToSingle(word, 0))
            Next
            records.Add(r)
        Next
        Return (count, records)
    End Function

    <Fact>
    Public Sub WritesEveryFormatAtTwoCounts()
        Dim formats As List(Of F) = [Enum].GetValues(GetType(F)).Cast(Of F)().ToList()
        Dim counts As New List(Of Integer) From {3000, 1000}
        Dim outputBase As String = Nothing
        Dim tempFiles As String() = IO.Directory.GetFiles(IO.Path.GetTempPath())
        Dim expected As Long = WriteRayFiles(counts, formats, RayEngine.RayColorTypeEnum.TrisY, DistanceUnitType.Meters, outputBase)
        ' The writers leave none of their temporary files behind.
        Assert.Empty(IO.Directory.GetFiles(IO.Path.GetTempPath()).Except(tempFiles))
        ' The largest set holds every ray generated, the other every third (3000 / 1000).
        Dim sizes As Long() = {expected, expected \ 3}
        Dim problems As New List(Of String)
        For i As Integer = 0 To 1
            For Each format As F In formats
                Dim back = ReadBack(format, RayFile(outputBase, counts(i), format))
                Dim unitDirections As Boolean = back.Records.All(Function(r) Math.Abs(Math.Sqrt(r(3) ^ 2 + r(4) ^ 2 + r(5) ^ 2) - 1) < 0.002)
                If (back.Count <> -1 AndAlso back.Count <> sizes(i)) OrElse back.Records.Count <> sizes(i) OrElse Not unitDirections Then
                    problems.Add(String.Format("{0} at {1}: header {2}, records {3}, unit directions {4}; expected {5}", format, counts(i), back.Count, back.Records.Count, unitDirections, sizes(i)))
                End If
            Next
        Next
        Assert.Empty(problems)
    End Sub

    ''' <summary>
    ''' ASAP, SIMULUX, Integra and OPTIS write FluxY whatever the colour type, so a TrisX or TrisZ
    ''' set read back from the writers' temp file must carry its flux there too (else it comes
    ''' out 0, and Inf in OPTIS, which divides by the largest FluxY).
    ''' </summary>
    <Theory>
    <InlineData(RayEngine.RayColorTypeEnum.TrisX)>
    <InlineData(RayEngine.RayColorTypeEnum.TrisZ)>
    Public Sub SingleChannelSetsKeepTheirFlux(ByVal colour As RayEngine.RayColorTypeEnum)
        Dim formats As New List(Of F) From {F.ASCII, F.ASAP, F.SIMULUX, F.Integra, F.OPTIS}
        Dim outputBase As String = Nothing
        WriteRayFiles(New List(Of Integer) From {2000}, formats, colour, DistanceUnitType.Meters, outputBase)
        Dim flux As Dictionary(Of F, Double()) = formats.ToDictionary(Function(format) format, Function(format) ReadBack(format, RayFile(outputBase, 2000, format)).Records.Select(Function(r) r.Last()).ToArray())
        For Each format As F In formats
            Assert.True(flux(format).All(Function(v) v > 0 AndAlso v < Double.PositiveInfinity), format.ToString() & ": a flux is zero, NaN or Inf")
        Next
        ' ASAP and SIMULUX hold the same rays as ASCII, which writes the set's own channel.
        For k As Integer = 0 To flux(F.ASCII).Length - 1
            Assert.InRange(flux(F.ASAP)(k), flux(F.ASCII)(k) * 0.99999, flux(F.ASCII)(k) * 1.00001)
            Assert.Equal(flux(F.ASAP)(k), flux(F.SIMULUX)(k))
        Next
        ' OPTIS divides by the largest flux.
        Assert.Equal(1.0, flux(F.OPTIS).Max(), 6)
    End Sub

    ''' <summary>
    ''' The engine's distance unit reaches the rays and TracePro's header factor, and OPTIS
    ''' converts positions to millimetres whatever the unit.
    ''' </summary>
    <Fact>
    Public Sub DistanceUnitReachesTheFiles()
        Dim formats As New List(Of F) From {F.TracePro, F.OPTIS}
        Dim outputBase As String = Nothing
        WriteRayFiles(New List(Of Integer) From {2000}, formats, RayEngine.RayColorTypeEnum.TrisY, DistanceUnitType.Centimeters, outputBase)
        Assert.Contains("Conversion Factor From Meters 100.0000", IO.File.ReadAllLines(RayFile(outputBase, 2000, F.TracePro)))
        Dim radius As Func(Of F, Double) = Function(format) ReadBack(format, RayFile(outputBase, 2000, format)).Records.Max(Function(r) Math.Sqrt(r(0) ^ 2 + r(1) ^ 2))
        ' The synthetic source is a disc of 6 mm radius.
        Dim centimetres As Double = radius(F.TracePro)
        Assert.InRange(centimetres, 0.5, 0.65)
        Assert.InRange(radius(F.OPTIS) / centimetres, 9.999, 10.001)
    End Sub

End Class
