''' <summary>
''' Converts a ray set to an OPTIS binary file in two passes. protWriteRayFile first writes a
''' 28-byte header and one 32-byte record per ray to the output, tracking the largest FluxY. It then
''' reads those records back in an order shuffled by FisherYatesShuffle, writes them to a temporary
''' file with each flux multiplied by the reciprocal of that maximum, and copies the result over the
''' output. WriteHeaderOPTISBinary must run before any WriteOPTISRay because it sets ConvFactorPos,
''' which scales ray positions. Both passes report to a StatusForm and stop when mCancelRequested is
''' set.
''' </summary>
Public Class RayWriterOPTIS
    Inherits RayWriterBase

    ''' <summary>
    ''' Used only by the TrisColor case of WriteOPTISRay. It is created once, so successive rays
    ''' draw from one sequence.
    ''' </summary>
    Dim RandomNumber As Random
    ''' <summary>
    ''' converstion between units of distance to millimeters for OPTIS B format.
    ''' </summary>
    ''' <remarks></remarks>
    Dim ConvFactorPos As Double

    Public Sub New()
        MyBase.New()
        RandomNumber = New Random

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim myRay As RadiantCommon.Ray
        'can I just write shuffled without needing to read first?
        Dim linecount As Long = 0
        Dim TotalTransmittedEnergy As Double = 0.0
        Dim averageTi As Single = 0
        Dim maxtri As Single = 0   ' max rays energy - to normalize to get integer of rays greather than 1 wwhen reading

        Dim fs As System.IO.FileStream
        Dim fsI As System.IO.BinaryReader
        Dim fsOPTIS As System.IO.BinaryWriter
        Dim NrmlzF As Single
        Dim tempFile As String
        Dim fsTemp As System.IO.FileStream
        Dim bwTemp As System.IO.BinaryWriter
        Dim mySW As StatusForm

        fs = New IO.FileStream(mOutputFileName, IO.FileMode.Create)
        fsOPTIS = New System.IO.BinaryWriter(fs)
        ' The header is seven singles (28 bytes), which is the fixed offset the shuffle loop adds
        ' before each record.
        WriteHeaderOPTISBinary(fs, raySetSource.RaySetInfo)


        ' First pass: records are written in source order, while the flux total and maximum are
        ' gathered for the later normalization.
        Do
            myRay = raySetSource.GetNextRay
            If myRay IsNot Nothing Then
                TotalTransmittedEnergy += myRay.FluxY
                maxtri = Math.Max(myRay.FluxY, maxtri)
                WriteOPTISRay(fsOPTIS, myRay, raySetSource.RaySetInfo.rayColorType)
                linecount += 1

            End If
        Loop While (myRay IsNot Nothing And mCancelRequested = False)


        averageTi = TotalTransmittedEnergy / linecount
        mySW = New StatusForm
        mySW.UpdateStatusAll("Preparing to Randomize...", "All", 0, linecount, 0)
        mySW.Show()

        ' The reader shares the FileStream fs with the writer, so setting fs.Position below also
        ' moves where fsI reads.
        fsI = New System.IO.BinaryReader(fs)
        'newfile - tempfile
        tempFile = System.IO.Path.GetTempFileName
        fsTemp = New System.IO.FileStream(tempFile, IO.FileMode.Create)
        bwTemp = New System.IO.BinaryWriter(fsTemp)
        ' The brightest ray ends up with flux 1. For example, with maxtri 4, a stored flux of 2
        ' becomes 0.5.
        NrmlzF = 1 / maxtri    '1/maxtri for OPTIS

        'now, read one file at a time,and randomize
        If mCancelRequested = False Then
            mySW.UpdateStatusAll("Shuffling...", "All", 0, linecount, 0)

            ' Holds record indices 0 to linecount-1. After the shuffle each index still appears
            ' once, so every record is copied exactly once.
            Dim arrLong(0 To linecount - 1) As Long

            For iL As Long = 0 To linecount - 1
                arrLong(iL) = iL
            Next
            Me.FisherYatesShuffle(arrLong)

            ' The temporary file gets its own header, built from the same ray set info as the
            ' first.
            WriteHeaderOPTISBinary(fsTemp, raySetSource.RaySetInfo)

            mySW.UpdateStatusAll("Randomizing...", "All", 0, linecount, 0)
            For iL As Integer = 0 To UBound(arrLong)
                If iL Mod 5000 = 0 Then mySW.UpdateStatusProgress(0, linecount, iL)
                ' Record n starts at 28 + n*32 bytes. For example, index 2 starts at byte 92,
                ' after which eight singles follow: three for position, three for direction, then
                ' wavelength and flux.
                fs.Position = 28 + arrLong(iL) * 32
                bwTemp.Write(fsI.ReadSingle) '(4)x 1-4
                bwTemp.Write(fsI.ReadSingle)
                bwTemp.Write(fsI.ReadSingle)
                bwTemp.Write(fsI.ReadSingle)
                bwTemp.Write(fsI.ReadSingle) '5-6
                bwTemp.Write(fsI.ReadSingle)
                bwTemp.Write(fsI.ReadSingle)
                ' Only the eighth single, the flux, is normalized. Positions, directions and
                ' wavelength are copied unchanged.
                bwTemp.Write(fsI.ReadSingle * NrmlzF)
                If mCancelRequested = True Then Exit For
            Next

        End If
        mySW.Close()
        fsTemp.Close()
        bwTemp.Close()
        fsOPTIS.Close()
        fs.Close()

        ' On cancel the shuffled temporary file is dropped, and the output keeps whatever
        ' unshuffled records the first pass wrote.
        If mCancelRequested = False Then
            System.IO.File.Delete(mOutputFileName)
            System.IO.File.Copy(tempFile, mOutputFileName)

        End If

        System.IO.File.Delete(tempFile)

        'Show successful Ray Generation
        mRayGenSuccessful = True

    End Sub
    ''' <summary>
    ''' Performs vLen+1 swaps, each between two positions drawn independently, so a swap may pick
    ''' the same position twice.
    ''' </summary>
    Public Sub shuffelArray(ByRef arrLong() As Long)

        Dim vLen As Integer = arrLong.Length
        Dim rand As New System.Random
        Dim rand_1 As Integer
        Dim rand_2 As Integer
        Dim Temp_i As Long

        For i As Integer = 0 To vLen
            rand_1 = rand.Next(0, arrLong.Length)
            rand_2 = rand.Next(0, arrLong.Length)
            Temp_i = arrLong(rand_1)
            arrLong(rand_1) = arrLong(rand_2)
            arrLong(rand_2) = Temp_i
        Next

    End Sub


    ''' <summary>
    ''' Shuffles the array in place. The Random can be seeded from a text file so that the same
    ''' input gives the same order on every run.
    ''' </summary>
    Public Sub FisherYatesShuffle(ByRef arrLong() As Long)
        Dim seedExists As Boolean = False
        Dim seed As Integer

        'trying to read the file every time is too slow, add file exist.
        Dim seedFile As String = "c:\raytools data\RayGenRandomSeed.txt"
        ' Only the first line is read. If it does not parse as an Integer the exception is
        ' swallowed, seedExists stays False, and a time-based Random is used.
        If System.IO.File.Exists(seedFile) = True Then
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(seedFile)
            Try
                seed = Integer.Parse(sr.ReadLine())
                seedExists = True
            Catch ex As Exception


            End Try
            sr.Close()
        End If


        Dim rnd As New Random
        If seedExists Then
            rnd = New Random(seed)
        Else
            rnd = New Random

        End If


        ' Walks from the last index down to 1 and swaps each element with one drawn from 0..i
        ' inclusive, so elements already placed above i are never touched again.
        For i As Integer = arrLong.Length - 1 To 1 Step -1
            Dim j As Integer = rnd.Next(0, i + 1)
            Dim temp As Long = arrLong(i)
            arrLong(i) = arrLong(j)
            arrLong(j) = temp
        Next i

    End Sub

    ''' <summary>
    ''' A value of -1 for Begin or EndVal means the start or end of the array. For example,
    ''' {1,2,3,4} with Begin 1 and EndVal 2 becomes {1,3,2,4}.
    ''' </summary>
    Public Sub reverseOrder(ByRef arrLong() As Long, Optional ByVal Begin As Integer = -1, Optional ByVal EndVal As Integer = -1)
        Dim lowIndex As Integer = CInt(IIf(Begin = -1, 0, Begin))
        Dim highIndex As Integer = CInt(IIf(EndVal = -1, arrLong.Length - 1, EndVal))

        Do While lowIndex < highIndex
            Dim temp As Long = arrLong(lowIndex)
            arrLong(lowIndex) = arrLong(highIndex)
            arrLong(highIndex) = temp
            lowIndex = lowIndex + 1
            highIndex = highIndex - 1
        Loop

    End Sub
    'arraylist is relativity slower compared to listObject
    Public Function shuffelList(ByVal inputList As List(Of Long)) As List(Of Long)
        ' Moves items one at a time from a random position into the result. Because the list is a
        ' reference type, the caller's list is left empty.
        Dim result As New List(Of Long)
        Dim r As New System.Random
        Dim loc As Integer

        While inputList.Count > 0
            loc = r.Next(0, inputList.Count)
            result.Add(inputList(loc))
            inputList.RemoveAt(loc)

        End While

        Return result

    End Function
    ''' <summary>
    ''' Each ray becomes eight singles (32 bytes). Positions are multiplied by ConvFactorPos and
    ''' directions are written as is. The seventh value is a fixed 555 for the single-channel Tris
    ''' types and the ray's own wavelength for Spectral. A color type not listed writes nothing,
    ''' which would break the fixed record size.
    ''' </summary>
    Private Sub WriteOPTISRay(ByVal bw As System.IO.BinaryWriter, ByVal myRay As RadiantCommon.Ray, ByVal rayColorType As RayEngine.RayColorTypeEnum)

        'Why does OPTIS want normalized Y flux which can be greater than 1?
        Select Case rayColorType
            Case RayEngine.RayColorTypeEnum.TrisY
                bw.Write(CSng(myRay.Coordinate.C(0) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(1) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(2) * ConvFactorPos))

                bw.Write(CSng(myRay.Direction.C(0)))
                bw.Write(CSng(myRay.Direction.C(1)))
                bw.Write(CSng(myRay.Direction.C(2)))
                bw.Write(555.0!)
                bw.Write(CSng(myRay.FluxY))

            Case RayEngine.RayColorTypeEnum.TrisX
                bw.Write(CSng(myRay.Coordinate.C(0) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(1) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(2) * ConvFactorPos))

                bw.Write(CSng(myRay.Direction.C(0)))
                bw.Write(CSng(myRay.Direction.C(1)))
                bw.Write(CSng(myRay.Direction.C(2)))
                bw.Write(555.0!)
                bw.Write(CSng(myRay.FluxX))

            Case RayEngine.RayColorTypeEnum.TrisZ
                bw.Write(CSng(myRay.Coordinate.C(0) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(1) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(2) * ConvFactorPos))

                bw.Write(CSng(myRay.Direction.C(0)))
                bw.Write(CSng(myRay.Direction.C(1)))
                bw.Write(CSng(myRay.Direction.C(2)))
                bw.Write(555.0!)
                bw.Write(CSng(myRay.FluxZ))

            Case RayEngine.RayColorTypeEnum.TrisColor
                bw.Write(CSng(myRay.Coordinate.C(0) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(1) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(2) * ConvFactorPos))

                bw.Write(CSng(myRay.Direction.C(0)))
                bw.Write(CSng(myRay.Direction.C(1)))
                bw.Write(CSng(myRay.Direction.C(2)))

                'randomly select the color of rays based on the percentage of the flux in X Y Z
                Dim totalFlux As Double = (myRay.FluxX + myRay.FluxY + myRay.FluxZ)
                ' For example, with FluxX 1, FluxY 2 and FluxZ 1 (total 4), a draw below 0.25
                ' gives 595, one above 0.75 gives 445, and anything else gives 555.
                Dim randomValue As Double = RandomNumber.NextDouble()
                Dim color As Single
                If randomValue < myRay.FluxX / totalFlux Then
                    color = 595 'X ray
                ElseIf randomValue > (myRay.FluxX + myRay.FluxY) / totalFlux Then
                    color = 445 'Z ray
                Else
                    color = 555 'Y ray
                End If

                bw.Write(CSng(color))
                ' The flux written is FluxY whichever color was drawn.
                bw.Write(CSng(myRay.FluxY))

            Case RayEngine.RayColorTypeEnum.Spectral
                bw.Write(CSng(myRay.Coordinate.C(0) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(1) * ConvFactorPos))
                bw.Write(CSng(myRay.Coordinate.C(2) * ConvFactorPos))

                bw.Write(CSng(myRay.Direction.C(0)))
                bw.Write(CSng(myRay.Direction.C(1)))
                bw.Write(CSng(myRay.Direction.C(2)))
                bw.Write(CSng(myRay.WaveLength))
                bw.Write(CSng(myRay.FluxY))

        End Select

    End Sub

    Private Sub WriteHeaderOPTISBinary(ByVal sw As System.IO.FileStream, ByVal raySetInfo As cRaySetInfo)
        Dim bw As System.IO.BinaryWriter

        bw = New System.IO.BinaryWriter(sw)
        ' This default applies unless both integrated spectrum values in the ray set info are
        ' positive.
        Dim Scalefac As Single = 0.0014641288
        'Convert the unit of distance to millimeters
        Select Case raySetInfo.distanceUnit
            Case RadiantCommon.DistanceUnitType.cm
                ConvFactorPos = 10
            Case RadiantCommon.DistanceUnitType.ft
                ConvFactorPos = 304.8
            Case RadiantCommon.DistanceUnitType.inch
                ConvFactorPos = 25.4
            Case RadiantCommon.DistanceUnitType.m
                ConvFactorPos = 1000
            Case Else
                ConvFactorPos = 1
        End Select

        'Update the Normalized Total Flux (Watts) with the new ratio
        'It is assumed that the RSM ray file contains ray energy in unit of (Watt/ recorded flux). The target OPTIS file 
        'should have the ray flux as the relative flux w.r.t. to the integrated Y flux
        'therefore the scale factor (Watt of the RSM file source/ integrated Y flux) is used

        'set the flux and wavelength adjustment.
        If raySetInfo.integratedSpectrumTotalWatts > 0 And raySetInfo.integratedSpectrumTrisY > 0 Then
            ' For example, 10 total watts over an integrated TrisY of 5 gives 2, so a raySetFlux
            ' of 3 is written as 6.
            Scalefac = raySetInfo.integratedSpectrumTotalWatts / raySetInfo.integratedSpectrumTrisY
        End If

        ' The header is seven singles: the scaled flux, five constant 2s, then the unscaled
        ' raySetFlux.
        bw.Write(CSng(raySetInfo.raySetFlux * Scalefac))         'updated flux
        bw.Write(CSng(2))                                        'ray color of X
        bw.Write(CSng(2))                                        'ray color of Y
        bw.Write(CSng(2))                                        'ray color of Z
        bw.Write(CSng(2))                                        'unknown flag 1
        bw.Write(CSng(2))                                        'unkown flag 2
        bw.Write(CSng(raySetInfo.raySetFlux))


    End Sub


End Class
