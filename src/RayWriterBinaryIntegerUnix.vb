' Converts a ray set into a byte-reversed integer ray file in two passes. protWriteRayFile streams
' every ray into a temporary generic binary file, tracking the largest absolute coordinate and the
' largest flux, and then sets the three class-level conversion factors from those maxima.
' CovertToIntegerFormat must run after that because it reads those factors. It reparses the
' temporary header at fixed offsets, writes a NUL-terminated text header, and rescales each ray to
' Int32 and Int16 values with their bytes reversed. The temporary file is deleted in every case,
' and cancellation skips the conversion.
Option Strict On
Option Explicit On

Imports RadiantCommon
Imports RADIANT.Common
Imports RADIANT.Common.cBaseAsyncProgressReporter
Imports System.IO

Friend Class RayWriterBinaryIntegerUnix
  Inherits RayWriterBase

  Public Event RayStatusEventConversion(ByVal sender As Object, ByVal e As RayStatusEventArg)

  ''' <summary>
  ''' Scale factors set by protWriteRayFile and read by CovertToIntegerFormat: a stored integer is
  ''' the real value divided by its factor, so the real value is about integer times factor.
  ''' </summary>
  Dim ConvFactorDir As Double
  Dim ConvFactorPos As Double
  Dim ConvFactorInt As Double

  ''' <summary>
  ''' First pass: copies the source rays to a temporary file while measuring the ranges the integer
  ''' encoding needs, then hands off to the conversion.
  ''' </summary>
  Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

    ' The same code is also written as the text "64875694" at the start of the output header.
    Const FileType As Integer = 64875694

    Dim newRay As Ray

    Dim Total As Double
    Dim MaxCoord As Double = 0
    Dim MaxFlux As Double = 0

    ' GetTempFileName creates a unique empty file, which FileMode.Create then reopens for writing.
    Dim TempFileName As String = My.Computer.FileSystem.GetTempFileName()

    Dim sourceFile As FileStream = New FileStream(TempFileName, FileMode.Create)
    Dim tempWriter As BinaryWriter = New BinaryWriter(sourceFile)

    ' The header goes first so that ray records follow it; it is written a second time over the
    ' same bytes once all rays are in.
    WriteHeaderGenericBinary(tempWriter, FileType, raySetSource.RaySetInfo)

    ' Runs until GetNextRay returns Nothing or a cancel is requested; cancellation is only checked
    ' after each ray has been written.
    Do
      newRay = raySetSource.GetNextRay()
      If newRay IsNot Nothing Then

        Total += newRay.FluxY
        ' One maximum covers all three axes so a single position factor serves X, Y and Z; e.g.
        ' rays at (3,-8,1) and (5,2,-4) give MaxCoord 8.
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.X))
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.Y))
        MaxCoord = Math.Max(MaxCoord, Math.Abs(newRay.Coordinate.Z))

        ' Only the flux channels that get written for this color type count toward MaxFlux, and
        ' Spectral uses FluxY like TrisY; because MaxFlux starts at 0, negative fluxes never lower
        ' it.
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

        WriteGenericRayBinary(tempWriter, newRay, raySetSource.RaySetInfo.rayColorType)

      End If
    Loop Until newRay IsNot Nothing = False Or mCancelRequested

    ' Rewritten at offset 0 only after every ray has been read, so it sees RaySetInfo as it stands
    ' at the end of the pass; skipped on cancel because the file is discarded.
    If mCancelRequested = False Then
      sourceFile.Position = 0
      WriteHeaderGenericBinary(tempWriter, FileType, raySetSource.RaySetInfo)
    End If

    ' Closed before CovertToIntegerFormat reopens the same temporary file for reading.
    tempWriter.Close()
    sourceFile.Close()

    ' A direction component of ±1 maps to ±2147483637, just inside the Int32 range.
    ConvFactorDir = 1 / 2147483637.0
    ' The largest absolute coordinate maps to ±2147483637; e.g. MaxCoord 10 gives about 4.66e-9,
    ' and a coordinate of 5 becomes about 1073741818.
    ConvFactorPos = MaxCoord / (2147483637.0 * 1)
    ' The largest flux maps to 32757, inside the Short range; e.g. MaxFlux 2 makes a flux of 1
    ' store as about 16378.
    ConvFactorInt = MaxFlux / (32757 * 1)

    ' The delete runs even if the conversion throws; the exception then propagates and the success
    ' flag below is not reached.
    Try
      If mCancelRequested = False Then
        CovertToIntegerFormat(TempFileName, raySetSource.RaySetInfo.rayColorType, raySetSource.RaySetInfo.sourceRSMFileName)
      End If
    Finally
      File.Delete(TempFileName)
    End Try

    ' Success here depends only on whether a cancel was requested.
    mRayGenSuccessful = (Not mCancelRequested)

  End Sub

  ''' <summary>
  ''' Second pass: reads the temporary file and writes mOutputFileName, using the conversion factors
  ''' that protWriteRayFile has already set.
  ''' </summary>
  Private Sub CovertToIntegerFormat(ByVal TempFileName As String, ByVal rayColorType As RayEngine.RayColorTypeEnum, ByVal sourceRSMFileName As String)

    Dim SourceFile As FileStream = New FileStream(TempFileName, FileMode.Open)
    Dim SourceReader As BinaryReader = New BinaryReader(SourceFile)

    Dim TargetFile As FileStream = Nothing
    Dim TargetWriter As BinaryWriter = Nothing
    Dim aStatusForm As StatusForm = Nothing
    ' The target is opened inside the Try, so the Finally checks its writer and stream for Nothing
    ' before closing them.
    Try
    TargetFile = New FileStream(mOutputFileName, FileMode.Create)
    TargetWriter = New BinaryWriter(TargetFile)

    ' After the type, the count and a length-prefixed string, the reader jumps to absolute offset
    ' 108 whatever length that string had.
    Dim SourceFileType As Integer = SourceReader.ReadInt32

    Dim Total As Single

    Dim NTotal As UInt32 = SourceReader.ReadUInt32()
    Dim SphereAngle As String = SourceReader.ReadString()

    ' From 108 the reads follow fixed offsets: five singles to 135, an Int32 at 136, nine singles
    ' 140 to 175, four skipped singles 176 to 191, the color type at 192, ray counts at 196 and
    ' 200 and an Int32 at 204, so the first ray record is read at byte 208.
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

    ' The range 3 To 3 makes this loop body run exactly once.
    For X As Integer = 3 To 3
      nDirBins2 = SourceReader.ReadInt32()
    Next

    aStatusForm = New StatusForm
    aStatusForm.UpdateStatusAll("Converting to integer format...", GetTrisString(rayColorType), 0, CInt(NTotal), 0)

    ' Each WriteCString field is its text plus a NUL byte, and ASCII characters take one byte each
    ' under the writer's default UTF-8 encoding, so this padded code takes 10 bytes.
    WriteCString(TargetWriter, "64875694".PadRight(9))
    WriteCString(TargetWriter, NTotal.ToString.PadRight(9))

    Dim sourceRSMCharArray() As Char = sourceRSMFileName.ToCharArray()
    Dim numCharacters As Integer
    Dim RSMCharArray() As Char

    ' Flip any unicode characters to later versions don't complain
    For specialCharIndex As Integer = 0 To sourceRSMCharArray.GetUpperBound(0)
      ' Replacing non-ASCII characters with "x" keeps every character of the name at exactly one
      ' byte in the output.
      If AscW(sourceRSMCharArray(specialCharIndex)) > 127 Then
        sourceRSMCharArray(specialCharIndex) = Convert.ToChar("x")
      End If
    Next

    ' The name field is always 99 characters plus a terminator: longer names are cut to their
    ' first 99 characters, and shorter ones keep the NUL characters that ReDim leaves, e.g.
    ' "a.rsm" gives 5 letters and 94 NULs.
    numCharacters = Math.Min(99, sourceRSMCharArray.Length)
    ReDim RSMCharArray(98)
    Array.Copy(sourceRSMCharArray, RSMCharArray, numCharacters)
    WriteCString(TargetWriter, New String(RSMCharArray))

    ' Four decimals with at least one integer digit, left-padded to 11, e.g. 3.5 becomes "
    ' 3.5000" plus NUL, 12 bytes; wider values are not cut, so that field grows.
    WriteCString(TargetWriter, Format(dblEnergy, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblMaxFlux, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblXMax1, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblYMin1, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblYMax1, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblPosBinMax, "#########0.0000").PadLeft(11))
    ' Only the first character is written and no terminator follows, e.g. 12 writes just "1".
    WriteCStringNoTerm(TargetWriter, nDirBins1.ToString.PadRight(1), 1)
    WriteCString(TargetWriter, Format(dblReflAmp, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblSumReflAmp, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblRayTraceEff, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblReflAmpX, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblReflAmpY, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblReflAmpZ, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblXMinRad4, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblXMaxRad4, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, Format(dblYMinRad4, "#########0.0000").PadLeft(11))

    ' Conversion factor for probabilities
    WriteCString(TargetWriter, String.Format("{0:#.#######E+00}", ConvFactorPos).PadLeft(13))
    WriteCString(TargetWriter, String.Format("{0:#.#######E+00}", ConvFactorDir).PadLeft(13))
    WriteCString(TargetWriter, String.Format("{0:#.#######E+00}", ConvFactorInt).PadLeft(13))

    ' Day, month and four-digit year, 8 characters.
    WriteCString(TargetWriter, Format(Now, "ddMMyyyy").PadRight(8))
    WriteCString(TargetWriter, Format(0, "#########0.0000").PadLeft(11))
    WriteCString(TargetWriter, "User Name".PadRight(24))
    WriteCString(TargetWriter, Str(rtype).PadLeft(11))
    ' Str gives non-negative numbers a leading space, e.g. 500 becomes " 500" before padding to
    ' 11.
    WriteCString(TargetWriter, Str(NRays1).PadLeft(11))
    WriteCString(TargetWriter, Str(NRays2).PadLeft(11))
    WriteCString(TargetWriter, " ".PadRight(11))
    WriteCString(TargetWriter, "1234567890x".PadRight(11))

    ' File itself in integer format
    For k As Long = 0 To NTotal - 1

      ' Progress is refreshed only every 5000 rays.
      If k Mod 5000 = 0 Then
        aStatusForm.UpdateStatusProgress(0, CInt(NTotal), CInt(k))
      End If

      ' Each record is read as three position singles, three direction singles and then the flux
      ' singles for the color type, an order that must match what WriteGenericRayBinary wrote.
      ' Positions are clamped to the Int32 range before CInt, which rounds halves to even.
      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Math.Max(-2.147483648E9, Math.Min(2.147483647E9, Total / ConvFactorPos)))))

      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Math.Max(-2.147483648E9, Math.Min(2.147483647E9, Total / ConvFactorPos)))))

      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Math.Max(-2.147483648E9, Math.Min(2.147483647E9, Total / ConvFactorPos)))))

      ' Directions are not clamped; components within ±1 map to at most ±2147483637.
      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Total / ConvFactorDir)))

      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Total / ConvFactorDir)))

      Total = SourceReader.ReadSingle()
      TargetWriter.Write(FlipIntBytes(CInt(Total / ConvFactorDir)))

      ' Add in the flux information
      Select Case rayColorType
        ' Single-channel types write one scaled Short and then a zero Short, so each ray's flux
        ' area is 4 bytes; a zero reads the same in either byte order.
        Case RayEngine.RayColorTypeEnum.TrisY
          Total = SourceReader.ReadSingle()
          Dim fldata As Short = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
          TargetWriter.Write(CShort(0))
        Case RayEngine.RayColorTypeEnum.TrisX
          Total = SourceReader.ReadSingle()
          Dim fldata As Short = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
          TargetWriter.Write(CShort(0))
        Case RayEngine.RayColorTypeEnum.TrisZ
          Total = SourceReader.ReadSingle()
          Dim fldata As Short = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
          TargetWriter.Write(CShort(0))
        ' Three scaled Shorts, 6 bytes per ray.
        Case RayEngine.RayColorTypeEnum.TrisColor
          Total = SourceReader.ReadSingle()
          Dim fldata As Short = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
          Total = SourceReader.ReadSingle()
          fldata = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
          Total = SourceReader.ReadSingle()
          fldata = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))
        ' Only the first Spectral value is scaled; the second is rounded to a Short without
        ' ConvFactorInt.
        Case RayEngine.RayColorTypeEnum.Spectral
          Total = SourceReader.ReadSingle()
          Dim fldata As Short = CShort(Total / ConvFactorInt)
          TargetWriter.Write(FlipShortBytes(fldata))

          Total = SourceReader.ReadSingle()
          fldata = CShort(Total)
          TargetWriter.Write(FlipShortBytes(fldata))

      End Select
    Next

    Finally
    ' Runs on success or failure, so the status form and both files are closed even when a read or
    ' conversion throws.
    If aStatusForm IsNot Nothing Then aStatusForm.Close()

    ' Close the files

    SourceReader.Close()
    SourceFile.Close()
    If TargetWriter IsNot Nothing Then TargetWriter.Close()
    If TargetFile IsNot Nothing Then TargetFile.Close()
    End Try

  End Sub

  ''' <summary>
  ''' Writes characters one by one with no terminator; -1 writes the whole string, otherwise it
  ''' stops after length characters, e.g. "abc" with 2 writes "ab". Shadows makes this the version
  ''' used inside this class in place of any inherited one.
  ''' </summary>
  Private Shadows Sub WriteCStringNoTerm(ByRef bw As BinaryWriter, ByVal myString As String, Optional ByVal length As Integer = -1)
    Dim ArrayCount As Integer = 0
    For Each character As Char In myString
      bw.Write(character)
      If length <> -1 Then
        ArrayCount += 1
        If ArrayCount >= length Then
          Exit For
        End If
      End If
    Next

  End Sub

  ''' <summary>
  ''' Every character and then one NUL byte, so an empty string writes only the NUL.
  ''' </summary>
  Private Shadows Sub WriteCString(ByRef bw As BinaryWriter, ByVal myString As String)
    For Each character As Char In myString
      bw.Write(character)
    Next
    ' With the NULL terminating character at the end.
    bw.Write(Chr(0))
  End Sub

  ''' <summary>
  ''' BitConverter uses the machine's byte order, while BinaryWriter always writes little-endian, so
  ''' reversing first puts the value in the file big-endian on a little-endian machine; e.g. 1 is
  ''' stored as 00 01.
  ''' </summary>
  Private Function FlipShortBytes(ByVal ShortValue As Short) As Short
    ' Swap the byte order for a short value
    Dim CharArray() As Byte
    CharArray = BitConverter.GetBytes(ShortValue)
    Array.Reverse(CharArray)
    Return BitConverter.ToInt16(CharArray, 0)
  End Function

  ''' <summary>
  ''' The same reversal for Int32, so 1 is stored as 00 00 00 01 on a little-endian machine.
  ''' </summary>
  Private Function FlipIntBytes(ByVal IntValue As Integer) As Integer
    ' Swap the byte order for a int value
    Dim CharArray() As Byte
    CharArray = BitConverter.GetBytes(IntValue)
    Array.Reverse(CharArray)
    Return BitConverter.ToInt32(CharArray, 0)
  End Function

End Class
