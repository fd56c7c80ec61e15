' Exports a ray set in the same text layout as RayWriterLightTools, but with a shorter header.
' That header has no LT_RDF_VERSION, LT_COLOR_INFO or LT_LENGTH_UNITS lines, and the flux is not
' scaled by the spectrum totals. protWriteRayFile writes the header, streams rays through
' WriteGenericRayASCII until the source ends or cancellation is requested, and closes with
' LT_ENDOFDATA.
Imports RadiantCommon
Imports RayEngine
Imports System.IO

Public Class RayWriterLightTools62
    Inherits RayWriterBase

#Region " Public Methods "


    Public Sub New()

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

        Dim aRay As Ray
        Dim sWriter As System.IO.StreamWriter = Nothing

        sWriter = New System.IO.StreamWriter(mOutputFileName, False)
        Try

        WriteHeader(sWriter, raySetSource.RaySetInfo)

        ' GetNextRay returning Nothing ends the loop. The cancel flag is checked after each ray,
        ' so rays already written stay in the file.
        Do

            aRay = raySetSource.GetNextRay()

            If Not aRay Is Nothing Then
                WriteGenericRayASCII(sWriter, aRay, raySetSource.RaySetInfo.rayColorType)
            End If


        Loop While Not aRay Is Nothing And Not mCancelRequested

        ' The end marker is written after a cancel too. Only an exception skips it, and in that
        ' case mRayGenSuccessful below is not set either.
        sWriter.WriteLine("LT_ENDOFDATA")

        Finally
            sWriter.Close()
        End Try

        mRayGenSuccessful = True

    End Sub

#End Region

#Region " Private Methods "

    Private Sub WriteHeader(ByVal sw As StreamWriter, ByVal raySetInfo As cRaySetInfo)
        ' This value never changes in this method, so LT_RADIANT_FLUX carries raySetFlux
        ' unchanged; for example, 100 is written as '    100.0000'.
        Dim incrementalColorConversion As Single = 1.0

        sw.WriteLine("# MelroLia RayGenerator Version 8.1")
        sw.WriteLine("# LightTools 6.2 or earlier")
        sw.WriteLine("# Ray Data Export File " & raySetInfo.sourceRSMFileName)
        sw.WriteLine("# NbrRays Requested: " & raySetInfo.requestedRayCount.ToString & ",  NbrRays Generated: " & raySetInfo.actualRayCount.ToString)

        ' Angles use four decimals padded to eight characters. The Polar labels come from the
        ' azimuthX fields and the Azimuth labels from the inclination fields.
        sw.WriteLine( _
                 "# Angular Range " & _
                 "PolarBeg: " & Format(raySetInfo.azimuthXBegDeg, "0.0000").PadLeft(8) & ", " & _
                 "PolarEnd: " & Format(raySetInfo.azimuthXEndDeg, "0.0000").PadLeft(8) & ", " & _
                 "AzimuthBeg: " & Format(raySetInfo.inclinationBegDeg, "0.0000").PadLeft(8) & ", " & _
                 "AzimuthEnd: " & Format(raySetInfo.inclinationEndDeg, "0.0000").PadLeft(8) _
                 )

        sw.WriteLine( _
             "# Rotation " & _
             "AboutX " & Format(raySetInfo.sourceRotation.C(0), "0.0000").PadLeft(8) & ", " & _
             "AboutY " & Format(raySetInfo.sourceRotation.C(1), "0.0000").PadLeft(8) & ", " & _
             "AboutZ " & Format(raySetInfo.sourceRotation.C(2), "0.0000").PadLeft(8) _
             )

        sw.WriteLine( _
             "# Translation " & _
             "X " & Format(raySetInfo.sourceTranslation.C(0), "0.0000").PadLeft(8) & ", " & _
             "Y " & Format(raySetInfo.sourceTranslation.C(1), "0.0000").PadLeft(8) & ", " & _
             "Z " & Format(raySetInfo.sourceTranslation.C(2), "0.0000").PadLeft(8) _
             )


        sw.WriteLine( _
             "# Scale " & _
             "X " & Format(raySetInfo.sourceScale.C(0), "0.0000").PadLeft(8) & ", " & _
             "Y " & Format(raySetInfo.sourceScale.C(1), "0.0000").PadLeft(8) & ", " & _
             "Z " & Format(raySetInfo.sourceScale.C(2), "0.0000").PadLeft(8) _
             )

        ' The value written is the reciprocal of the factor UOM returns for the distance unit.
        sw.WriteLine("# Conversion Factor From Meters " & Format(1.0F / UOM.GetDistanceConversionFactor(raySetInfo.distanceUnit), "0.0000").PadLeft(8))


        sw.WriteLine("DATANAME: RadiantSource")

        ' Spectral ray sets are always declared RADIANT_POWER here, whatever the source model's
        ' spectral type. Other sets follow that type.
        If raySetInfo.rayColorType = RayColorTypeEnum.Spectral Or gSourceModel.SourceInfo.SpectralType = SpectralResponseType.Radiant Then
            sw.WriteLine("LT_DATATYPE: RADIANT_POWER")
        Else
            sw.WriteLine("LT_DATATYPE: LUMINOUS_FLUX")
        End If
        sw.WriteLine("LT_FAR_FIELD_DATA: NO")
        sw.WriteLine("LT_DATA_ORIGIN:              0              0              0")
        sw.WriteLine("LT_RADIANT_FLUX: " & Format(raySetInfo.raySetFlux * incrementalColorConversion, "0.0000").PadLeft(12))

        sw.WriteLine("LT_STARTOFDATA")
    End Sub

#End Region

End Class
