''' <summary>
''' Turns a spectrometer measurement into a cumulative power table limited to a chosen wavelength
''' band, then samples photon wavelengths from it. The constructor builds the table and also derives
''' luminous efficacy and the in-band share of power. GetWaveLength scales a random draw to the
''' total in-band power and binary-searches the table for the matching wavelength.
''' </summary>
Public Class SpectralPowerDistribution


    Private Class SPDValue
        Friend WaveLength As Single
        Friend Power As Single
        Public Sub New(ByVal WavelengthNew As Double, ByVal PowerNew As Double)
            WaveLength = WavelengthNew
            Power = PowerNew
        End Sub
    End Class


    Private mWaveLengthScale As Single
    ''' <summary>
    ''' PowerSum is the running in-band power up to and including Wavelength; since only positive
    ''' intensities are added, it rises strictly along the array.
    ''' </summary>
    Private Structure WavelengthSum
        Public PowerSum As Single
        Public Wavelength As Single
    End Structure

    Private mWaveLengthSum() As WavelengthSum
    Private mTotalPowerAllSpectrum As Double
    Private mTotalPowerUsedSpectrum As Double
    Private mLumensPerWatts As Single
    Private mUserSelectedPowerRatio As Double

    Private mSPDColor As RadiantCommon.CIEColor



    ''' <summary>
    ''' Get one random SPD wavelength
    ''' </summary>
    ''' <returns>Wavelength of a single photon</returns>
    ''' <remarks></remarks>
    Public Function GetWaveLength() As Single
        ' Binary search to find the wavelength range containing the power interval of the random number
        Dim l As Integer = 0
        Dim r As Integer = mWaveLengthSum.Length

        If mWaveLengthSum Is Nothing OrElse mWaveLengthSum.Length = 0 Then
            Return 550 'Green
        End If
        ' NextDouble is below 1, so the draw stays under the last entry's sum and the search never
        ' settles past the final index.
        Dim RandomNumber As Double = mWaveLengthSum(mWaveLengthSum.Length - 1).PowerSum * RayEngine.RandomNumber.NextDouble
        If RandomNumber < mWaveLengthSum(0).PowerSum Then Return mWaveLengthSum(0).Wavelength
        ' Keeps PowerSum(l) < RandomNumber <= PowerSum(r). Example: sums 2,5,9 at 400,410,420 and
        ' a draw of 0.5 give 4.5; with l=0 and r=3, m=1 and 4.5 <= 5 set r=1, so 410 is returned.
        Do
            Dim m As Integer = l + Int((r - l) / 2)
            If RandomNumber > mWaveLengthSum(m).PowerSum Then
                l = m
            Else
                r = m
            End If
        Loop While r - l > 1

        Return mWaveLengthSum(r).Wavelength
    End Function

    Friend Sub New(ByVal sm As RadiantCommon.SpectrometerMeasurement, ByVal WavelengthBeg As Single, ByVal WavelengthEnd As Single)
        ConvertSpectometerMeasurementToSpectrometerDistribution(sm, WavelengthBeg, WavelengthEnd)
    End Sub


    Private Sub ConvertSpectometerMeasurementToSpectrometerDistribution(ByVal sm As RadiantCommon.SpectrometerMeasurement, ByVal WavelengthBeg As Single, ByVal WavelengthEnd As Single)
        ' Build the cumulative power list that describes the spectrum
        Dim i As Integer = 0
        Dim Intensity As Single
        mTotalPowerAllSpectrum = 0
        Dim TotalLumens As Double = 0
        ' 683 lm/W times the step turns each sample's Intensity*YBar into lumens for one step-wide
        ' slice.
        Dim Y2Luminance As Single = 683 * sm.WavelengthStep
        ' Leaves room for every sample in the measured range; the array is trimmed to the filled
        ' entries after the loop.
        ReDim mWaveLengthSum(CInt((sm.WavelengthEnd - sm.WavelengthBeg) / sm.WavelengthStep) + 3)
        For nm As Single = sm.WavelengthBeg To sm.WavelengthEnd Step sm.WavelengthStep
            Intensity = sm.Intensity(nm)
            If Intensity > 0 Then
                ' Every positive sample counts here, so LumensPerWatts and UserSelectedPowerRatio
                ' are measured against the whole spectrum rather than the band.
                mTotalPowerAllSpectrum = mTotalPowerAllSpectrum + Intensity * sm.WavelengthStep
                If nm >= WavelengthBeg And nm <= WavelengthEnd Then
                    TotalLumens = TotalLumens + Intensity * RadiantCommon.CIE1931.YBar(nm) * Y2Luminance
                    ' Only positive in-band samples get an entry, and the running sum counts
                    ' only in-band power.
                    mTotalPowerUsedSpectrum = mTotalPowerUsedSpectrum + Intensity * sm.WavelengthStep
                    mWaveLengthSum(i).PowerSum = mTotalPowerUsedSpectrum
                    mWaveLengthSum(i).Wavelength = CSng(nm)
                    i = i + 1
                End If
            End If
        Next
        ' When no sample qualifies, i is 0 and the array becomes empty, which GetWaveLength
        ' answers with 550.
        ReDim Preserve mWaveLengthSum(i - 1)
        mSPDColor = sm.CIEColor.Clone
        mLumensPerWatts = TotalLumens / mTotalPowerAllSpectrum
        ' Example: 30 of 40 power units inside the band give 0.75.
        mUserSelectedPowerRatio = mTotalPowerUsedSpectrum / mTotalPowerAllSpectrum
    End Sub

   
    Public ReadOnly Property SPDColor() As RadiantCommon.CIEColor
        Get
            Return mSPDColor
        End Get
    End Property
    Friend ReadOnly Property LumensPerWatts() As Single
        Get
            Return mLumensPerWatts
        End Get
    End Property
    Friend ReadOnly Property UserSelectedPowerRatio() As Single
        Get
            Return mUserSelectedPowerRatio
        End Get
    End Property

End Class
