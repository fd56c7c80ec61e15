''' <summary>
''' Writes rays through the base generic binary routine, passing a fixed number and -1.
''' </summary>
Public Class RayWriterOptiCad
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        WriteRayFileGenericBinary(8675309, raySetSource, -1)
    End Sub

End Class
