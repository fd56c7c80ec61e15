''' <summary>
''' Writes the ray set as a text file: a short header of keyword lines, then one line per ray
''' through the base class's WriteGenericRayASCII. The Try/Finally closes the writer even when a ray
''' write throws, but in that case the success flag is not set.
''' </summary>
Public Class RayWriterSpecter
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim myRay As RadiantCommon.Ray
        Dim sw As System.IO.StreamWriter = Nothing

        sw = New System.IO.StreamWriter(mOutputFileName, False)
        Try
        WriteHeader(sw, raySetSource.RaySetInfo)

        'Loop through each ray and get myRay parameters
        Do
            myRay = raySetSource.GetNextRay
            If myRay IsNot Nothing Then
                WriteGenericRayASCII(sw, myRay, raySetSource.RaySetInfo.rayColorType)
            End If
        Loop While myRay IsNot Nothing And mCancelRequested = False

        Finally
        'Close all files
        sw.Close()
        End Try

        'Show successful Ray Generation
        mRayGenSuccessful = True

    End Sub

    Private Sub WriteHeader(ByVal sw As System.IO.StreamWriter, ByVal raySetInfo As cRaySetInfo)

        sw.WriteLine("Rayset")
        sw.WriteLine("Name " & raySetInfo.sourceRSMFileName)            'maybe don't need name
        sw.WriteLine("ColorModel BW")
        ' The flux is written with four decimals and padded to 12 characters.
        sw.WriteLine("NormalFlux " & Format(raySetInfo.raySetFlux, "0.0000").PadLeft(12))

        ' The ray count comes from the ray set info, not from counting the rays actually written.
        sw.WriteLine("RayNumber " & raySetInfo.actualRayCount.ToString)

        sw.WriteLine("Rays")

    End Sub

End Class
