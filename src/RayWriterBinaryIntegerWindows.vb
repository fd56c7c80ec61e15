' Converts a ray set into an integer ray file in the writer's little-endian order, in two passes.
' protWriteRayFile streams every ray into a temporary generic binary file while tracking the
' largest absolute coordinate and flux, and sets the class-level conversion factors from them.
' CovertToIntegerFormat then reparses the temporary header at fixed offsets, writes a header of
' length-prefixed strings, and stores each ray as scaled Int32 and Int16 values. The temporary
' file is always deleted, and mRayGenSuccessful is set here only after a conversion that finished
' without cancellation.
Option Strict On
Option Explicit On

Imports RadiantCommon
Imports RADIANT.Common
Imports RADIANT.Common.cBaseAsyncProgressReporter
Imports System.IO

Public Class RayWriterBinaryIntegerWindows
  Inherits RayWriterBase

  Public Event RayStatusEventConversion(ByVal sender As Object, ByVal e As RayStatusEventArg)

  ''' <summary>
  ''' Set in protWriteRayFile and read by CovertToIntegerFormat; a stored integer is the real value
  ''' divided by its factor.
  ''' </summary>
  Dim ConvFactorDir As Double
  Dim ConvFactorPos As Double
  Dim ConvFactorInt As Double

  Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

    Const FileType As Integer = 64875694

    Dim TempFileName As String = My.Computer.FileSystem.GetTempFileName()

    Dim SourceFile As FileStream = New FileStream(TempFileName, FileMode.Create)
    Dim TempWriter As BinaryWriter = New BinaryWriter(SourceFile)

    WriteHeaderGenericBinary(TempWriter, FileType, raySetSource.RaySetInfo)

    Dim newRay As Ray = Nothing
    Dim Total As Double
    Dim MaxCoord As Double = 0
    Dim MaxFlux As Double = 0

    ' Stops when GetNextRay returns Nothing or a cancel is requested; the maxima gathered here set
    ' the scale of every stored integer.
    Do
      newRay = raySetSource.GetNextRay()
      If newRay IsNot Nothing Then

        Total += newRay.FluxY
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.X))
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.Y))
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.Z))

        If raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.TrisColor Then
          MaxFlux = Math.Max(MaxFlux, newRay.FluxX)
          MaxFlux = Math.Max(MaxFlux, newRay.FluxY)
          MaxFlux = Math.Max(MaxFlux, newRay.FluxZ)
        ElseIf raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.TrisY OrElse raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.Spectral Then
          MaxFlux = Math.Max(MaxFlux, newRay.FluxY)
        ElseIf raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.TrisX Then
          MaxFlux = Math.Max(MaxFlux, newRay.FluxX)
        ElseIf raySetSource.RaySetInfo.rayColorType = RayEngine.RayColorTypeEnum.TrisZ Then
          MaxFlux = Math.Max(MaxFlux, newRay.FluxZ)
        End If

        WriteGenericRayBinary(TempWriter, newRay, raySetSource.RaySetInfo.rayColorType)

      End If
    Loop Until newRay IsNot Nothing = False Or mCancelRequested

    ' The header is rewritten at offset 0 after the full pass, and only if not cancelled, since a
    ' cancelled file is discarded.
    If mCancelRequested = False Then
      SourceFile.Position = 0
      WriteHeaderGenericBinary(TempWriter, FileType, raySetSource.RaySetInfo)
    End If

    TempWriter.Close()
    SourceFile.Close()

    ' ±1 maps to ±2147483637, the largest coordinate maps to ±2147483637, and the largest flux
    ' maps to 32757; e.g. MaxFlux 2 stores a flux of 1 as about 16378.
    ConvFactorDir = 1 / 2147483637.0
    ConvFactorPos = MaxCoord / (2147483637.0 * 1)
    ConvFactorInt = MaxFlux / (32757 * 1)

    ' The flag is set only after the conversion returns; a cancel or an exception leaves it
    ' unchanged, and the temporary file is deleted either way.
    Try
      If mCancelRequested = False Then
        CovertToIntegerFormat(TempFileName, raySetSource.RaySetInfo.rayColorType, raySetSource.RaySetInfo.sourceRSMFileName)

        mRayGenSuccessful = True
      End If
    Finally
      File.Delete(TempFileName)
    End Try

  End Sub

  ''' <summary>
  ''' Reads the temporary file back and writes mOutputFileName using the factors that were already
  ''' set.
  ''' </summary>
  Private Sub CovertToIntegerFormat(ByVal TempFileName As String, ByVal rayColorType As RayEngine.RayColorTypeEnum, ByVal sourceRSMFileName As String)

    Dim SourceFile As FileStream = New FileStream(TempFileName, FileMode.Open)
    Dim SourceReader As BinaryReader = New BinaryReader(SourceFile)

    Dim TargetFile As FileStream = New FileStream(mOutputFileName, FileMode.Create)
    Dim TargetWriter As BinaryWriter = New BinaryWriter(TargetFile)

    Dim aStatusForm As StatusForm = Nothing
    Try

    Dim SourceFileType As Integer = SourceReader.ReadInt32

    Dim PosX As Single, PosY As Single, PosZ As Single
    Dim DirX As Single, DirY As Single, DirZ As Single
    Dim FluxX As Single, FluxY As Single, FluxZ As Single

    Dim NTotal As UInt32 = SourceReader.ReadUInt32()
    Dim SphereAngle As String = SourceReader.ReadString()

    ' Same fixed layout as written: singles and Int32 fields from 108 to 207, with four singles
    ' skipped at 176, so the ray records are read starting at byte 208.
    SourceReader.BaseStream.Seek(108, SeekOrigin.Begin)   ' seek to the position right before Energy

    Dim dblEnergy As Single = SourceReader.ReadSingle()  '108
    Dim dblMaxFlux As Single = SourceReader.ReadSingle()  '112

    Dim dblXMin1 As Single = SourceReader.ReadSingle()  '116
    Dim dblXMax1 As Single = SourceReader.ReadSingle()
    Dim dblYMin1 As Single = SourceReader.ReadSingle()
    Dim dblYMax1 As Single = SourceReader.ReadSingle()
    Dim dblPosBinMax As Single = SourceReader.ReadSingle()

    Dim nDirBins1 As Integer = SourceReader.ReadInt32()

    Dim dblReflAmp As Single = SourceReader.ReadSingle()
    Dim dblSumReflAmp As Single = SourceReader.ReadSingle()
    Dim dblRayTraceEff As Single = SourceReader.ReadSingle()
    Dim dblReflAmpX As Single = SourceReader.ReadSingle()
    Dim dblReflAmpY As Single = SourceReader.ReadSingle()
    Dim dblReflAmpZ As Single = SourceReader.ReadSingle()

    Dim dblXMinRad4 As Single = SourceReader.ReadSingle()
    Dim dblXMaxRad4 As Single = SourceReader.ReadSingle()
    Dim dblYMinRad4 As Single = SourceReader.ReadSingle()

    For i As Integer = 0 To 3
      SourceReader.ReadSingle()
    Next i

    Dim tempType As Integer = SourceReader.ReadInt32()
    Dim rtype As RayEngine.RayColorTypeEnum = CType(tempType, RayEngine.RayColorTypeEnum)

    Dim NRays1 As Integer = SourceReader.ReadInt32()

    Dim NRays2 As Integer = SourceReader.ReadInt32()

    Dim nDirBins2 As Integer

    ' Runs exactly once.
    For X As Integer = 3 To 3
      nDirBins2 = SourceReader.ReadInt32()
    Next

    ' BinaryWriter.Write(String) puts a length prefix before the UTF-8 bytes, so this field goes
    ' out as one length byte, 10, followed by 10 characters; every string field below is prefixed
    ' the same way.
    TargetWriter.Write("64875694".PadRight(10))

    Dim sourceRSMCharArray() As Char = sourceRSMFileName.ToCharArray()
    Dim numCharacters As Integer
    Dim RSMCharArray() As Char

    ' Flip any unicode characters to later versions don't complain
    Dim specialCharIndex As Integer
    For specialCharIndex = 0 To sourceRSMCharArray.GetUpperBound(0)
      ' Replacing non-ASCII characters with "x" keeps the character count equal to the byte count.
      If AscW(sourceRSMCharArray(specialCharIndex)) > 127 Then
        sourceRSMCharArray(specialCharIndex) = Convert.ToChar("x")
      End If
    Next

    ' Written raw through Write(Char()) with no length prefix: always 100 characters, cut if
    ' longer and NUL-filled by ReDim if shorter.
    numCharacters = Math.Min(100, sourceRSMCharArray.Length)
    ReDim RSMCharArray(99)
    Array.Copy(sourceRSMCharArray, RSMCharArray, numCharacters)
    TargetWriter.Write(RSMCharArray)

    Dim formattedValue As String = Format(dblXMax1, "##########.0000").PadLeft(11)
    ' "##########.0000" has no required integer digit, so 0.5 prints as ".5000" before padding to
    ' 11.
    TargetWriter.Write(Format(dblXMax1, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblYMin1, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblYMax1, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblPosBinMax, "##########.0000").PadLeft(11))
    ' The whole number is written, since PadRight(1) never shortens.
    TargetWriter.Write(nDirBins1.ToString.PadRight(1))
    TargetWriter.Write(Format(dblReflAmp, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblSumReflAmp, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblRayTraceEff, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblReflAmpX, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblReflAmpY, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblReflAmpZ, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblXMinRad4, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblXMaxRad4, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblYMinRad4, "##########.0000").PadLeft(11))
    ' Count, maximum flux and energy come after the reflection fields here, in a different order
    ' than they were read.
    TargetWriter.Write(NTotal.ToString.PadRight(10))
    TargetWriter.Write(Format(dblMaxFlux, "##########.0000").PadLeft(11))
    TargetWriter.Write(Format(dblEnergy, "##########.0000").PadLeft(11))

    ' Conversion factor for probabilities
    TargetWriter.Write(Format(ConvFactorPos, "Scientific").PadLeft(11))
    TargetWriter.Write(Format(ConvFactorDir, "Scientific").PadLeft(11))
    TargetWriter.Write(Format(ConvFactorInt, "Scientific").PadLeft(11))
    ' fake things as we don't write this info
    TargetWriter.Write(Format(0, "##########.0000").PadLeft(12))
    TargetWriter.Write("User Name".PadRight(25))
    TargetWriter.Write(Format(Now, "MM/dd/yy").PadRight(9))
    ' Str adds a leading space to non-negative numbers before padding to 12.
    TargetWriter.Write(Str(rtype).PadLeft(12))
    TargetWriter.Write(Str(NRays1).PadLeft(12))
    TargetWriter.Write(Str(NRays2).PadLeft(12))
    TargetWriter.Write(" ".PadRight(12))
    TargetWriter.Write(" ".PadRight(12))

    aStatusForm = New StatusForm
    aStatusForm.UpdateStatusAll("Converting to integer format...", GetTrisString(rayColorType), 0, CInt(NTotal), 0)

    ' File itself in integer format

    For k As Long = 0 To NTotal - 1

      ' k is Long and NTotal - 1 evaluates as Long, so an NTotal of 0 gives no iterations;
      ' progress is refreshed every 5000 rays.
      If k Mod 5000 = 0 Then
        aStatusForm.UpdateStatusProgress(0, CInt(NTotal), CInt(k))
      End If

      PosX = SourceReader.ReadSingle()
      ' CInt rounds halves to even with no clamping; coordinates within MaxCoord land within
      ' ±2147483637.
      TargetWriter.Write(CInt(PosX / ConvFactorPos))

      PosY = SourceReader.ReadSingle()
      TargetWriter.Write(CInt(PosY / ConvFactorPos))

      PosZ = SourceReader.ReadSingle()
      TargetWriter.Write(CInt(PosZ / ConvFactorPos))

      DirX = SourceReader.ReadSingle()
      TargetWriter.Write(CInt(DirX / ConvFactorDir))

      DirY = SourceReader.ReadSingle()
      TargetWriter.Write(CInt(DirY / ConvFactorDir))

      DirZ = SourceReader.ReadSingle()
      TargetWriter.Write(CInt(DirZ / ConvFactorDir))

      ' Add in the flux information
      Select Case rayColorType
        ' Single-channel types write one scaled Short, 2 bytes, with no padding.
        Case RayEngine.RayColorTypeEnum.TrisY
          FluxY = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxY / ConvFactorInt))

        Case RayEngine.RayColorTypeEnum.TrisX
          FluxX = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxX / ConvFactorInt))

        Case RayEngine.RayColorTypeEnum.TrisZ
          FluxZ = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxZ / ConvFactorInt))

        ' Three scaled Shorts, 6 bytes per ray.
        Case RayEngine.RayColorTypeEnum.TrisColor
          FluxX = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxX / ConvFactorInt))

          FluxY = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxY / ConvFactorInt))

          FluxZ = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxZ / ConvFactorInt))

        Case RayEngine.RayColorTypeEnum.Spectral
          FluxY = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(FluxY / ConvFactorInt))

          ' The second Spectral value reuses dblXMin1 and is written as a rounded Short without
          ' ConvFactorInt.
          dblXMin1 = SourceReader.ReadSingle()
          TargetWriter.Write(CShort(dblXMin1))
      End Select
    Next k
    Finally
    ' Closes the status form and both files whether the conversion finished or threw.
    If aStatusForm IsNot Nothing Then aStatusForm.Close()

    ' Close the files

    SourceReader.Close()
    SourceFile.Close()
    TargetWriter.Close()
    TargetFile.Close()
    End Try

  End Sub

End Class
