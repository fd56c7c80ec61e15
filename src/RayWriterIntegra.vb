' Exports a ray set to a text file with a keyword header followed by one line per ray.
' protWriteRayFile writes the header through WriteHeader. It then pulls rays from the source and
' passes each to WriteRay until the source returns Nothing or cancellation is requested. The
' header and the rows both switch on rayColorType, so the ColorModel line always matches the row
' layout.
Imports RadiantCommon
Imports RayEngine
Imports System.IO

Public Class RayWriterIntegra
    Inherits RayWriterBase

#Region " Public Methods "

    Public Sub New()

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim aRay As Ray
        Dim writePercentComplete As Integer, scaleF As Single
        Dim sWriter As System.IO.StreamWriter = Nothing

        ' This is the scale that makes each ray flux relative to the set: the ray count divided by
        ' the total flux. For 1000 rays and a flux of 50, scaleF is 20, so a ray with a flux of
        ' 0.05 is written as 1.000E+00.
        scaleF = raySetSource.RaySetInfo.actualRayCount / raySetSource.RaySetInfo.raySetFlux

        ' False opens the file for overwrite rather than append, so an existing file of that name
        ' is replaced.
        sWriter = New System.IO.StreamWriter(mOutputFileName, False)
        Try

        WriteHeader(sWriter, raySetSource.RaySetInfo)

        If raySetSource.RaySetInfo.actualRayCount > 0 Then
            writePercentComplete = CInt(Math.Log10(raySetSource.RaySetInfo.actualRayCount))
        End If

        Do
            aRay = raySetSource.GetNextRay

            If Not aRay Is Nothing Then
                WriteRay(sWriter, aRay, scaleF, raySetSource.RaySetInfo.rayColorType)
            End If


        Loop While Not aRay Is Nothing And Not mCancelRequested

        Finally
            sWriter.Close()
        End Try

        ' This is reached only when nothing above threw, because an exception passes through the
        ' Finally and leaves before the flag is set. A cancelled run still sets it.
        mRayGenSuccessful = True

    End Sub

#End Region

#Region " Private Methods "

    Private Sub WriteHeader(ByVal sw As StreamWriter, ByVal raySetInfo As cRaySetInfo)

        sw.WriteLine("Rayset")
        sw.WriteLine("Name " + raySetInfo.sourceRSMFileName)

        Select Case raySetInfo.rayColorType
            Case RayColorTypeEnum.TrisColor
                sw.WriteLine("ColorModel XYZ")
            Case Else
                sw.WriteLine("ColorModel BW")
        End Select

        sw.WriteLine("NormalFlux " + raySetInfo.raySetFlux.ToString)

        sw.WriteLine("RayNumber " & raySetInfo.actualRayCount)
        sw.WriteLine("RayFlux Relative")

        sw.WriteLine("Rays")

    End Sub

    ''' <summary>
    ''' Writes one ray per line as space-separated values in the 0.000E+00 format, so 123.4 becomes
    ''' 1.234E+02. The fields are position, direction, then flux times ScaleFactor. TrisColor gives
    ''' the X, Y and Z flux; any other type gives only the Y flux.
    ''' </summary>
    Private Sub WriteRay(ByVal sw As StreamWriter, ByVal myray As Ray, ByVal ScaleFactor As Single, ByVal rayColorType As RayColorTypeEnum)

        Select Case rayColorType
            Case RayColorTypeEnum.TrisColor

                sw.WriteLine( _
                Format(myray.Coordinate.C(0), "0.000E+00") & " " & _
                Format(myray.Coordinate.C(1), "0.000E+00") & " " & _
                Format(myray.Coordinate.C(2), "0.000E+00") & " " & _
                Format(myray.Direction.C(0), "0.000E+00") & " " & _
                Format(myray.Direction.C(1), "0.000E+00") & " " & _
                Format(myray.Direction.C(2), "0.000E+00") & " " & _
                Format((myray.FluxX * ScaleFactor), "0.000E+00") & " " & _
                Format((myray.FluxY * ScaleFactor), "0.000E+00") & " " & _
                Format((myray.FluxZ * ScaleFactor), "0.000E+00"))

            Case Else

                sw.WriteLine( _
                                Format(myray.Coordinate.C(0), "0.000E+00") & " " & _
                                Format(myray.Coordinate.C(1), "0.000E+00") & " " & _
                                Format(myray.Coordinate.C(2), "0.000E+00") & " " & _
                                Format(myray.Direction.C(0), "0.000E+00") & " " & _
                                Format(myray.Direction.C(1), "0.000E+00") & " " & _
                                Format(myray.Direction.C(2), "0.000E+00") & " " & _
                                Format((myray.FluxY * ScaleFactor), "0.000E+00"))

        End Select


    End Sub

#End Region

End Class
