''' <summary>
''' Writes the ray set through the base class's generic binary writer with wavelengths scaled by
''' 0.001. Only TrisY rays get their own format code.
''' </summary>
Public Class RayWriterALVANOR
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        WavelengthScaleFactor = 0.001       'always nm for ALVANOR

        If raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.TrisY Then
            'only Trisector has Y foot print
            WriteRayFileGenericBinary(8675309, raySetSource, -1)

        Else
            ' Every other color type, spectral included, shares this one code.
            WriteRayFileGenericBinary(1010, raySetSource, -1)

        End If

    End Sub

End Class
