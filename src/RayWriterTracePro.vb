''' <summary>
''' Writes the ray set as a TracePro text file. WriteHeader emits comment and description lines
''' built from the ray set info, then a column title line, and the loop appends one line per ray
''' through WriteGenericRayASCII. The writer is closed in Finally, while mRayGenSuccessful is set
''' only when the loop ends without an exception, including after a cancel.
''' </summary>
Public Class RayWriterTracePro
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

        sw.WriteLine("!! Source file: " & raySetInfo.sourceRSMFileName)
        sw.WriteLine("# NbrRays Requested: " & raySetInfo.requestedRayCount.ToString & _
                    ",  NbrRays Generated: " & raySetInfo.actualRayCount.ToString)

        ' Four- decimal values are each padded to 8 characters. The values under the Polar labels
        ' come from azimuthX, and those under the Azimuth labels come from inclination.
        sw.WriteLine("Angular Range PolarBeg: " & Format(raySetInfo.azimuthXBegDeg, "0.0000").PadLeft(8) & _
                    ", PolarEnd: " & Format(raySetInfo.azimuthXEndDeg, "0.0000").PadLeft(8) & _
                    ", AzimuthBeg: " & Format(raySetInfo.inclinationBegDeg, "0.0000").PadLeft(8) & _
                    ", AzimuthEnd: " & Format(raySetInfo.inclinationEndDeg, "0.0000").PadLeft(8))

        sw.WriteLine("Rotation AboutX " & Format(raySetInfo.sourceRotation.C(0), "0.0000").PadLeft(8) & _
                     ", AboutY " & Format(raySetInfo.sourceRotation.C(1), "0.0000").PadLeft(8) & _
                     ", AboutZ " & Format(raySetInfo.sourceRotation.C(2), "0.0000").PadLeft(8))

        sw.WriteLine("Translation X " & Format(raySetInfo.sourceTranslation.C(0), "0.0000").PadLeft(8) & _
                     ", Y " & Format(raySetInfo.sourceTranslation.C(1), "0.0000").PadLeft(8) & _
                     ", Z " & Format(raySetInfo.sourceTranslation.C(2), "0.0000").PadLeft(8))

        sw.WriteLine("Scale X " & Format(raySetInfo.sourceScale.C(0), "0.0000").PadLeft(8) & _
                     ", Y " & Format(raySetInfo.sourceScale.C(1), "0.0000").PadLeft(8) & _
                     ", Z " & Format(raySetInfo.sourceScale.C(2), "0.0000").PadLeft(8))

        ' Written as 1 divided by the factor that UOM returns for the distance unit. For example,
        ' a factor of 0.0254 prints as 39.3701.
        sw.WriteLine("Conversion Factor From Meters " & Format(1 / RadiantCommon.UOM.GetDistanceConversionFactor(raySetInfo.distanceUnit), "0.0000").PadLeft(8))

        ' The columns are named in the order that WriteGenericRayASCII is expected to write them.
        sw.WriteLine("X Pos Y Pos Z Pos X Vec Y Vec Z Vec Inc Flux")

    End Sub

End Class
