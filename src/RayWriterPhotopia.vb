''' <summary>
''' Writes binary rays, as used in the imager software "Photopia".
''' </summary>
''' <remarks></remarks>
Public Class RayWriterPhotopia
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Every color type gets the same first argument and -1. The source's ray color type is not
    ''' checked here.
    ''' </summary>
    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)
        'can I just always write TrisY?
        WriteRayFileGenericBinary(7687546, raySetSource, -1)

    End Sub

End Class
