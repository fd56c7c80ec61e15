' Writes the ray set through the shared generic binary writer under its own file-type code.
Option Strict On
Option Explicit On

Imports RADIANT.Common.cBaseAsyncProgressReporter

Public Class RayWriterFRED
     Inherits RayWriterBase

     Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

       Const FileType As Integer = 7687546

       WriteRayFileGenericBinary(FileType, raySetSource)

     End Sub
   End Class
