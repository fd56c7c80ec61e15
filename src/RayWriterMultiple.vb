' Generates one stream of rays from a RayEngine and writes several sampled subsets of it, one per
' requested ray count, in every requested export format. WriteRayFiles samples each generated ray
' into per-count temporary binary files, rescales the flux of the smaller subsets so their totals
' match the largest, fills in shared metadata, then hands each temp file to a format-specific
' writer from getRayWriter. readNextRay decodes the temp-file records using the engine's color
' type. A status form shows progress, and its Cancelled event sets a flag that every loop polls;
' temp files are removed on every exit path.
Option Explicit On
Public Class RayWriterMultiple
    ''' <summary>
    ''' The single engine that feeds every output set; readNextRay also reads its RayColorType to
    ''' decode temp records, so that value must not change between generating and reading.
    ''' </summary>
    Private mRayEngine As New RayEngine(0)
    ''' <summary>
    ''' Declared WithEvents so the form's Cancelled event reaches the handler below.
    ''' </summary>
    Private WithEvents Statusformobj As New StatusForm
    ''' <summary>
    ''' Polled by the generation, scaling and writing loops; also set when a format writer reports
    ''' failure or cancellation, which makes WriteRayFiles return RV_Canceled.
    ''' </summary>
    Private mCancelRequested As Boolean = False

    ''' <summary>
    ''' Output names are built as this path plus "_&lt;requested count&gt;Rays_&lt;format
    ''' name&gt;&lt;extension&gt;".
    ''' </summary>
    Private mFolderAndBaseFileName As String
    Private mNumbersOfRays As New List(Of Integer)

    ''' <summary>
    ''' Each requested count is written once per format in this list.
    ''' </summary>
    Private mExportFormats As New List(Of RayWriterBase.RayFormatEnum)
    ''' <summary>
    ''' Formats missing from this map fall back to ".ray" in WriteRayFiles. Several formats share an
    ''' extension, but the format name in each file name keeps the names distinct.
    ''' </summary>
    Private mFormatToFileExtensionMap As New Dictionary(Of RayWriterBase.RayFormatEnum, String)

    Public Sub New(ByVal folderAndBaseFileName As String, _
                   ByVal numbersOfRays As List(Of Integer), _
                   ByVal exportFormats As List(Of RayWriterBase.RayFormatEnum))
        ' The caller's lists are kept by reference, so changes the caller makes before
        ' WriteRayFiles runs are seen by it.
        mFolderAndBaseFileName = folderAndBaseFileName
        mNumbersOfRays = numbersOfRays
        mExportFormats = exportFormats

        'add export format to file extension mappings here
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.ASCII, ".dat")
        ' Dictionary.Add throws on a repeated key, so each format may be mapped only once.
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.ALVANOR, ".dat")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.LightTools, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.TracePro, ".dat")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.ASAP, ".dis")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.BinaryInteger, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.OptiCAD, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.TraceProBinary, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.LUCID, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.BinaryIntegerWindows, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.SIMULUX, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.FRED, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.OPTIS, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.SPECTER, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.PHOTOPIA, ".rir")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.Integra, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.LightToolsBinary, ".ray")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.GenericBinary, ".dat")
        mFormatToFileExtensionMap.Add(RayWriterBase.RayFormatEnum.LightTools62, ".ray")

    End Sub

    Public ReadOnly Property RayEngine() As RayEngine
        Get
            Return mRayEngine
        End Get
    End Property


    Private Sub Statusformobj_Cancelled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Statusformobj.Cancelled
        mCancelRequested = True
    End Sub

    ''' <summary>
    ''' RV_Failed is returned only when the engine produced no rays at all.
    ''' </summary>
    Public Enum eReturnVals
        RV_Success
        RV_Canceled
        RV_Failed
    End Enum

    ''' <summary>
    ''' Per-requested-count working state: a temporary file holding the sampled rays, running flux
    ''' totals and maxima, the sampling step and the flux scale factors. The reader and writer share
    ''' one FileStream, so they also share its position; code must seek before switching between
    ''' reading and writing.
    ''' </summary>
    Private Class cRayCountInfo
        Public mEveryNthValue As Single
        Public mTotalFluxX As Single
        Public mTotalFluxY As Single
        Public mTotalFluxZ As Single
        Public mFluxScaleFactorX As Single
        Public mFluxScaleFactorY As Single
        Public mFluxScaleFactorZ As Single
        Public mRaySetInfo As New RayWriterBase.cRaySetInfo
        Public mFileStream As IO.FileStream
        Public mBinaryWriter As IO.BinaryWriter
        Public mBinaryReader As IO.BinaryReader
        Private mTempFileName As String

        ''' <summary>
        ''' GetTempFileName creates an empty file on disk, and FileMode.Create reopens it truncated.
        ''' </summary>
        Public Sub New(ByVal rayCount As Integer)
            mRaySetInfo.requestedRayCount = rayCount
            mTempFileName = IO.Path.GetTempFileName()
            mFileStream = New IO.FileStream(mTempFileName, IO.FileMode.Create)
            mBinaryReader = New IO.BinaryReader(mFileStream)
            mBinaryWriter = New IO.BinaryWriter(mFileStream)
        End Sub

        ''' <summary>
        ''' Must be called once per instance; the Finally block of WriteRayFiles does this for every
        ''' created entry.
        ''' </summary>
        Public Sub CloseAndDelete()
            mFileStream.Close()
            IO.File.Delete(mTempFileName)
        End Sub
    End Class

    ''' <summary>
    ''' Returns RV_Failed if no rays were generated, RV_Canceled if the user or a writer stopped the
    ''' run, otherwise RV_Success. With an empty count list, rays are still generated but no files
    ''' are written.
    ''' </summary>
    Public Function WriteRayFiles() As eReturnVals
        'dimension the getter arrays
        Dim rayCountInfo(mNumbersOfRays.Count - 1) As cRayCountInfo
        Try

        'create the temp files and binary reader/writers
        'set up some stuff
        Dim maxRaysIndex As Integer = 0
        ' Picks the set with the largest requested count; because the test is strict, the first of
        ' equal largest counts wins.
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            Dim numberOfRays As Integer = mNumbersOfRays(i)
            rayCountInfo(i) = New cRayCountInfo(numberOfRays)
            If numberOfRays > rayCountInfo(maxRaysIndex).mRaySetInfo.requestedRayCount Then
                maxRaysIndex = i
            End If
        Next
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            ' Sampling step as the ratio of largest to this count. Requests of 10000 and 2500 give
            ' steps 1 and 4; 10000 and 3000 give about 3.33.
            rayCountInfo(i).mEveryNthValue = rayCountInfo(maxRaysIndex).mRaySetInfo.requestedRayCount / rayCountInfo(i).mRaySetInfo.requestedRayCount
            rayCountInfo(i).mRaySetInfo.actualRayCount = 0
            rayCountInfo(i).mTotalFluxX = 0
            rayCountInfo(i).mTotalFluxY = 0
            rayCountInfo(i).mTotalFluxZ = 0
            rayCountInfo(i).mRaySetInfo.maxXFlux = 0
            rayCountInfo(i).mRaySetInfo.maxYFlux = 0
            rayCountInfo(i).mRaySetInfo.maxZFlux = 0
            rayCountInfo(i).mRaySetInfo.maxXPosition = 0
            rayCountInfo(i).mRaySetInfo.maxYPosition = 0
            rayCountInfo(i).mRaySetInfo.maxZPosition = 0
        Next
        ' Despite its name, this is a 1-based counter of rays generated so far, used both for
        ' sampling and for progress.
        Dim everyNthRay As Integer = 1

        ' Only used as the progress-bar maximum; the loop below runs until the engine returns
        ' Nothing, whatever this number is.
        Dim numberOfRaysToGenerate As Integer = CInt(mRayEngine.NbrOfRaysExpectedtoGenerate)
        ' Always stays 0, so the scaling pass below starts each temp file from its beginning.
        Dim positionForRewind As Long = 0
        Statusformobj.Show()

        'generate all the rays we'll ever need
        Statusformobj.UpdateStatusAll("Generating rays...", GetTrisString(mRayEngine.RayColorType), 0, numberOfRaysToGenerate, 0)
        ' Progress is refreshed every 100 rays up to 2000 expected rays, every 1000 up to 100000,
        ' and every 5000 above that.
        Dim statusUpdateInterval As Integer = 5000
        If numberOfRaysToGenerate <= 2000 Then
            statusUpdateInterval = 100
        ElseIf numberOfRaysToGenerate <= 100000 Then
            statusUpdateInterval = 1000
        End If
        Dim rayColorType As RayEngine.RayColorTypeEnum = mRayEngine.RayColorType
        Dim currRay As RadiantCommon.Ray
        Do
            currRay = mRayEngine.GetNextRay()
            If currRay IsNot Nothing Then
                'write it to all the temp files
                If (everyNthRay Mod statusUpdateInterval) = 0 Then
                    Statusformobj.UpdateStatusProgress(0, numberOfRaysToGenerate, everyNthRay)
                End If
                For i As Integer = 0 To mNumbersOfRays.Count - 1
                    ' A ray is written when floor(counter / step) moves past the count already
                    ' written. With step 4: ray 1 gives 0, equal to 0 written, so it is skipped;
                    ' ray 4 gives 1, written; ray 8 gives 2, written. With step 1 every ray is
                    ' written. The actual count can therefore differ from the requested one if the
                    ' engine yields a different total.
                    If Math.Floor(everyNthRay / rayCountInfo(i).mEveryNthValue) <> rayCountInfo(i).mRaySetInfo.actualRayCount Then
                        'this ray should be written
                        Call RayWriterBase.SharedWriteGenericRayBinary(rayCountInfo(i).mBinaryWriter, currRay, rayColorType, 1)
                        rayCountInfo(i).mTotalFluxX += currRay.FluxX
                        rayCountInfo(i).mTotalFluxY += currRay.FluxY
                        rayCountInfo(i).mTotalFluxZ += currRay.FluxZ

                        ' Position maxima are kept as absolute values, while flux maxima below
                        ' compare signed values starting from 0.
                        If Math.Abs(currRay.Coordinate.X) > rayCountInfo(i).mRaySetInfo.maxXPosition Then
                            rayCountInfo(i).mRaySetInfo.maxXPosition = Math.Abs(currRay.Coordinate.X)
                        End If
                        If Math.Abs(currRay.Coordinate.Y) > rayCountInfo(i).mRaySetInfo.maxYPosition Then
                            rayCountInfo(i).mRaySetInfo.maxYPosition = Math.Abs(currRay.Coordinate.Y)
                        End If
                        If Math.Abs(currRay.Coordinate.Z) > rayCountInfo(i).mRaySetInfo.maxZPosition Then
                            rayCountInfo(i).mRaySetInfo.maxZPosition = Math.Abs(currRay.Coordinate.Z)
                        End If

                        If currRay.FluxX > rayCountInfo(i).mRaySetInfo.maxXFlux Then
                            rayCountInfo(i).mRaySetInfo.maxXFlux = currRay.FluxX
                        End If
                        If currRay.FluxY > rayCountInfo(i).mRaySetInfo.maxYFlux Then
                            rayCountInfo(i).mRaySetInfo.maxYFlux = currRay.FluxY
                        End If
                        If currRay.FluxZ > rayCountInfo(i).mRaySetInfo.maxZFlux Then
                            rayCountInfo(i).mRaySetInfo.maxZFlux = currRay.FluxZ
                        End If
                        rayCountInfo(i).mRaySetInfo.actualRayCount += 1
                    End If
                Next
                everyNthRay += 1
            End If
        Loop While (Not (currRay Is Nothing)) And Not mCancelRequested

        ' The counter starts at 1, so a value of 1 means the engine returned no rays.
        If everyNthRay <= 1 Then
            Statusformobj.Close()
            Return eReturnVals.RV_Failed
        End If

        'scale the fluxes
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            'calculate scale factors based on flux in the largest ray set
            rayCountInfo(i).mFluxScaleFactorX = rayCountInfo(maxRaysIndex).mTotalFluxX / rayCountInfo(i).mTotalFluxX
            rayCountInfo(i).mFluxScaleFactorY = rayCountInfo(maxRaysIndex).mTotalFluxY / rayCountInfo(i).mTotalFluxY
            rayCountInfo(i).mFluxScaleFactorZ = rayCountInfo(maxRaysIndex).mTotalFluxZ / rayCountInfo(i).mTotalFluxZ
            ' Raw totals are stored here; for the smaller sets they are multiplied by the scale
            ' factors in the scaling pass.
            rayCountInfo(i).mRaySetInfo.totalXFlux = rayCountInfo(i).mTotalFluxX
            rayCountInfo(i).mRaySetInfo.totalYFlux = rayCountInfo(i).mTotalFluxY
            rayCountInfo(i).mRaySetInfo.totalZFlux = rayCountInfo(i).mTotalFluxZ
        Next
        ' The largest set is left as is, so only the other sets count toward scaling progress.
        Dim rayCountToScale As Integer = 0
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            If i <> maxRaysIndex Then
                rayCountToScale += rayCountInfo(i).mRaySetInfo.actualRayCount
            End If
        Next
        Dim rayCountScaled As Integer = 0
        Statusformobj.UpdateStatusAll("Scaling flux...", GetTrisString(mRayEngine.RayColorType), 0, rayCountToScale, 0)
        For fileIndex As Integer = 0 To mNumbersOfRays.Count - 1
            If fileIndex <> maxRaysIndex Then
                'don't have to process the largest one - flux is good
                Dim rayBuffer(9999) As RadiantCommon.Ray
                Dim currentRayBufferIndex As Integer = 0
                Dim fluxScaleFactorX As Single = rayCountInfo(fileIndex).mFluxScaleFactorX
                Dim fluxScaleFactorY As Single = rayCountInfo(fileIndex).mFluxScaleFactorY
                Dim fluxScaleFactorZ As Single = rayCountInfo(fileIndex).mFluxScaleFactorZ
                Dim fileStream As IO.FileStream = rayCountInfo(fileIndex).mFileStream
                Dim binaryWriter As IO.BinaryWriter = rayCountInfo(fileIndex).mBinaryWriter
                Dim raySetInfo As RayWriterBase.cRaySetInfo = rayCountInfo(fileIndex).mRaySetInfo
                ' The recorded maxima and totals are scaled by the same factors as the rays
                ' themselves.
                raySetInfo.maxXFlux = raySetInfo.maxXFlux * fluxScaleFactorX
                raySetInfo.maxYFlux = raySetInfo.maxYFlux * fluxScaleFactorY
                raySetInfo.maxZFlux = raySetInfo.maxZFlux * fluxScaleFactorZ
                raySetInfo.totalXFlux = raySetInfo.totalXFlux * fluxScaleFactorX
                raySetInfo.totalYFlux = raySetInfo.totalYFlux * fluxScaleFactorY
                raySetInfo.totalZFlux = raySetInfo.totalZFlux * fluxScaleFactorZ
                fileStream.Position = positionForRewind
                Dim thisPositionForRewind As Long = positionForRewind
                Do
                    ' readNextRay returns Nothing at the end of the stream, which ends this set's
                    ' pass.
                    rayBuffer(currentRayBufferIndex) = readNextRay(rayCountInfo(fileIndex).mBinaryReader)
                    If rayBuffer(currentRayBufferIndex) Is Nothing Then
                        Exit Do
                    End If
                    If mCancelRequested Then
                        Exit Do
                    End If
                    'do the scaling and write into the array
                    rayBuffer(currentRayBufferIndex).FluxX *= fluxScaleFactorX
                    rayBuffer(currentRayBufferIndex).FluxY *= fluxScaleFactorY
                    rayBuffer(currentRayBufferIndex).FluxZ *= fluxScaleFactorZ
                    currentRayBufferIndex += 1
                    rayCountScaled += 1
                    ' The buffer is full; after the flush, the stream position is right after the
                    ' rewritten chunk, which is also where the next read must start.
                    If currentRayBufferIndex = rayBuffer.Length Then
                        'write it all out and rewind and continue loop to read it in again
                        fileStream.Position = thisPositionForRewind
                        For i As Integer = 0 To currentRayBufferIndex - 1
                            'write out the rewritten rays
                            RayWriterBase.SharedWriteGenericRayBinary(binaryWriter, rayBuffer(i), rayColorType, 1)
                        Next
                        currentRayBufferIndex = 0
                        thisPositionForRewind = fileStream.Position
                        Statusformobj.UpdateStatusProgress(0, rayCountToScale, rayCountScaled)
                    End If
                Loop
                'write out last part that didn't fit
                fileStream.Position = thisPositionForRewind
                For i As Integer = 0 To currentRayBufferIndex - 1
                    'write out the rewritten rays
                    RayWriterBase.SharedWriteGenericRayBinary(binaryWriter, rayBuffer(i), rayColorType, 1)
                Next
            End If
        Next

        'get integrated SPD stuff
        Dim totalWatts As Single = 0
        Dim totalTrisY As Single = 0
        If mRayEngine.RayColorType = RayEngine.RayColorTypeEnum.Spectral Then
            If RayGeneratorModule.gSourceModel.SourceInfo.SpectralType = RadiantCommon.SpectralResponseType.CCT Then
                Dim integratedSpd As RadiantCommon.SpectrometerMeasurement = mRayEngine.GetIntegratedSPD()
                If integratedSpd IsNot Nothing Then
                    totalWatts = integratedSpd.TotalWatts
                    totalTrisY = integratedSpd.CIEColor.Y
                End If
            End If
        End If

        'fill out the properties on the raysetinfo (used by all export formats)
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            rayCountInfo(i).mRaySetInfo.rayColorType = mRayEngine.RayColorType
            rayCountInfo(i).mRaySetInfo.spectralType = mRayEngine.SpectralType
            rayCountInfo(i).mRaySetInfo.sourceRSMFileName = mRayEngine.RSM_FileName
            rayCountInfo(i).mRaySetInfo.azimuthXBegDeg = mRayEngine.AzimuthXBegDeg
            rayCountInfo(i).mRaySetInfo.azimuthXEndDeg = mRayEngine.AzimuthXEndDeg
            rayCountInfo(i).mRaySetInfo.inclinationBegDeg = mRayEngine.InclinationBegDeg
            rayCountInfo(i).mRaySetInfo.inclinationEndDeg = mRayEngine.InclinationEndDeg
            rayCountInfo(i).mRaySetInfo.sourceRotation = mRayEngine.SourceRotation
            rayCountInfo(i).mRaySetInfo.sourceTranslation = mRayEngine.SourceTranslation
            rayCountInfo(i).mRaySetInfo.sourceScale = mRayEngine.SourceScale
            rayCountInfo(i).mRaySetInfo.distanceUnit = mRayEngine.DistanceUnit
            rayCountInfo(i).mRaySetInfo.integratedSpectrumTotalWatts = totalWatts
            rayCountInfo(i).mRaySetInfo.integratedSpectrumTrisY = totalTrisY
            rayCountInfo(i).mRaySetInfo.raySetFlux = mRayEngine.RaySetFlux
            rayCountInfo(i).mRaySetInfo.sourceFlux = mRayEngine.SourceFlux
        Next

        'now, reset the progress counters for the next loop
        Dim totalRayCount As Integer = 0
        Dim lastPositionForRewind As Integer = 0
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            totalRayCount += rayCountInfo(i).mRaySetInfo.actualRayCount
        Next
        totalRayCount = totalRayCount * mExportFormats.Count
        Statusformobj.UpdateStatusAll("Writing rays...", GetTrisString(mRayEngine.RayColorType), 0, totalRayCount, 0)
        ' Holds the most recently started output file so it can be deleted on cancel.
        Dim lastFileName As String = ""
        For i As Integer = 0 To mNumbersOfRays.Count - 1
            If mCancelRequested Then Exit For
            ' Keyed by writer type, so a format listed twice would make Add throw on the second
            ' write.
            Dim fileNamesCreated As New Dictionary(Of Type, String)
            For Each exportFormat As RayWriterBase.RayFormatEnum In mExportFormats
                If mCancelRequested Then Exit For
                'make sure there's a file extension for this format
                Dim rayExt As String = ""
                If Not mFormatToFileExtensionMap.TryGetValue(exportFormat, rayExt) Then
                    rayExt = ".ray"
                End If
                ' Named by requested count, as in base_10000Rays_ALVANOR.dat, even when the actual
                ' count differs.
                lastFileName = mFolderAndBaseFileName & "_" & rayCountInfo(i).mRaySetInfo.requestedRayCount & "Rays_" & exportFormat.ToString & rayExt
                Dim writeFile As Boolean = True
                If writeFile Then
                    ' Each format reads the temp file from its start, so the position is reset
                    ' before every writer.
                    rayCountInfo(i).mFileStream.Position = 0
                    Dim raySetInfo As New RayWriterBase.cRaySetInfo
                    ' Wraps this set's metadata, its temp-file reader and the shared progress
                    ' state as the ray source that the writer reads.
                    Dim raySetSource As New RayWriterBase.cGenericBinaryRaySetIO(rayCountInfo(i).mRaySetInfo, rayCountInfo(i).mBinaryReader, lastPositionForRewind, totalRayCount, Statusformobj)
                    Dim rayWriter As RayWriterBase = getRayWriter(exportFormat)
                    rayWriter.WriteRayFile(raySetSource, lastFileName)
                    ' The source reports how far progress got, and the next writer continues
                    ' counting from there.
                    lastPositionForRewind = raySetSource.ProgressLocation
                    ' Any writer failure or cancellation stops all remaining formats and counts.
                    If rayWriter.RayGenCancelled OrElse Not rayWriter.RayGenSuccessful Then
                        mCancelRequested = True
                        Exit For
                    End If
                    fileNamesCreated.Add(rayWriter.GetType, lastFileName)
                End If
            Next
        Next

        Statusformobj.Close()

        ' Only the last started file is removed; files completed earlier in the run stay on disk.
        If mCancelRequested Then
            'delete at least one file that was created
            If My.Computer.FileSystem.FileExists(lastFileName) Then
                My.Computer.FileSystem.DeleteFile(lastFileName)
            End If
            Return eReturnVals.RV_Canceled
        End If

        Return eReturnVals.RV_Success
        Finally
            ' Runs on every exit, including RV_Failed and exceptions. An exception while creating
            ' the temp files leaves later entries as Nothing, hence the check.
            For Each info As cRayCountInfo In rayCountInfo
                If info IsNot Nothing Then info.CloseAndDelete()
            Next
        End Try
    End Function

    ''' <summary>
    ''' Reads one record from the current position: six Singles for position and direction, then the
    ''' flux fields for the engine's color type (one Single for TrisX, TrisY or TrisZ, three for
    ''' TrisColor, and FluxY plus wavelength for Spectral). This layout must match what
    ''' SharedWriteGenericRayBinary writes. A truncated record makes the BinaryReader throw instead
    ''' of returning Nothing.
    ''' </summary>
    Public Function readNextRay(ByVal br As System.IO.BinaryReader) As RadiantCommon.Ray
        If br.BaseStream.Position >= br.BaseStream.Length Then
            Return Nothing
        End If
        Dim rsmSourceRay As New RadiantCommon.Ray
        rsmSourceRay.Coordinate.X = br.ReadSingle
        rsmSourceRay.Coordinate.Y = br.ReadSingle
        rsmSourceRay.Coordinate.Z = br.ReadSingle
        rsmSourceRay.Direction.X = br.ReadSingle
        rsmSourceRay.Direction.Y = br.ReadSingle
        rsmSourceRay.Direction.Z = br.ReadSingle
        Select Case mRayEngine.RayColorType
            Case RayEngine.RayColorTypeEnum.TrisY
                rsmSourceRay.FluxY = br.ReadSingle()
            Case RayEngine.RayColorTypeEnum.TrisX
                rsmSourceRay.FluxX = br.ReadSingle()
            Case RayEngine.RayColorTypeEnum.TrisZ
                rsmSourceRay.FluxZ = br.ReadSingle
            Case RayEngine.RayColorTypeEnum.TrisColor
                rsmSourceRay.FluxX = br.ReadSingle()
                rsmSourceRay.FluxY = br.ReadSingle()
                rsmSourceRay.FluxZ = br.ReadSingle()
            Case RayEngine.RayColorTypeEnum.Spectral
                rsmSourceRay.FluxY = br.ReadSingle()
                rsmSourceRay.WaveLength = br.ReadSingle()
        End Select
        Return rsmSourceRay
    End Function

    ''' <summary>
    ''' Maps each export format to a new writer instance, covering the same formats as the extension
    ''' map; any other value returns Nothing.
    ''' </summary>
    Public Shared Function getRayWriter(ByVal RayFormat As RayWriterBase.RayFormatEnum) As RayWriterBase
        Select Case RayFormat
            Case RayWriterBase.RayFormatEnum.BinaryInteger
                Return New RayWriterBinaryIntegerUnix
            Case RayWriterBase.RayFormatEnum.BinaryIntegerWindows
                Return New RayWriterBinaryIntegerWindows
            Case RayWriterBase.RayFormatEnum.ASCII
                Return New RayWriterGenericASCII
            Case RayWriterBase.RayFormatEnum.GenericBinary
                Return New RayWriterGenericBinary
            Case RayWriterBase.RayFormatEnum.ASAP
                Return New RayWriterASAP
            Case RayWriterBase.RayFormatEnum.FRED
                Return New RayWriterFRED
            Case RayWriterBase.RayFormatEnum.Integra
                Return New RayWriterIntegra
            Case RayWriterBase.RayFormatEnum.LightTools
                Return New RayWriterLightTools
            Case RayWriterBase.RayFormatEnum.LightTools62
                Return New RayWriterLightTools62
            Case RayWriterBase.RayFormatEnum.LightToolsBinary
                Return New RayWriterLightToolsBinary
            Case RayWriterBase.RayFormatEnum.LUCID
                Return New RayWriterLucid
            Case RayWriterBase.RayFormatEnum.OptiCAD
                Return New RayWriterOptiCad
            Case RayWriterBase.RayFormatEnum.OPTIS
                Return New RayWriterOPTIS
            Case RayWriterBase.RayFormatEnum.PHOTOPIA
                Return New RayWriterPhotopia
            Case RayWriterBase.RayFormatEnum.SIMULUX
                Return New RayWriterSimulux
            Case RayWriterBase.RayFormatEnum.SPECTER
                Return New RayWriterSpecter
            Case RayWriterBase.RayFormatEnum.TracePro
                Return New RayWriterTracePro
            Case RayWriterBase.RayFormatEnum.TraceProBinary
                Return New RayWriterTraceProBinary
            Case RayWriterBase.RayFormatEnum.ALVANOR
                Return New RayWriterALVANOR
            Case Else
                Return Nothing
        End Select
    End Function

End Class
