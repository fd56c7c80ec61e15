Public Class RayWriterSimulux
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Binary layout is one 4-byte single as a header, then seven singles per ray, so each
    ''' record is 28 bytes.
    ''' </summary>
    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim myRay As RadiantCommon.Ray
        Dim fsOut As System.IO.FileStream
        Dim bwOut As System.IO.BinaryWriter

        'Open binary output file
        fsOut = New System.IO.FileStream(mOutputFileName, IO.FileMode.Create)
        bwOut = New System.IO.BinaryWriter(fsOut)
        Try
        'It seems that there is no header info required for Simulux file.
        WriteHeaderSimuluxBinary(bwOut)

        'Loop through each ray and get myRay parameters
        Do
            myRay = raySetSource.GetNextRay
            If myRay IsNot Nothing Then
                WriteSimuluxRay(bwOut, myRay)
            End If
        Loop While myRay IsNot Nothing And mCancelRequested = False

        Finally
        'Close all files
        bwOut.Close()
        fsOut.Close()
        End Try

        'Show successful Ray Generation
        mRayGenSuccessful = True

    End Sub

    ''' <summary>
    ''' Ray records begin at byte offset 4, after this single float.
    ''' </summary>
    Private Sub WriteHeaderSimuluxBinary(ByVal bw As System.IO.BinaryWriter)

        'This is the first record in the header segment - which currently could be any bytes
        bw.Write(CSng(0))


    End Sub

    Private Sub WriteSimuluxRay(ByVal bw As System.IO.BinaryWriter, ByVal myRay As RadiantCommon.Ray)

        ' Every value is cast to Single, which keeps the record at 7 x 4 = 28 bytes. Field
        ' order is position x, y, z, then direction x, y, z, then FluxY.
        bw.Write(CSng(myRay.Coordinate.C(0)))                                 'Position is in Meters
        bw.Write(CSng(myRay.Coordinate.C(1)))
        bw.Write(CSng(myRay.Coordinate.C(2)))

        bw.Write(CSng(myRay.Direction.C(0)))
        bw.Write(CSng(myRay.Direction.C(1)))
        bw.Write(CSng(myRay.Direction.C(2)))

        bw.Write(CSng(myRay.FluxY))


    End Sub

End Class
