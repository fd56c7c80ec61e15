' Stand-in for the maker's RadiantCommon library: the spectrometer measurement (a sampled spectrum).
' Small working replacement written from the callers in src/. Its stored form is the stand-in's own.

Imports System.IO
Imports System.IO.Compression

Namespace RadiantCommon

    ''' <summary>
    ''' A spectrum sampled at equal steps from WavelengthBeg to WavelengthEnd (nm), with the
    ''' colour quantities derived from it.
    ''' </summary>
    <Serializable()> _
    Public Class SpectrometerMeasurement

        ''' <summary>
        ''' Kind of light source the spectrum comes from (setting Source_Info/Source_Spectrum_Type).
        ''' </summary>
        Public Enum SourceTypeEnum
            Unknown = 0
            Incandescent = 1
            Fluorescent = 2
            LED = 3
        End Enum

        ' Luminous efficacy of radiation at 555 nm, lm/W
        Private Const KM As Double = 683.0
        ' Stored form: "SPC1", encoding byte, Int32 count, Single begin, Single end, then the values
        Private Shared ReadOnly mMagic() As Byte = {83, 80, 67, 49}
        Private Const EncodingRawSingle As Byte = 0
        Private Const EncodingDeflateSingle As Byte = 1
        Private Const HeaderLength As Integer = 17

        Private mIntensity() As Single = New Single() {}
        Private mWavelengthBeg As Single = 380
        Private mWavelengthEnd As Single = 780
        Private mExposureTime As Single
        Private mMeasurementDateTime As Date = Date.Now
        Private mSaturationLevel As Single
        Private mUOM As PhotometricUnitType
        Private mUOMQuantity As PhotometricTermType
        ' Colour of the current samples, worked out on first use (GetNextRay asks for it per ray)
        Private mColor As CIEColor

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A spectrum of equally spaced values from WavelengthBeg to WavelengthEnd (nm).
        ''' </summary>
        Public Sub New(ByVal Intensity() As Double, ByVal WavelengthBeg As Integer, ByVal WavelengthEnd As Integer)
            ReDim mIntensity(Intensity.Length - 1)
            For i As Integer = 0 To Intensity.Length - 1
                mIntensity(i) = CSng(Intensity(i))
            Next
            mWavelengthBeg = WavelengthBeg
            mWavelengthEnd = WavelengthEnd
        End Sub

        Public ReadOnly Property WavelengthBeg() As Single
            Get
                Return mWavelengthBeg
            End Get
        End Property

        Public ReadOnly Property WavelengthEnd() As Single
            Get
                Return mWavelengthEnd
            End Get
        End Property

        Public ReadOnly Property WavelengthStep() As Single
            Get
                If mIntensity.Length < 2 Then Return 1
                Return (mWavelengthEnd - mWavelengthBeg) / (mIntensity.Length - 1)
            End Get
        End Property

        Public Property ExposureTime() As Single
            Get
                Return mExposureTime
            End Get
            Set(ByVal value As Single)
                mExposureTime = value
            End Set
        End Property

        Public Property MeasurementDateTime() As Date
            Get
                Return mMeasurementDateTime
            End Get
            Set(ByVal value As Date)
                mMeasurementDateTime = value
            End Set
        End Property

        Public Property SaturationLevel() As Single
            Get
                Return mSaturationLevel
            End Get
            Set(ByVal value As Single)
                mSaturationLevel = value
            End Set
        End Property

        Public Property UOM() As PhotometricUnitType
            Get
                Return mUOM
            End Get
            Set(ByVal value As PhotometricUnitType)
                mUOM = value
            End Set
        End Property

        Public Property UOMQuantity() As PhotometricTermType
            Get
                Return mUOMQuantity
            End Get
            Set(ByVal value As PhotometricTermType)
                mUOMQuantity = value
            End Set
        End Property

        ''' <summary>
        ''' Spectral value at a wavelength (nm), linearly interpolated; 0 outside the measured range.
        ''' </summary>
        Public ReadOnly Property Intensity(ByVal nm As Single) As Single
            Get
                Dim n As Integer = mIntensity.Length
                If n = 0 Then Return 0
                If n = 1 Then Return If(Math.Abs(nm - mWavelengthBeg) < 0.5, mIntensity(0), 0)
                Dim pos As Double = (nm - mWavelengthBeg) / WavelengthStep
                ' A little slack for a wavelength loop that adds up the step in Single
                If pos < -0.001 Or pos > n - 1 + 0.001 Then Return 0
                If pos <= 0 Then Return mIntensity(0)
                If pos >= n - 1 Then Return mIntensity(n - 1)
                Dim i As Integer = CInt(Math.Floor(pos))
                Dim f As Double = pos - i
                Return CSng(mIntensity(i) * (1.0 - f) + mIntensity(i + 1) * f)
            End Get
        End Property

        ''' <summary>
        ''' Loads the spectrum from its stored form. The stored form says how it is encoded, so the
        ''' format passed does not matter for reading; a blob without the header is read as plain
        ''' Single (or Double) values.
        ''' </summary>
        Public Sub SetIrradianceArray(ByVal Format As CompressedFormat, ByVal Data As Byte(), ByVal NbrWaveLengths As Integer, ByVal WavelengthBeg As Single, ByVal WavelengthEnd As Single)
            Dim values() As Single = Nothing
            Dim beg As Single = WavelengthBeg
            Dim [end] As Single = WavelengthEnd
            If Data Is Nothing Then Data = New Byte() {}
            If HasHeader(Data) Then
                Dim count As Integer = BitConverter.ToInt32(Data, 5)
                If Not (WavelengthEnd > WavelengthBeg) Then
                    beg = BitConverter.ToSingle(Data, 9)
                    [end] = BitConverter.ToSingle(Data, 13)
                End If
                Dim payload(Data.Length - HeaderLength - 1) As Byte
                Array.Copy(Data, HeaderLength, payload, 0, payload.Length)
                If Data(4) = EncodingDeflateSingle Then payload = Inflate(payload)
                values = BytesToSingles(payload, count)
            ElseIf NbrWaveLengths > 0 And Data.Length = NbrWaveLengths * 8 Then
                ReDim values(NbrWaveLengths - 1)
                For i As Integer = 0 To NbrWaveLengths - 1
                    values(i) = CSng(BitConverter.ToDouble(Data, i * 8))
                Next
            Else
                values = BytesToSingles(Data, Data.Length \ 4)
            End If
            mIntensity = values
            mWavelengthBeg = beg
            mWavelengthEnd = [end]
            mColor = Nothing
        End Sub

        ''' <summary>
        ''' The spectrum in stored form: FloatSingle keeps plain Single values, every other format
        ''' deflates them. NbrWaveLengths returns the number of values.
        ''' </summary>
        Public Function GetCompressedIrradianceArray(ByVal Format As CompressedFormat, ByRef NbrWaveLengths As Integer) As Byte()
            NbrWaveLengths = mIntensity.Length
            Dim payload(mIntensity.Length * 4 - 1) As Byte
            Buffer.BlockCopy(mIntensity, 0, payload, 0, payload.Length)
            Dim encoding As Byte = EncodingDeflateSingle
            If Format = CompressedFormat.FloatSingle Then
                encoding = EncodingRawSingle
            Else
                payload = Deflate(payload)
            End If
            Dim blob(HeaderLength + payload.Length - 1) As Byte
            Array.Copy(mMagic, blob, 4)
            blob(4) = encoding
            Array.Copy(BitConverter.GetBytes(mIntensity.Length), 0, blob, 5, 4)
            Array.Copy(BitConverter.GetBytes(mWavelengthBeg), 0, blob, 9, 4)
            Array.Copy(BitConverter.GetBytes(mWavelengthEnd), 0, blob, 13, 4)
            Array.Copy(payload, 0, blob, HeaderLength, payload.Length)
            Return blob
        End Function

        ''' <summary>
        ''' Integral of the spectrum over wavelength (W when the spectrum is in W/nm).
        ''' </summary>
        Public ReadOnly Property TotalWatts() As Single
            Get
                Dim sum As Double = 0
                For i As Integer = 0 To mIntensity.Length - 1
                    sum += mIntensity(i)
                Next
                Return CSng(sum * WavelengthStep)
            End Get
        End Property

        ''' <summary>
        ''' Tristimulus values of the spectrum, 683 lm/W times the sum of the spectrum times the
        ''' colour-matching functions over the samples, so Y is the photometric quantity.
        ''' </summary>
        Public ReadOnly Property CIEColor() As CIEColor
            Get
                If mColor Is Nothing Then
                    Dim X, Y, Z As Double
                    Dim stp As Single = WavelengthStep
                    For i As Integer = 0 To mIntensity.Length - 1
                        Dim nm As Single = mWavelengthBeg + i * stp
                        X += mIntensity(i) * CIE1931.XBar(nm)
                        Y += mIntensity(i) * CIE1931.YBar(nm)
                        Z += mIntensity(i) * CIE1931.ZBar(nm)
                    Next
                    mColor = New CIEColor(CSng(KM * stp * X), CSng(KM * stp * Y), CSng(KM * stp * Z))
                End If
                Return mColor.Clone
            End Get
        End Property

        Public ReadOnly Property Cx() As Single
            Get
                Return CIEColor.Cx
            End Get
        End Property

        Public ReadOnly Property Cy() As Single
            Get
                Return CIEColor.Cy
            End Get
        End Property

        Public ReadOnly Property CCTemp() As Single
            Get
                Return CIEColor.CCTemp
            End Get
        End Property

        ''' <summary>
        ''' General colour rendering index Ra (CIE 13.3): mean special index of test colour
        ''' samples 1 to 8, reference illuminant Planckian below 5000 K and CIE daylight above,
        ''' von Kries adaptation, colour differences in W*U*V*. 0 for a dark spectrum.
        ''' </summary>
        Public ReadOnly Property CRI() As Single
            Get
                Return ColourRendering.GeneralIndex(Resample5nm())
            End Get
        End Property

        ''' <summary>
        ''' A copy of this spectrum reshaped so its chromaticity is within DUVTolerance (CIE 1960 uv)
        ''' of the target, keeping its luminous value. The spectrum is weighted by
        ''' exp(a*(555/nm - 1) + b*((nm - 555)/100)^2): a tilts it between blue and red (like a change
        ''' of temperature for a thermal source), b between green and magenta. a and b come from at
        ''' most NbrIterations Newton steps. A black target or spectrum gives an unchanged copy.
        ''' </summary>
        Public Function TransformSPD(ByVal Target As CIEColor, ByVal SourceType As SourceTypeEnum, ByVal DUVTolerance As Single, ByVal NbrIterations As Integer) As SpectrometerMeasurement
            Dim result As SpectrometerMeasurement = Me.Clone
            Dim tu, tv As Double
            If Target Is Nothing OrElse Not Target.GetUV(tu, tv) Then Return result
            Dim original As CIEColor = Me.CIEColor
            If original.Y <= 0 Then Return result
            Dim a As Double = 0
            Dim b As Double = 0
            Dim u, v As Double
            For iteration As Integer = 0 To NbrIterations - 1
                WeightedUV(a, b, u, v)
                If Math.Sqrt((u - tu) * (u - tu) + (v - tv) * (v - tv)) <= DUVTolerance Then Exit For
                Const h As Double = 0.001
                Dim ua, va, ub, vb As Double
                WeightedUV(a + h, b, ua, va)
                WeightedUV(a, b + h, ub, vb)
                Dim j11 As Double = (ua - u) / h
                Dim j21 As Double = (va - v) / h
                Dim j12 As Double = (ub - u) / h
                Dim j22 As Double = (vb - v) / h
                Dim det As Double = j11 * j22 - j12 * j21
                If det = 0 Then Exit For
                Dim da As Double = ((tu - u) * j22 - j12 * (tv - v)) / det
                Dim db As Double = (j11 * (tv - v) - j21 * (tu - u)) / det
                ' Keep each step moderate so the weights stay finite
                Dim size As Double = Math.Sqrt(da * da + db * db)
                If size > 5 Then
                    da *= 5 / size
                    db *= 5 / size
                End If
                a += da
                b += db
            Next
            Dim stp As Single = WavelengthStep
            For i As Integer = 0 To mIntensity.Length - 1
                result.mIntensity(i) = CSng(mIntensity(i) * Weight(mWavelengthBeg + i * stp, a, b))
            Next
            result.mColor = Nothing
            Dim newY As Single = result.CIEColor.Y
            If newY > 0 Then
                Dim scale As Double = original.Y / newY
                For i As Integer = 0 To result.mIntensity.Length - 1
                    result.mIntensity(i) = CSng(result.mIntensity(i) * scale)
                Next
                result.mColor = Nothing
            End If
            Return result
        End Function

        Public Function Clone() As SpectrometerMeasurement
            Dim copy As SpectrometerMeasurement = CType(Me.MemberwiseClone, SpectrometerMeasurement)
            copy.mIntensity = CType(mIntensity.Clone, Single())
            Return copy
        End Function

        Private Shared Function Weight(ByVal nm As Double, ByVal a As Double, ByVal b As Double) As Double
            Dim t As Double = (nm - 555.0) / 100.0
            Return Math.Exp(a * (555.0 / nm - 1.0) + b * t * t)
        End Function

        Private Sub WeightedUV(ByVal a As Double, ByVal b As Double, ByRef u As Double, ByRef v As Double)
            Dim X, Y, Z As Double
            Dim stp As Single = WavelengthStep
            For i As Integer = 0 To mIntensity.Length - 1
                Dim nm As Single = mWavelengthBeg + i * stp
                Dim s As Double = mIntensity(i) * Weight(nm, a, b)
                X += s * CIE1931.XBar(nm)
                Y += s * CIE1931.YBar(nm)
                Z += s * CIE1931.ZBar(nm)
            Next
            Dim d As Double = X + 15.0 * Y + 3.0 * Z
            If d = 0 Then
                u = 0
                v = 0
            Else
                u = 4.0 * X / d
                v = 6.0 * Y / d
            End If
        End Sub

        ''' <summary>
        ''' The spectrum at 5 nm steps from 380 to 780 nm. A spectrum sampled more finely is
        ''' averaged over each 5 nm band, so narrow lines are not lost.
        ''' </summary>
        Private Function Resample5nm() As Double()
            Dim spd(80) As Double
            Dim stp As Single = WavelengthStep
            If stp < 5 And mIntensity.Length > 1 Then
                Dim counts(80) As Integer
                For i As Integer = 0 To mIntensity.Length - 1
                    Dim k As Integer = CInt(Math.Round((mWavelengthBeg + i * stp - 380.0) / 5.0))
                    If k >= 0 And k <= 80 Then
                        spd(k) += mIntensity(i)
                        counts(k) += 1
                    End If
                Next
                For k As Integer = 0 To 80
                    If counts(k) > 0 Then spd(k) /= counts(k)
                Next
            Else
                For k As Integer = 0 To 80
                    spd(k) = Intensity(380 + k * 5)
                Next
            End If
            Return spd
        End Function

        Private Shared Function HasHeader(ByVal Data() As Byte) As Boolean
            If Data.Length < HeaderLength Then Return False
            For i As Integer = 0 To 3
                If Data(i) <> mMagic(i) Then Return False
            Next
            Return Data(4) = EncodingRawSingle Or Data(4) = EncodingDeflateSingle
        End Function

        Private Shared Function BytesToSingles(ByVal Data() As Byte, ByVal Count As Integer) As Single()
            Count = Math.Max(0, Math.Min(Count, Data.Length \ 4))
            Dim values(Count - 1) As Single
            Buffer.BlockCopy(Data, 0, values, 0, Count * 4)
            Return values
        End Function

        Private Shared Function Deflate(ByVal Data() As Byte) As Byte()
            Using ms As New MemoryStream
                Using ds As New DeflateStream(ms, CompressionMode.Compress)
                    ds.Write(Data, 0, Data.Length)
                End Using
                Return ms.ToArray
            End Using
        End Function

        Private Shared Function Inflate(ByVal Data() As Byte) As Byte()
            Using ms As New MemoryStream(Data)
                Using ds As New DeflateStream(ms, CompressionMode.Decompress)
                    Using outStream As New MemoryStream
                        ds.CopyTo(outStream)
                        Return outStream.ToArray
                    End Using
                End Using
            End Using
        End Function
    End Class

End Namespace
