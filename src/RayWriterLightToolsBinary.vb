' Exports a ray set as a binary file made of a header from WriteHeader, the rays written by
' WriteGenericRayBinary, and the LTRFEND trailer. When the run was not cancelled, the stream is
' rewound and the header is written again over the first one. That way the header reflects
' raySetInfo as it stands after all rays have been read.
Imports RadiantCommon
Imports RayEngine
Imports System.IO

Public Class RayWriterLightToolsBinary
    Inherits RayWriterBase

#Region " Public Methods "

    Public Sub New()

    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        Dim writeStream1 As FileStream
        Dim bWriter As BinaryWriter


        writeStream1 = New FileStream(mOutputFileName, FileMode.Create)
        Try
        bWriter = New System.IO.BinaryWriter(writeStream1)

        WriteHeader(bWriter, raySetSource.RaySetInfo)

        Dim aRay As Ray

        Do
            aRay = raySetSource.GetNextRay

            If Not aRay Is Nothing Then
                WriteGenericRayBinary(bWriter, aRay, raySetSource.RaySetInfo.rayColorType)
            End If


        Loop While Not aRay Is Nothing And Not mCancelRequested

        ''Write Trailer
        bWriter.Write("LTRFEND".ToCharArray())

        ' The header holds only characters, integers and Singles, and their count depends on
        ' rayColorType alone. So rewriting at position 0 replaces the old header and leaves the
        ' ray data untouched.
        If Not mCancelRequested Then
            writeStream1.Position = 0
            WriteHeader(bWriter, raySetSource.RaySetInfo)
        End If

        Finally
            writeStream1.Close()
        End Try

        mRayGenSuccessful = True

    End Sub

#End Region

#Region " Private Methods "

    Private Sub WriteHeader(ByVal bw As BinaryWriter, ByVal raySetInfo As cRaySetInfo)
        ' The flux is scaled as in the text writer: watts over Y when both totals are positive,
        ' otherwise 1. The scaled flux is the last value in the header.
        Dim incrementalColorConversion As Single = 1.0
        bw.Write("LTRF".ToCharArray())
        bw.Write(2)
        bw.Write(0)
        If raySetInfo.integratedSpectrumTotalWatts > 0 And raySetInfo.integratedSpectrumTrisY > 0 Then
            incrementalColorConversion = raySetInfo.integratedSpectrumTotalWatts / raySetInfo.integratedSpectrumTrisY
        End If
        ' The data type code is 0 for spectral sets or a radiant source model, and 1 otherwise.
        If raySetInfo.rayColorType = RayColorTypeEnum.Spectral Or gSourceModel.SourceInfo.SpectralType = SpectralResponseType.Radiant Then
            bw.Write(0)
        Else
            bw.Write(1)
        End If
        bw.Write(0) '  data origin
        ' Only the five listed color types write a code. Any other type writes nothing here, which
        ' makes the header four bytes shorter.
        Select Case raySetInfo.rayColorType
            Case RayColorTypeEnum.Spectral
                bw.Write(2)
            Case RayColorTypeEnum.TrisColor
                bw.Write(1)
            Case RayColorTypeEnum.TrisX
                bw.Write(3)
            Case RayColorTypeEnum.TrisY
                bw.Write(0)
            Case RayColorTypeEnum.TrisZ
                bw.Write(4)
        End Select

        Select Case raySetInfo.distanceUnit
            Case DistanceUnitType.Centimeters
                bw.Write(2)
            Case DistanceUnitType.Feet
                bw.Write(5)
            Case DistanceUnitType.Inches
                bw.Write(4)
            Case DistanceUnitType.Meters
                bw.Write(3)
            Case DistanceUnitType.Micrometers
                bw.Write(6)
            Case DistanceUnitType.Millimeters
                bw.Write(1)
            Case Else
                bw.Write(0) ''Model Units
        End Select
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(0.0F)
        bw.Write(raySetInfo.raySetFlux * incrementalColorConversion)
    End Sub

#End Region

End Class
