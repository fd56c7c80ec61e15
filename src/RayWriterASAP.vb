Imports System.IO
Imports RadiantCommon
''' <summary>
''' Writes the fixed ASAP header, then seven Singles (28 bytes) per ray. Only FluxY is stored,
''' whatever the ray color type.
''' </summary>
Public Class RayWriterASAP
    Inherits RayWriterBase

    Protected Overrides Sub protWriteRayFile(raySetSource As cGenericBinaryRaySetIO)

        Dim fs As New FileStream(mOutputFileName, FileMode.Create)
        Dim bw As New BinaryWriter(fs)
        Dim myRay As Ray

        Try
        ' The header is written with the counts RaySetInfo holds now. After the rays it is written
        ' again over the same bytes, so it must take the same number of bytes both times.
        WriteHeaderASAPBinary(fs, raySetSource.RaySetInfo)

        ' Write actual ray information.
        Do
            myRay = raySetSource.GetNextRay()
            If Not myRay Is Nothing Then
                WriteASAPRay(bw, myRay)
            End If
        Loop Until (myRay Is Nothing) Or Not (mCancelRequested = False)

        ' Update number of rays (GetNextRay does not return a value if end-of-file
        ' has been reached)
        If Not mCancelRequested Then
            ' Skipped on cancel, so a cancelled file keeps its first header and only the rays
            ' written so far.
            fs.Position = 0
            WriteHeaderASAPBinary(fs, raySetSource.RaySetInfo)
        End If

        Finally
            bw.Close()
            fs.Close()
        End Try
        ' This is set even after a cancel. RayGenSuccessful still reports False in that case
        ' because it checks mCancelRequested first.
        mRayGenSuccessful = True
    End Sub

    Private Sub WriteASAPRay(bw As BinaryWriter, myRay As Ray)

        ' Intensity is written in candelas in terms of Ty and not ty*683,
        ' which needs the Y flux of the source output.
        ' This will enable user to model any type of spectra using phosphors
        bw.Write(CSng(myRay.Coordinate.C(0)))
        bw.Write(CSng(myRay.Coordinate.C(1)))
        bw.Write(CSng(myRay.Coordinate.C(2)))
        bw.Write(CSng(myRay.Direction.C(0)))
        bw.Write(CSng(myRay.Direction.C(1)))
        bw.Write(CSng(myRay.Direction.C(2)))
        bw.Write(CSng(myRay.FluxY))

    End Sub
    ''' <summary>
    ''' Pads with spaces to the given width. ASCIIEncoding writes '?' for any character above 127,
    ''' so each character takes exactly one byte.
    ''' </summary>
    Private Sub WriteStringToDis(fs As FileStream, StringObj As String, length As Integer)
        Dim myString As String
        Dim myBytes() As Byte
        Dim myASCII As System.Text.ASCIIEncoding

        myString = StringObj.PadRight(length)  ' space pad on right to length specified
        If myString.Length > 24 Then
            myString = myString.Remove(length)
        End If
        myASCII = New System.Text.ASCIIEncoding
        myBytes = myASCII.GetBytes(myString)
        fs.Write(myBytes, 0, myBytes.Length)

    End Sub
    Private Sub WriteHeaderASAPBinary(fs As FileStream, raySetInfo As cRaySetInfo)
        Dim numb As Integer

        ' writes ray set header information for UNIX based ASAP use
        Dim tempBuffer(3) As Byte
        ' This writer shares fs with the direct fs.Write calls, so its output lands in the same
        ' order. It is not closed here, because closing a BinaryWriter also closes its stream.
        Dim bw As New BinaryWriter(fs)
        Dim distStr, temp, separateName, raySourceName As String

        tempBuffer(0) = 247
        tempBuffer(1) = 28
        tempBuffer(2) = 0
        tempBuffer(3) = 0
        fs.Write(tempBuffer, 0, tempBuffer.Length)

        tempBuffer(0) = 0
        tempBuffer(1) = 0
        tempBuffer(2) = 0
        tempBuffer(3) = 0
        ' 6 blocks of 4 nulls
        For numb = 0 To 5
            fs.Write(tempBuffer, 0, tempBuffer.Length)
        Next

        ' write ray set file name
        temp = CommonFunctions.GetFilenameFromPathname(Me.mOutputFileName)
        separateName = ""
        raySourceName = CommonFunctions.SeparateExtensionFromFile(temp, separateName)
        WriteStringToDis(fs, raySourceName, 24)

        ' write 7
        bw.Write(CInt(7))
        ' Write "LUMENS"
        WriteStringToDis(fs, "LUMENS", 8)
        ' write raySetFlux
        bw.Write(CSng(raySetInfo.raySetFlux))

        ' write dimension units as ASCII
        Select Case raySetInfo.distanceUnit
            Case DistanceUnitType.cm
                distStr = "CM"
            Case DistanceUnitType.feet
                distStr = "FT"
            Case DistanceUnitType.inch
                distStr = "IN"
            Case DistanceUnitType.mt
                distStr = "M"
            Case Else
                distStr = "MM"
        End Select
        WriteStringToDis(fs, "XYZABCF " & distStr, 16)
        ' write seventh line of header - number of rays ...
        WriteStringToDis(fs, "Ray Number", 16)
        bw.Write(CSng(1.0))
        bw.Write(CSng(raySetInfo.actualRayCount))
        ' The ray count appears twice: once as a Single and once as a negated Integer.
        bw.Write(-raySetInfo.actualRayCount)

        ' write 8th line of header - 16 spaces (required by ASAP!)
        WriteStringToDis(fs, " ", 16)

        ' write 9th line as "0  0  -1"
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(-1)

    End Sub


End Class
