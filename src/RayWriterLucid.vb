Imports RadiantCommon
Imports RayEngine
Imports System.IO

''' <summary>
''' Lucid binary ray file: a header of seven Singles, followed by rays from WriteGenericRayBinary.
''' </summary>
Public Class RayWriterLucid
    Inherits RayWriterBase

    Public Sub New()

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim writeStream1 As FileStream
        Dim bWriter As BinaryWriter

        writeStream1 = New FileStream(mOutputFileName, FileMode.Create)
        bWriter = New System.IO.BinaryWriter(writeStream1)

        Try
        WriteHeaderLucidBinary(bWriter, raySetSource.RaySetInfo)

        Dim aRay As Ray

        Do
            aRay = raySetSource.GetNextRay

            If Not aRay Is Nothing Then
                WriteGenericRayBinary(bWriter, aRay, raySetSource.RaySetInfo.rayColorType)
            End If


        Loop While Not aRay Is Nothing And Not mCancelRequested

        ' The header is a fixed 28 bytes, so rewriting it at position 0 leaves the rays untouched.
        ' After a cancel the first header stays.
        If Not mCancelRequested Then
            writeStream1.Position = 0
            WriteHeaderLucidBinary(bWriter, raySetSource.RaySetInfo)
        End If

        Finally
        ' Closing the BinaryWriter also closes writeStream1, so the next Close has nothing left to
        ' do.
        bWriter.Close()
        writeStream1.Close()
        End Try

        mRayGenSuccessful = True

    End Sub

    ''' <summary>
    ''' Writes four floats of zeros, followed by radiantFlux, followed by the validRayCount and then a negative one (-1) in binary
    ''' format.  The Lucid driver uses the block of zeros in the header to detect Lucid Binary format.
    ''' 
    ''' We write a header block twice, once at the beginning, with appropriate raySet radFlux and validRayCount values
    ''' and then again after all rays are written.  RayCount will increase so the header is updated upon file closing.
    ''' </summary>
    ''' <param name="bw"></param>
    ''' <param name="raySetInfo"></param>
    Private Sub WriteHeaderLucidBinary(ByVal bw As BinaryWriter, ByVal raySetInfo As cRaySetInfo)
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(CSng(raySetInfo.raySetFlux))
        ' Stored as a Single, so the count is exact only up to 16,777,216. Larger counts are
        ' rounded.
        bw.Write(CSng(raySetInfo.actualRayCount))
        bw.Write(-1.0F)
    End Sub

End Class
