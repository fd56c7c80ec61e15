' Writes the ray set as text: a RayType line chosen by color type, a SpectralResponse line, then
' one entry per ray from WriteGenericRayASCII until the source runs out or a cancel is requested.
Option Strict On
Option Explicit On

Imports RadiantCommon
Imports RADIANT.Common
Imports RADIANT.Common.cBaseAsyncProgressReporter
Imports System.IO

Public Class RayWriterGenericASCII
     Inherits RayWriterBase

     Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

       Dim writer As StreamWriter = Nothing
       Dim newRay As Ray

       writer = New StreamWriter(mOutputFileName, False)
       Try

       ' A color type outside these five writes no RayType line.
       Select Case raySetSource.RaySetInfo.rayColorType

         Case RayEngine.RayColorTypeEnum.TrisX
           writer.WriteLine("RayType: 3")
         Case RayEngine.RayColorTypeEnum.TrisY
           writer.WriteLine("RayType: 0")
         Case RayEngine.RayColorTypeEnum.TrisZ
           writer.WriteLine("RayType: 4")
         Case RayEngine.RayColorTypeEnum.TrisColor
           writer.WriteLine("RayType: 1")
         Case RayEngine.RayColorTypeEnum.Spectral
           writer.WriteLine("RayType: 2")

       End Select

       ' Spectral sets always report 0; other types write the numeric value of spectralType.
       If raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.Spectral Then
         writer.WriteLine("SpectralResponse: 0")
       Else
         writer.WriteLine("SpectralResponse: " + CInt(raySetSource.RaySetInfo.spectralType).ToString)
       End If

       Do
         newRay = raySetSource.GetNextRay()
         If newRay IsNot Nothing Then
           WriteGenericRayASCII(writer, newRay, raySetSource.RaySetInfo.rayColorType)
         End If
       Loop Until newRay IsNot Nothing = False Or mCancelRequested

       Finally
         writer.Close()
       End Try

       ' Reached after the file is closed, whether the loop ended because the rays ran out or
       ' because of a cancel.
       mRayGenSuccessful = True

     End Sub

End Class
