' Exports a ray set as a LightTools-style text file. The file starts with '#' comment lines
' describing the source. Keyword lines then give the data type, color info, length units and total
' flux, followed by one line per ray between LT_STARTOFDATA and LT_ENDOFDATA. protWriteRayFile
' calls WriteHeader, streams rays through WriteGenericRayASCII until the source is exhausted or
' cancellation is requested, and then writes the end marker.
Imports RadiantCommon
Imports RayEngine
Imports System.IO

Public Class RayWriterLightTools
    Inherits RayWriterBase

    Public Sub New()

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim aRay As Ray
        Dim sWriter As System.IO.StreamWriter = Nothing

        sWriter = New System.IO.StreamWriter(mOutputFileName, False)
        Try

        WriteHeader(sWriter, raySetSource.RaySetInfo)

        ' The loop ends when GetNextRay returns Nothing. The cancel flag is checked after each
        ' ray, so a cancel keeps the rays already written in the file.
        Do

            aRay = raySetSource.GetNextRay

            If Not aRay Is Nothing Then
                WriteGenericRayASCII(sWriter, aRay, raySetSource.RaySetInfo.rayColorType)
            End If


        Loop While Not aRay Is Nothing And Not mCancelRequested

        ' The end marker is written after a cancel too, since cancelling only stops the loop; only
        ' an exception skips it.
        sWriter.WriteLine("LT_ENDOFDATA")

        Finally
            sWriter.Close()
        End Try

        ' The flag is set only when no exception escaped the Try, and this includes a cancelled
        ' run.
        mRayGenSuccessful = True

    End Sub

    ''' <summary>
    ''' The header comes only from raySetInfo, plus the global source model's spectral type, which
    ''' picks the LT_DATATYPE line.
    ''' </summary>
    Private Sub WriteHeader(ByVal sw As StreamWriter, ByVal raySetInfo As cRaySetInfo)
        Dim incrementalColorConversion As Single = 1.0

        sw.WriteLine("# MelroLia RayGenerator Version 9")
        sw.WriteLine("# LightTools 7.0")
        sw.WriteLine("# Ray Data Export File " & raySetInfo.sourceRSMFileName)
        sw.WriteLine("# NbrRays Requested: " & raySetInfo.requestedRayCount.ToString & ",  NbrRays Generated: " & raySetInfo.actualRayCount.ToString)
        ' Each angle is formatted with four decimals and padded to eight characters, so 45 becomes
        ' ' 45.0000'. The Polar labels take the azimuthX fields and the Azimuth labels take the
        ' inclination fields.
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

        ' The value written is the reciprocal of the factor UOM returns for the set's distance
        ' unit.
        sw.WriteLine("# Conversion Factor From Meters " & Format(1.0F / UOM.GetDistanceConversionFactor(raySetInfo.distanceUnit), "0.0000").PadLeft(8))

        sw.WriteLine("LT_RDF_VERSION: 2.0")
        sw.WriteLine("DATANAME: RadiantSource")

        If gSourceModel.SourceInfo.SpectralType = SpectralResponseType.Radiant Then
            sw.WriteLine("LT_DATATYPE: RADIANT_POWER")
        Else
            sw.WriteLine("LT_DATATYPE: LUMINOUS_FLUX")
        End If

        ' Only these five color types produce an LT_COLOR_INFO line; any other value leaves the
        ' line out.
        Select Case raySetInfo.rayColorType
            Case RayColorTypeEnum.Spectral
                sw.WriteLine("LT_COLOR_INFO: WAVELENGTH")
            Case RayColorTypeEnum.TrisColor
                sw.WriteLine("LT_COLOR_INFO: TRISTIMULUS_XYZ")
            Case RayColorTypeEnum.TrisX
                sw.WriteLine("LT_COLOR_INFO: TRISTIMULUS_X")
            Case RayColorTypeEnum.TrisY
                sw.WriteLine("LT_COLOR_INFO: TRISTIMULUS_Y")
            Case RayColorTypeEnum.TrisZ
                sw.WriteLine("LT_COLOR_INFO: TRISTIMULUS_Z")
        End Select
        ' When both integrated spectrum totals are positive, the flux written below is scaled by
        ' watts per Y. For 2 W and a Y total of 4 the factor is 0.5, so a set flux of 100 is
        ' written as 50.0000. Otherwise the factor stays 1.
        If raySetInfo.integratedSpectrumTotalWatts > 0 And raySetInfo.integratedSpectrumTrisY > 0 Then
            incrementalColorConversion = raySetInfo.integratedSpectrumTotalWatts / raySetInfo.integratedSpectrumTrisY

        End If
        sw.WriteLine("LT_FAR_FIELD_DATA: NO")
        ' Any unit type not listed here falls through to MODEL.
        If raySetInfo.distanceUnit = DistanceUnitType.Centimeters Then
            sw.WriteLine("LT_LENGTH_UNITS: CENTIMETERS")
        ElseIf raySetInfo.distanceUnit = DistanceUnitType.Feet Then
            sw.WriteLine("LT_LENGTH_UNITS: FEET")
        ElseIf raySetInfo.distanceUnit = DistanceUnitType.Inches Then
            sw.WriteLine("LT_LENGTH_UNITS: INCHES")
        ElseIf raySetInfo.distanceUnit = DistanceUnitType.Meters Then
            sw.WriteLine("LT_LENGTH_UNITS: METERS")
        ElseIf raySetInfo.distanceUnit = DistanceUnitType.Micrometers Then
            sw.WriteLine("LT_LENGTH_UNITS: MICROMETERS")
        ElseIf raySetInfo.distanceUnit = DistanceUnitType.Millimeters Then
            sw.WriteLine("LT_LENGTH_UNITS: MILLIMETERS")
        Else
            sw.WriteLine("LT_LENGTH_UNITS: MODEL")
        End If
        sw.WriteLine("LT_DATA_ORIGIN:              0              0              0")
        sw.WriteLine("LT_RADIANT_FLUX: " & Format(raySetInfo.raySetFlux * incrementalColorConversion, "0.0000").PadLeft(12))

        sw.WriteLine("LT_STARTOFDATA")
    End Sub

End Class
