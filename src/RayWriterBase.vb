Imports System.IO
Imports System.Math
Imports RadiantCommon


''' <summary>
''' Derived writers implement protWriteRayFile. The public entry point only records the output path
''' before delegating to it. Cancellation is a flag that the writers poll between rays.
''' </summary>
Public MustInherit Class RayWriterBase
    '***************************************************************
    ' Base class for the RayWriters.
    ' The base class defines the following interfaces:
    '   WriteRayFile() - Tells the RayWriter to write the rayfile.
    '
    '   CancelRayGeneration() - Stops ray generation process. Ray files
    '       will be left in an indeterminate format.
    '
    '   RayGenCancelled - True if Cancel request is recieved.
    '
    '   RayGenSuccessful - True if ray generation was successful.
    '                      False, if ray generation is not yet complete
    '                      or if user pressed Cancel.
    '
    ' The base class classes use the following interfaces
    '   WriteRayFileXX() - RayWriter-specific routine for writing
    '                           the raywriter-specific ray file.
    '                           NOTE: All required parameters are
    '                           passed as should writing implementation
    '                           details.
    '***************************************************************
    Public Enum RayFormatEnum
        ''' <summary>
        ''' Members take values by position starting at 0, so inserting or reordering a member
        ''' changes every later value.
        ''' </summary>
        ASCII                   ' Writes raw, ascii coordinates & intensities.
        ALVANOR                   ' Writes Alvanor-style ray files.
        LightTools
        TracePro                'IPS Radiance Raytrace ray-set -- bintype = 0-4, 8
        ASAP                    'Breault's Advanced System Analysis Program
        BinaryInteger
        OptiCAD                 'OptiCAD ray file format
        TraceProBinary          'IPS Radiance Raytrace ray-set -- bintype = 9
        LUCID
        BinaryIntegerWindows
        SIMULUX
        FRED
        OPTIS
        SPECTER
        PHOTOPIA
        Integra
        LightToolsBinary
        GenericBinary
        LightTools62
    End Enum

    Protected mOutputFileName As String

    '*** Member data for cancellation and completion processing
    Protected mCancelRequested As Boolean
    '*** Informataion used to create ray set
    '*** RayGen retrieves infomration about the ray set via RaySetInfo
    Public Class cRaySetInfo
        Public rayColorType As RayEngine.RayColorTypeEnum
        Public spectralType As SpectralResponseType
        Public sourceRSMFileName As String

        ' Requested and actual number of rays
        Public requestedRayCount As Integer
        ''' <summary>
        ''' Headers are written from this value both before and after the rays. It must hold the
        ''' final count by the second write.
        ''' </summary>
        Public actualRayCount As Integer

        ' Min and Max coordinates
        Public maxXPosition As Double
        Public maxYPosition As Double
        Public maxZPosition As Double

        ' Min and Max ray fluxes
        Public maxXFlux As Double
        Public maxYFlux As Double
        Public maxZFlux As Double

        Public totalXFlux As Double
        Public totalYFlux As Double
        Public totalZFlux As Double


        Public azimuthXBegDeg As Single
        Public azimuthXEndDeg As Single
        Public inclinationBegDeg As Single
        Public inclinationEndDeg As Single

        Public sourceRotation As Vector
        Public sourceTranslation As Vector
        Public sourceScale As Vector
        Public distanceUnit As DistanceUnitType

        Public integratedSpectrumTotalWatts As Single
        Public integratedSpectrumTrisY As Single
        ' Ray Flux
        Public raySetFlux As Single
        Public sourceFlux As Single
    End Class

    '*** Public Interface
    Public Sub CancelRayGeneration()
        mCancelRequested = True
    End Sub

    ' modified to only take one writer routine
    Public Sub WriteRayFile(raySetSource As cGenericBinaryRaySetIO, outputFileName As String)
        mOutputFileName = outputFileName
        protWriteRayFile(raySetSource)
    End Sub

    ' Calling signature for ray writers
    Protected MustOverride Sub protWriteRayFile(raySetSource As cGenericBinaryRaySetIO)

    Public ReadOnly Property RayGenCancelled() As Boolean
        Get
            Return mCancelRequested
        End Get
    End Property

    ' if RayGenCancel requested, return false ...
    Public ReadOnly Property RayGenSuccessful() As Boolean
        Get
            If mCancelRequested Then
                Return False
            Else
                Return mRayGenSuccessful
            End If
        End Get
    End Property

    '*** Shared Utility routines and data fields

    ' scale instigated at simulation stage -- to
    ' make wavelength values large enough to display in image
    Private _WavelengthScaleFactor As Single = 1.0

    ''' <summary>
    ''' Multiplies each Spectral ray's wavelength and the 550 nm header value in generic binary
    ''' output. The ASCII output does not use it, and ReadGenericRayBinary returns the value as
    ''' stored.
    ''' </summary>
    Protected Property WavelengthScaleFactor As Single
        Get
            Return _WavelengthScaleFactor
        End Get
        Set(value As Single)
            _WavelengthScaleFactor = value
        End Set
    End Property

    ' ASCII------------------------------
    Protected Shared Sub WriteGenericRayASCII(sw As StreamWriter, myray As Ray, rayColorType As RayEngine.RayColorTypeEnum)
        Select Case rayColorType
            Case RayEngine.RayColorTypeEnum.TrisY
                sw.WriteLine(
                    Format(myray.Coordinate.C(0), "0.000000E+000") & " " & Format(myray.Coordinate.C(1), "0.000000E+000") _
                    & " " & Format(myray.Coordinate.C(2), "0.000000E+000") & " " _
                    & Format(myray.Direction.C(0), "0.000000E+000") & " " & Format(myray.Direction.C(1), "0.000000E+000") _
                    & " " & Format(myray.Direction.C(2), "0.000000E+000") & " " & Format(myray.FluxY, "0.000000E+000") & " ")
            Case RayEngine.RayColorTypeEnum.TrisX
                sw.WriteLine(
                    Format(myray.Coordinate.C(0), "0.000000E+000") & " " & Format(myray.Coordinate.C(1), "0.000000E+000") _
                    & " " & Format(myray.Coordinate.C(2), "0.000000E+000") & " " _
                    & Format(myray.Direction.C(0), "0.000000E+000") & " " & Format(myray.Direction.C(1), "0.000000E+000") _
                    & " " & Format(myray.Direction.C(2), "0.000000E+000") & " " & Format(myray.FluxX, "0.000000E+000") & " ")
            Case RayEngine.RayColorTypeEnum.TrisZ
                sw.WriteLine(
                    Format(myray.Coordinate.C(0), "0.000000E+000") & " " & Format(myray.Coordinate.C(1), "0.000000E+000") _
                    & " " & Format(myray.Coordinate.C(2), "0.000000E+000") & " " _
                    & Format(myray.Direction.C(0), "0.000000E+000") & " " & Format(myray.Direction.C(1), "0.000000E+000") _
                    & " " & Format(myray.Direction.C(2), "0.000000E+000") & " " & Format(myray.FluxZ, "0.000000E+000") & " ")
            Case RayEngine.RayColorTypeEnum.TrisColor
                sw.WriteLine(
                    Format(myray.Coordinate.C(0), "0.000000E+000") & " " & Format(myray.Coordinate.C(1), "0.000000E+000") _
                    & " " & Format(myray.Coordinate.C(2), "0.000000E+000") & " " _
                    & Format(myray.Direction.C(0), "0.000000E+000") & " " & Format(myray.Direction.C(1), "0.000000E+000") _
                    & " " & Format(myray.Direction.C(2), "0.000000E+000") & " " & Format(myray.FluxX, "0.000000E+000") & " " _
                    & Format(myray.FluxY, "0.000000E+000") & " " & Format(myray.FluxZ, "0.000000E+000") & " ")
            Case RayEngine.RayColorTypeEnum.Spectral
                sw.WriteLine(
                    Format(myray.Coordinate.C(0), "0.000000E+000") & " " & Format(myray.Coordinate.C(1), "0.000000E+000") _
                    & " " & Format(myray.Coordinate.C(2), "0.000000E+000") & " " _
                    & Format(myray.Direction.C(0), "0.000000E+000") & " " & Format(myray.Direction.C(1), "0.000000E+000") _
                    & " " & Format(myray.Direction.C(2), "0.000000E+000") & " " & Format(myray.FluxY, "0.000000E+000") _
                    & " " & Format(myray.WaveLength, "0.00") & " ")
                ' modified Aug 10, 2010. Was "0.000000E+000" : -- Aug 11, 2010  back to Flux themselves, not normalized to 1.0 -- for ray intensities
        End Select
    End Sub
    ' End ASCII ----------------------------------------------------------------------------

    ' Start Generic Binary  ----------------------------------------------------------
    Protected Sub WriteGenericRayBinary(bw As BinaryWriter,
                                        myray As Ray,
                                        rayColorType As RayEngine.RayColorTypeEnum)

        SharedWriteGenericRayBinary(bw, myray, rayColorType, WavelengthScaleFactor)

    End Sub
    ''' <summary>
    ''' Version of this routine that is called when correct byte-counts are required and
    ''' optimized performance is not required 
    ''' (for example, in another program when a wavelength is not used then the all 0-bytes 
    ''' must be written-to -- the "special" instancce of the program call to this routine 
    ''' eliminates using a single scale factor for all wavelengths.  
    ''' </summary>
    Public Shared Sub SharedWriteGenericRayBinary(bw As BinaryWriter,
                                        myray As Ray,
                                        rayColorType As RayEngine.RayColorTypeEnum,
                                        ByVal myWavelengthScaleFactor As Single)


        Select Case rayColorType
            Case RayEngine.RayColorTypeEnum.TrisY
                bw.Write(CSng(myray.Coordinate.C(0)))
                bw.Write(CSng(myray.Coordinate.C(1)))
                bw.Write(CSng(myray.Coordinate.C(2)))
                bw.Write(CSng(myray.Direction.C(0)))
                bw.Write(CSng(myray.Direction.C(1)))
                bw.Write(CSng(myray.Direction.C(2)))
                bw.Write(CSng(myray.FluxY))
            Case RayEngine.RayColorTypeEnum.TrisX
                bw.Write(CSng(myray.Coordinate.C(0)))
                bw.Write(CSng(myray.Coordinate.C(1)))
                bw.Write(CSng(myray.Coordinate.C(2)))
                bw.Write(CSng(myray.Direction.C(0)))
                bw.Write(CSng(myray.Direction.C(1)))
                bw.Write(CSng(myray.Direction.C(2)))
                bw.Write(CSng(myray.FluxX))
            Case RayEngine.RayColorTypeEnum.TrisZ
                bw.Write(CSng(myray.Coordinate.C(0)))
                bw.Write(CSng(myray.Coordinate.C(1)))
                bw.Write(CSng(myray.Coordinate.C(2)))
                bw.Write(CSng(myray.Direction.C(0)))
                bw.Write(CSng(myray.Direction.C(1)))
                bw.Write(CSng(myray.Direction.C(2)))
                bw.Write(CSng(myray.FluxZ))
            Case RayEngine.RayColorTypeEnum.TrisColor
                bw.Write(CSng(myray.Coordinate.C(0)))
                bw.Write(CSng(myray.Coordinate.C(1)))
                bw.Write(CSng(myray.Coordinate.C(2)))
                bw.Write(CSng(myray.Direction.C(0)))
                bw.Write(CSng(myray.Direction.C(1)))
                bw.Write(CSng(myray.Direction.C(2)))
                bw.Write(CSng(myray.FluxX))
                bw.Write(CSng(myray.FluxY))
                bw.Write(CSng(myray.FluxZ))
            Case RayEngine.RayColorTypeEnum.Spectral
                bw.Write(CSng(myray.Coordinate.C(0)))
                bw.Write(CSng(myray.Coordinate.C(1)))
                bw.Write(CSng(myray.Coordinate.C(2)))
                bw.Write(CSng(myray.Direction.C(0)))
                bw.Write(CSng(myray.Direction.C(1)))
                bw.Write(CSng(myray.Direction.C(2)))
                bw.Write(CSng(myray.FluxY))
                bw.Write(CSng(myray.WaveLength * myWavelengthScaleFactor))
        End Select

    End Sub
    ''' <summary>
    ''' Expects the stream to be positioned at a ray record, because the header is not skipped here.
    ''' The color type must match the writer's, or every later record is misread.
    ''' </summary>
    Public Shared Function ReadGenericRayBinary(br As BinaryReader, rayColorType As RayEngine.RayColorTypeEnum) As Ray

        ' End of stream is tested only at the start of a record. A partial last record makes
        ' ReadSingle throw EndOfStreamException.
        If br.BaseStream.Position >= br.BaseStream.Length Then
            Return Nothing
        End If
        Dim theRay As New Ray
        theRay.Coordinate.X = br.ReadSingle
        theRay.Coordinate.Y = br.ReadSingle
        theRay.Coordinate.Z = br.ReadSingle
        theRay.Direction.X = br.ReadSingle
        theRay.Direction.Y = br.ReadSingle
        theRay.Direction.Z = br.ReadSingle

        Select Case rayColorType
            Case RayEngine.RayColorTypeEnum.TrisY
                theRay.FluxY = br.ReadSingle
            Case RayEngine.RayColorTypeEnum.TrisX
                theRay.FluxX = br.ReadSingle : theRay.FluxY = theRay.FluxX
            Case RayEngine.RayColorTypeEnum.TrisZ
                theRay.FluxZ = br.ReadSingle : theRay.FluxY = theRay.FluxZ
            Case RayEngine.RayColorTypeEnum.TrisColor
                theRay.FluxX = br.ReadSingle
                theRay.FluxY = br.ReadSingle
                theRay.FluxZ = br.ReadSingle
            Case RayEngine.RayColorTypeEnum.Spectral
                theRay.FluxY = br.ReadSingle()
                theRay.WaveLength = br.ReadSingle()
        End Select

        Return theRay

    End Function

    ' Writes Binary Generic based on value of color type
    Protected Sub WriteRayFileGenericBinary(code As Integer,
                                            raySetSource As cGenericBinaryRaySetIO, Optional specialRayType As Integer = -1)

        Dim fs As New FileStream(mOutputFileName, FileMode.Create)
        Dim bw As New BinaryWriter(fs)
        Try

        Dim myRay As Ray
        Dim checkSum As Double

        ' Write header information
        WriteHeaderGenericBinary(bw, code, raySetSource.RaySetInfo, specialRayType)

        ' Write actual ray information, retrieved through GetNextRay.
        Do
            myRay = raySetSource.GetNextRay()
            If Not myRay Is Nothing Then
                checkSum += myRay.FluxY
                WriteGenericRayBinary(bw, myRay, raySetSource.RaySetInfo.rayColorType)
            End If
        Loop Until (myRay Is Nothing) Or Not (mCancelRequested = False)

        ' Update number of rays, adn file length (GetNextRay does not return a value if end-of-file
        ' has been reached.
        If Not mCancelRequested Then
            ' Rewriting in place only works because the header has a fixed length, so the rays
            ' that follow it are left intact.
            fs.Position = 0

            WriteHeaderGenericBinary(bw, code, raySetSource.RaySetInfo, specialRayType)
        End If

        Finally
            fs.Close()
        End Try

        mRayGenSuccessful = True
    End Sub

    ' All constants used in this routine come from the original C programs.
    Protected Sub WriteHeaderGenericBinary(bw As BinaryWriter,
                                    code As Integer, raySetInfo As cRaySetInfo,
                                     Optional specialRayType As Integer = -1)

        SharedWriteHeaderGenericBinary(bw, code, WavelengthScaleFactor, raySetInfo, specialRayType)


    End Sub

    ''' <summary>
    ''' For the five listed color types the header is 208 bytes. That is 4 + 4 + 100 (name) + 28 (7
    ''' Singles) + 4 + 36 (9 Singles) + 16 + 4 + 4 + 4 + 4.
    ''' </summary>
    Public Shared Sub SharedWriteHeaderGenericBinary(bw As BinaryWriter, code As Integer,
                                                     ByVal wavelengthScaleFactor As Single,
                                                     raySetInfo As cRaySetInfo,
                                      Optional specialRayType As Integer = -1)

        Dim charsToWrite As Integer
        Dim i As Integer
        Dim charArray() As Char
        Dim finalCharArray() As Char
        Dim fluxAdjustFactor As Single = 1    ' replace with actual calculated value later.

        ' for generic and other binary types besides ASAP
        bw.Write(code)
        ' Total Rays and Accepted Rays are
        ' identical until post-filtering is implemented.
        bw.Write(CUInt(raySetInfo.actualRayCount))
        ' limit SourceFile name to 100 bytes.
        charArray = raySetInfo.sourceRSMFileName.ToCharArray
        ' Characters above 127 become 'x' so that each one encodes to a single byte with the
        ' default UTF-8 BinaryWriter. This keeps the name field at 100 bytes.
        For i = 0 To charArray.GetUpperBound(0)
            If AscW(charArray(i)) > 127 Then charArray(i) = "x"c
        Next

        ' Longer names are cut to 100 characters. Shorter ones are padded with null characters, so
        ' a 12-character name is followed by 88 nulls.
        charsToWrite = Min(100, charArray.Length)
        ReDim finalCharArray(99)
        Array.Copy(charArray, finalCharArray, charsToWrite)
        ' SourceFile is null terminated 100 bytes in length.

        ' fluxAdjustFactor is used when sources are modeled from absolute values.
        ' from absolute measurements. Will become more important later.
        If raySetInfo.integratedSpectrumTotalWatts > 0 And raySetInfo.integratedSpectrumTrisY > 0 Then
            fluxAdjustFactor = raySetInfo.integratedSpectrumTotalWatts / raySetInfo.integratedSpectrumTrisY
        End If
        bw.Write(finalCharArray)
        ' Source Flux in Lumens
        bw.Write(CSng(raySetInfo.sourceFlux * fluxAdjustFactor))
        ' Ray Set Flux in Lumens (how much of the source is represented
        ' by this subset of rays?
        bw.Write(CSng(raySetInfo.raySetFlux * fluxAdjustFactor))
        ' Center wavelength is assumed to be 550 nanometers
        ' all the time.
        bw.Write(CSng(550 * wavelengthScaleFactor))
        ' orientation specification of ray set within source file
        bw.Write(CSng(raySetInfo.inclinationBegDeg)) ' ~ starting theta degrees
        bw.Write(CSng(raySetInfo.inclinationEndDeg)) ' starting phi degrees
        bw.Write(CSng(raySetInfo.azimuthXBegDeg))
        bw.Write(CSng(raySetInfo.azimuthXEndDeg))
        ' Distance unit type from SourceModel object <-- NOTE: Need differnt index is this is wris!
        bw.Write(CInt(raySetInfo.distanceUnit))
        ' source translation, scale, and rotation
        bw.Write(CSng(raySetInfo.sourceTranslation.C(0)))
        bw.Write(CSng(raySetInfo.sourceTranslation.C(1)))
        bw.Write(CSng(raySetInfo.sourceTranslation.C(2)))
        bw.Write(CSng(raySetInfo.sourceRotation.C(0)))
        bw.Write(CSng(raySetInfo.sourceRotation.C(1)))
        bw.Write(CSng(raySetInfo.sourceRotation.C(2)))
        bw.Write(CSng(raySetInfo.sourceScale.C(0)))
        bw.Write(CSng(raySetInfo.sourceScale.C(1)))
        bw.Write(CSng(raySetInfo.sourceScale.C(2)))
        ' write teh fourth line of the header -- 16 nulls...
        For i = 0 To 3
            ' Writes four zero Singles, which makes 16 bytes.
            bw.Write(CSng(0.0))
        Next
        ' special Ray Type
        ' 20110106 Added specialRayType to handle raygeneration when
        ' special cases (such as black body methods) are required.
        '
        If specialRayType = -1 Then
            Select Case raySetInfo.rayColorType
                Case RayEngine.RayColorTypeEnum.Spectral
                    bw.Write(CInt(2))
                Case RayEngine.RayColorTypeEnum.TrisColor
                    bw.Write(CInt(1))
                Case RayEngine.RayColorTypeEnum.TrisX
                    bw.Write(CInt(3))
                Case RayEngine.RayColorTypeEnum.TrisY
                    bw.Write(CInt(0))
                Case RayEngine.RayColorTypeEnum.TrisZ
                    bw.Write(CInt(4))
            End Select
        Else
            bw.Write(specialRayType)
        End If

        ' spectrum type
        If raySetInfo.rayColorType = RayEngine.RayColorTypeEnum.Spectral Then
            ' For Spectral rays the spectrum type is always 0 and spectralType is ignored.
            bw.Write(CInt(0))
        Else
            bw.Write(CInt(raySetInfo.spectralType))
        End If
        ' ray type
        Select Case raySetInfo.rayColorType
            Case RayEngine.RayColorTypeEnum.Spectral
                ' Each ray type code equals the record length in bytes: 32, 36 and 28.
                bw.Write(CInt(32))
            Case RayEngine.RayColorTypeEnum.TrisColor
                bw.Write(CInt(36))
            Case RayEngine.RayColorTypeEnum.TrisX, RayEngine.RayColorTypeEnum.TrisY, RayEngine.RayColorTypeEnum.TrisZ
                bw.Write(CInt(28))
        End Select

        ' The loop body runs exactly once, writing a single Integer 999 as the last header field.
        For i = 3 To 3
            bw.Write(CInt(999))
        Next
    End Sub
    ' End Generic Binary  ------------------------------------------------------------

#Region "Constructors"
    Protected mRayGenSuccessful As Boolean = False
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reads rays for a writer and reports progress. The counter starts at progressStartValue, so
    ''' several ray sets can advance one progress bar.
    ''' </summary>
    Public Class cGenericBinaryRaySetIO
        Public RaySetInfo As cRaySetInfo
        Private mBR As System.IO.BinaryReader
        Private mStatusForm As StatusForm
        Private mProgressLoc As Integer
        Private mProgressMax As Integer

        Public Sub New(argRaySetInfo As cRaySetInfo,
                       br As BinaryReader,
                       progressStartValue As Integer, progressMaxValue As Integer,
                       statusFormObj As StatusForm)
            RaySetInfo = argRaySetInfo
            mBR = br
            mStatusForm = statusFormObj
            mProgressLoc = progressStartValue
            mProgressMax = progressMaxValue
        End Sub

        ''' <summary>
        ''' Returns Nothing at end of stream, which ends the writers' loops.
        ''' </summary>
        Public Function GetNextRay() As Ray
            ' Retrieves next ray
            Dim tempRay As Ray
            tempRay = ReadGenericRayBinary(mBR, RaySetInfo.rayColorType)
            If tempRay Is Nothing Then Return Nothing
            mProgressLoc += 1
            ' Updates the form every 5000 rays to limit UI calls. With a start value of 2500, the
            ' first update comes after 2500 rays. mStatusForm must be non-Nothing once a multiple
            ' of 5000 is reached.
            If mProgressLoc Mod 5000 = 0 Then _
                mStatusForm.UpdateStatusProgress(0, mProgressMax, mProgressLoc)
            Return tempRay
        End Function

        Public ReadOnly Property ProgressLocation As Integer
            Get
                Return mProgressLoc
            End Get
        End Property
    End Class
#End Region

End Class
