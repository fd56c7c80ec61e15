' Stand-in for the maker's RadiantCommon library: the image encodings behind CompressedFormat.
' Small working replacement written from the callers in src/. The maker's own encodings are not
' known and are not guessed: each format name gets one encoding of this stand-in's own, and the
' same stand-in writes and reads it. Pixels are Short(,) indexed (column,
' row) and are laid out with the row index running fastest.

Imports System.IO
Imports ICSharpCode.SharpZipLib.GZip

Namespace RadiantCommon

    ''' <summary>
    ''' Encoders and decoders for tristimulus images and histograms.
    ''' rsRLE: runs of equal pixels as (UInt16 count, Int16 value) pairs.
    ''' rsLZW: LZW over the little-endian pixel bytes, 16-bit codes, table restarted when full.
    ''' FloatSingle: each pixel as a little-endian Single.
    ''' uz12: the little-endian pixel bytes, gzip-compressed.
    ''' SpecCompression: pixel differences (UInt16, wrapping), gzip-compressed.
    ''' rsCompressAll / CIE_xyY: per channel as SpecCompression; for all channels one blob of a
    ''' channel-mask byte (bit k set when channel k is present) and the gzip of the present
    ''' channels' differences, X then Y then Z.
    ''' Any other name: the little-endian pixel bytes as they are.
    ''' </summary>
    Friend NotInheritable Class ImageCodecs

        Private Sub New()
        End Sub

        Friend Shared Function EncodeChannel(ByVal format As CompressedFormat, ByVal pixels As Short(,), ByVal level As Long) As Byte()
            If pixels Is Nothing Then Return Nothing
            Select Case format
                Case CompressedFormat.rsRLE
                    Return RunLengthEncode(pixels)
                Case CompressedFormat.rsLZW
                    Return LzwEncode(ToBytes(pixels))
                Case CompressedFormat.FloatSingle
                    Dim values(pixels.Length - 1) As Single
                    Dim i As Integer = 0
                    For Each p As Short In pixels
                        values(i) = p
                        i += 1
                    Next
                    Dim bytes(values.Length * 4 - 1) As Byte
                    Buffer.BlockCopy(values, 0, bytes, 0, bytes.Length)
                    Return bytes
                Case CompressedFormat.uz12
                    Return Gzip(ToBytes(pixels), level)
                Case CompressedFormat.SpecCompression, CompressedFormat.rsCompressAll
                    Return Gzip(DeltaEncode(ToBytes(pixels)), level)
                Case Else
                    Return ToBytes(pixels)
            End Select
        End Function

        Friend Shared Function DecodeChannel(ByVal format As CompressedFormat, ByVal data As Byte(), ByVal cols As Integer, ByVal rows As Integer) As Short(,)
            If data Is Nothing OrElse cols <= 0 OrElse rows <= 0 Then Return Nothing
            Dim count As Integer = cols * rows
            Select Case format
                Case CompressedFormat.rsRLE
                    Return RunLengthDecode(data, cols, rows)
                Case CompressedFormat.rsLZW
                    Return FromBytes(LzwDecode(data, count * 2), cols, rows)
                Case CompressedFormat.FloatSingle
                    Dim values(count - 1) As Single
                    Buffer.BlockCopy(data, 0, values, 0, Math.Min(data.Length, count * 4))
                    Dim pixels(cols - 1, rows - 1) As Short
                    Dim i As Integer = 0
                    For c As Integer = 0 To cols - 1
                        For r As Integer = 0 To rows - 1
                            pixels(c, r) = CShort(Math.Max(Short.MinValue, Math.Min(Short.MaxValue, Math.Round(values(i)))))
                            i += 1
                        Next
                    Next
                    Return pixels
                Case CompressedFormat.uz12
                    Return FromBytes(Gunzip(data), cols, rows)
                Case CompressedFormat.SpecCompression, CompressedFormat.rsCompressAll
                    Return FromBytes(DeltaDecode(Gunzip(data)), cols, rows)
                Case Else
                    Return FromBytes(data, cols, rows)
            End Select
        End Function

        ''' <summary>All channels (X, Y, Z; Nothing for an absent one) in one blob.</summary>
        Friend Shared Function EncodeAll(ByVal channels As Short()(,), ByVal level As Long) As Byte()
            Dim mask As Byte = 0
            Dim raw As New MemoryStream
            For k As Integer = 0 To 2
                If channels(k) IsNot Nothing Then
                    mask = mask Or CByte(1 << k)
                    Dim b() As Byte = ToBytes(channels(k))
                    raw.Write(b, 0, b.Length)
                End If
            Next
            Dim packed() As Byte = Gzip(DeltaEncode(raw.ToArray()), level)
            Dim blob(packed.Length) As Byte
            blob(0) = mask
            Buffer.BlockCopy(packed, 0, blob, 1, packed.Length)
            Return blob
        End Function

        Friend Shared Function DecodeAll(ByVal data As Byte(), ByVal cols As Integer, ByVal rows As Integer) As Short()(,)
            Dim channels As Short()(,) = New Short(2)(,) {}
            If data Is Nothing OrElse data.Length < 1 OrElse cols <= 0 OrElse rows <= 0 Then Return channels
            Dim packed(data.Length - 2) As Byte
            Buffer.BlockCopy(data, 1, packed, 0, packed.Length)
            Dim raw() As Byte = DeltaDecode(Gunzip(packed))
            Dim size As Integer = cols * rows * 2
            Dim offset As Integer = 0
            For k As Integer = 0 To 2
                If (data(0) And (1 << k)) <> 0 Then
                    Dim part(size - 1) As Byte
                    Buffer.BlockCopy(raw, offset, part, 0, Math.Max(0, Math.Min(size, raw.Length - offset)))
                    channels(k) = FromBytes(part, cols, rows)
                    offset += size
                End If
            Next
            Return channels
        End Function

#Region "Building blocks"

        Private Shared Function ToBytes(ByVal pixels As Short(,)) As Byte()
            Dim bytes(pixels.Length * 2 - 1) As Byte
            Buffer.BlockCopy(pixels, 0, bytes, 0, bytes.Length)
            Return bytes
        End Function

        Private Shared Function FromBytes(ByVal bytes As Byte(), ByVal cols As Integer, ByVal rows As Integer) As Short(,)
            Dim pixels(cols - 1, rows - 1) As Short
            Buffer.BlockCopy(bytes, 0, pixels, 0, Math.Min(bytes.Length, pixels.Length * 2))
            Return pixels
        End Function

        ''' <summary>Each 16-bit word replaced by its difference from the one before (mod 65536).</summary>
        Private Shared Function DeltaEncode(ByVal bytes As Byte()) As Byte()
            Dim result(bytes.Length - 1) As Byte
            Dim previous As Integer = 0
            For i As Integer = 0 To bytes.Length - 2 Step 2
                Dim word As Integer = bytes(i) Or (CInt(bytes(i + 1)) << 8)
                Dim d As Integer = (word - previous) And &HFFFF
                result(i) = CByte(d And &HFF)
                result(i + 1) = CByte(d >> 8)
                previous = word
            Next
            Return result
        End Function

        Private Shared Function DeltaDecode(ByVal bytes As Byte()) As Byte()
            Dim result(bytes.Length - 1) As Byte
            Dim previous As Integer = 0
            For i As Integer = 0 To bytes.Length - 2 Step 2
                Dim word As Integer = (previous + (bytes(i) Or (CInt(bytes(i + 1)) << 8))) And &HFFFF
                result(i) = CByte(word And &HFF)
                result(i + 1) = CByte(word >> 8)
                previous = word
            Next
            Return result
        End Function

        ''' <summary>Gzip through SharpZipLib; levels 1 to 9 are used as given, others give 6.</summary>
        Friend Shared Function Gzip(ByVal bytes As Byte(), ByVal level As Long) As Byte()
            Dim output As New MemoryStream
            Dim zip As New GZipOutputStream(output)
            zip.SetLevel(If(level >= 1 AndAlso level <= 9, CInt(level), 6))
            zip.Write(bytes, 0, bytes.Length)
            zip.Finish()
            Dim result() As Byte = output.ToArray()
            zip.Close()
            Return result
        End Function

        Friend Shared Function Gunzip(ByVal bytes As Byte()) As Byte()
            Dim output As New MemoryStream
            Using zip As New GZipInputStream(New MemoryStream(bytes))
                Dim chunk(65535) As Byte
                Dim n As Integer = zip.Read(chunk, 0, chunk.Length)
                While n > 0
                    output.Write(chunk, 0, n)
                    n = zip.Read(chunk, 0, chunk.Length)
                End While
            End Using
            Return output.ToArray()
        End Function

        Private Shared Function RunLengthEncode(ByVal pixels As Short(,)) As Byte()
            Dim output As New MemoryStream
            Dim writer As New BinaryWriter(output)
            Dim run As Integer = 0
            Dim value As Short = 0
            For Each p As Short In pixels
                If run > 0 AndAlso (p <> value OrElse run = UShort.MaxValue) Then
                    writer.Write(CUShort(run))
                    writer.Write(value)
                    run = 0
                End If
                value = p
                run += 1
            Next
            If run > 0 Then
                writer.Write(CUShort(run))
                writer.Write(value)
            End If
            writer.Flush()
            Return output.ToArray()
        End Function

        Private Shared Function RunLengthDecode(ByVal data As Byte(), ByVal cols As Integer, ByVal rows As Integer) As Short(,)
            Dim pixels(cols - 1, rows - 1) As Short
            Dim flat(pixels.Length - 1) As Short
            Dim pos As Integer = 0
            For i As Integer = 0 To data.Length - 4 Step 4
                Dim run As Integer = BitConverter.ToUInt16(data, i)
                Dim value As Short = BitConverter.ToInt16(data, i + 2)
                For n As Integer = 1 To run
                    If pos >= flat.Length Then Exit For
                    flat(pos) = value
                    pos += 1
                Next
            Next
            Buffer.BlockCopy(flat, 0, pixels, 0, flat.Length * 2)
            Return pixels
        End Function

        ''' <summary>LZW with 16-bit codes; codes 0-255 are single bytes and the table restarts at 65536 entries.</summary>
        Private Shared Function LzwEncode(ByVal bytes As Byte()) As Byte()
            Dim output As New MemoryStream
            Dim writer As New BinaryWriter(output)
            If bytes.Length = 0 Then Return output.ToArray()
            Dim table As New Dictionary(Of Integer, Integer)
            Dim nextCode As Integer = 256
            Dim w As Integer = bytes(0)
            For i As Integer = 1 To bytes.Length - 1
                Dim key As Integer = (w << 8) Or bytes(i)
                Dim code As Integer
                If table.TryGetValue(key, code) Then
                    w = code
                Else
                    writer.Write(CUShort(w))
                    table(key) = nextCode
                    nextCode += 1
                    If nextCode = 65536 Then
                        table.Clear()
                        nextCode = 256
                    End If
                    w = bytes(i)
                End If
            Next
            writer.Write(CUShort(w))
            writer.Flush()
            Return output.ToArray()
        End Function

        Private Shared Function LzwDecode(ByVal data As Byte(), ByVal length As Integer) As Byte()
            Dim result(length - 1) As Byte
            If data.Length < 2 OrElse length = 0 Then Return result
            Dim prefix(65535) As Integer
            Dim suffix(65535) As Byte
            Dim first(65535) As Byte
            Dim size(65535) As Integer
            For c As Integer = 0 To 255
                prefix(c) = -1
                suffix(c) = CByte(c)
                first(c) = CByte(c)
                size(c) = 1
            Next
            Dim nextCode As Integer = 256
            Dim pos As Integer = 0
            Dim previous As Integer = -1
            For i As Integer = 0 To data.Length - 2 Step 2
                Dim code As Integer = BitConverter.ToUInt16(data, i)
                Dim start As Integer = pos
                If code < nextCode Then
                    pos = WriteCode(code, prefix, suffix, size, result, pos)
                ElseIf previous >= 0 Then
                    ' The code being defined right now: the previous string and its first byte.
                    pos = WriteCode(previous, prefix, suffix, size, result, pos)
                    If pos < result.Length Then result(pos) = first(previous)
                    pos += 1
                End If
                If previous >= 0 Then
                    Dim firstByte As Byte = If(code < nextCode, first(code), first(previous))
                    prefix(nextCode) = previous
                    suffix(nextCode) = firstByte
                    first(nextCode) = first(previous)
                    size(nextCode) = size(previous) + 1
                    nextCode += 1
                    If nextCode = 65536 Then nextCode = 256
                End If
                previous = code
                If pos >= result.Length Then Exit For
            Next
            Return result
        End Function

        Private Shared Function WriteCode(ByVal code As Integer, ByVal prefix() As Integer, ByVal suffix() As Byte, ByVal size() As Integer, ByVal result() As Byte, ByVal pos As Integer) As Integer
            Dim last As Integer = pos + size(code) - 1
            Dim c As Integer = code
            Dim p As Integer = last
            While c >= 0
                If p < result.Length Then result(p) = suffix(c)
                c = prefix(c)
                p -= 1
            End While
            Return last + 1
        End Function

#End Region

    End Class

End Namespace
