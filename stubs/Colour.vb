' Stand-in for the maker's RadiantCommon library: colour (CIEColor, CIE1931). Small working replacement written from the callers in src/.
' Colorimetry follows the CIE: 1931 2 degree observer, CIE 1960 UCS for correlated colour temperature and delta uv.

Namespace RadiantCommon

    ''' <summary>
    ''' A colour given by its CIE 1931 tristimulus values.
    ''' </summary>
    <Serializable()> _
    Public Class CIEColor
        Private mX As Single
        Private mY As Single
        Private mZ As Single

        Public Sub New()
        End Sub

        Public Sub New(ByVal X As Single, ByVal Y As Single, ByVal Z As Single)
            mX = X
            mY = Y
            mZ = Z
        End Sub

        Public Property X() As Single
            Get
                Return mX
            End Get
            Set(ByVal value As Single)
                mX = value
            End Set
        End Property

        Public Property Y() As Single
            Get
                Return mY
            End Get
            Set(ByVal value As Single)
                mY = value
            End Set
        End Property

        Public Property Z() As Single
            Get
                Return mZ
            End Get
            Set(ByVal value As Single)
                mZ = value
            End Set
        End Property

        ''' <summary>
        ''' Luminous quantity (the Y tristimulus value).
        ''' </summary>
        Public Property Lv() As Single
            Get
                Return mY
            End Get
            Set(ByVal value As Single)
                mY = value
            End Set
        End Property

        ''' <summary>
        ''' CIE 1931 chromaticity x; 0 for black.
        ''' </summary>
        Public ReadOnly Property Cx() As Single
            Get
                Dim sum As Double = CDbl(mX) + mY + mZ
                If sum = 0 Then Return 0
                Return CSng(mX / sum)
            End Get
        End Property

        ''' <summary>
        ''' CIE 1931 chromaticity y; 0 for black.
        ''' </summary>
        Public ReadOnly Property Cy() As Single
            Get
                Dim sum As Double = CDbl(mX) + mY + mZ
                If sum = 0 Then Return 0
                Return CSng(mY / sum)
            End Get
        End Property

        ''' <summary>
        ''' Correlated colour temperature in kelvin: the Planckian radiator nearest in CIE 1960 uv.
        ''' 0 for black.
        ''' </summary>
        Public ReadOnly Property CCTemp() As Single
            Get
                Dim u, v As Double
                If Not GetUV(u, v) Then Return 0
                Return CSng(CIE1931.NearestPlanckianTemperature(u, v))
            End Get
        End Property

        ''' <summary>
        ''' Distance between this colour and another in the CIE 1960 uv diagram.
        ''' </summary>
        Public Function DeltaUV(ByVal other As CIEColor) As Single
            Dim u1, v1, u2, v2 As Double
            GetUV(u1, v1)
            other.GetUV(u2, v2)
            Return CSng(Math.Sqrt((u1 - u2) * (u1 - u2) + (v1 - v2) * (v1 - v2)))
        End Function

        ''' <summary>
        ''' Dominant wavelength in nm, seen from the equal-energy white point: where the line from
        ''' the white point through this colour meets the spectral locus. Colours towards the
        ''' purple line give the complementary wavelength as a negative number; white or black give 0.
        ''' </summary>
        Public Function DominantWavelength() As Integer
            Dim sum As Double = CDbl(mX) + mY + mZ
            If sum <= 0 Then Return 0
            Dim dx As Double = mX / sum - 1.0 / 3.0
            Dim dy As Double = mY / sum - 1.0 / 3.0
            If Math.Abs(dx) < 0.000001 And Math.Abs(dy) < 0.000001 Then Return 0
            Dim nm As Double = CIE1931.LocusCrossing(dx, dy)
            If nm > 0 Then Return CInt(Math.Round(nm))
            nm = CIE1931.LocusCrossing(-dx, -dy)
            If nm > 0 Then Return -CInt(Math.Round(nm))
            Return 0
        End Function

        Public Function Clone() As CIEColor
            Return New CIEColor(mX, mY, mZ)
        End Function

        ''' <summary>
        ''' CIE 1960 u, v; False for black.
        ''' </summary>
        Friend Function GetUV(ByRef u As Double, ByRef v As Double) As Boolean
            Dim d As Double = CDbl(mX) + 15.0 * mY + 3.0 * mZ
            If d = 0 Then
                u = 0
                v = 0
                Return False
            End If
            u = 4.0 * mX / d
            v = 6.0 * mY / d
            Return True
        End Function
    End Class

    ''' <summary>
    ''' CIE 1931 2 degree standard observer, tabulated every 5 nm from 380 to 780 nm and
    ''' linearly interpolated between; 0 outside.
    ''' </summary>
    Public Class CIE1931
        Public Const WavelengthBeg As Integer = 380
        Public Const WavelengthEnd As Integer = 780
        Public Const WavelengthStep As Integer = 5

        Private Shared ReadOnly mXBar() As Double = { _
            0.001368, 0.002236, 0.004243, 0.00765, 0.01431, 0.02319, 0.04351, 0.07763, 0.13438, 0.21477, _
            0.2839, 0.3285, 0.34828, 0.34806, 0.3362, 0.3187, 0.2908, 0.2511, 0.19536, 0.1421, _
            0.09564, 0.05795, 0.03201, 0.0147, 0.0049, 0.0024, 0.0093, 0.0291, 0.06327, 0.10996, _
            0.1655, 0.2257499, 0.2904, 0.3597, 0.4334499, 0.5120501, 0.5945, 0.6784, 0.7621, 0.8425, _
            0.9163, 0.9786, 1.0263, 1.0567, 1.0622, 1.0456, 1.0026, 0.9384, 0.8544499, 0.7514, _
            0.6424, 0.5419, 0.4479, 0.3608, 0.2835, 0.2187, 0.1649, 0.1212, 0.0874, 0.0636, _
            0.04677, 0.0329, 0.0227, 0.01584, 0.01135916, 0.008110916, 0.005790346, 0.004109457, 0.002899327, 0.00204919, _
            0.001439971, 0.0009999493, 0.0006900786, 0.0004760213, 0.0003323011, 0.0002348261, 0.0001661505, 0.000117413, 0.00008307527, 0.00005870652, _
            0.00004150994}
        Private Shared ReadOnly mYBar() As Double = { _
            0.000039, 0.000064, 0.00012, 0.000217, 0.000396, 0.00064, 0.00121, 0.00218, 0.004, 0.0073, _
            0.0116, 0.01684, 0.023, 0.0298, 0.038, 0.048, 0.06, 0.0739, 0.09098, 0.1126, _
            0.13902, 0.1693, 0.20802, 0.2586, 0.323, 0.4073, 0.503, 0.6082, 0.71, 0.7932, _
            0.862, 0.9148501, 0.954, 0.9803, 0.9949501, 1.0, 0.995, 0.9786, 0.952, 0.9154, _
            0.87, 0.8163, 0.757, 0.6949, 0.631, 0.5668, 0.503, 0.4412, 0.381, 0.321, _
            0.265, 0.217, 0.175, 0.1382, 0.107, 0.0816, 0.061, 0.04458, 0.032, 0.0232, _
            0.017, 0.01192, 0.00821, 0.005723, 0.004102, 0.002929, 0.002091, 0.001484, 0.001047, 0.00074, _
            0.00052, 0.0003611, 0.0002492, 0.0001719, 0.00012, 0.0000848, 0.00006, 0.0000424, 0.00003, 0.0000212, _
            0.00001499}
        Private Shared ReadOnly mZBar() As Double = { _
            0.00645, 0.01055, 0.02005, 0.03621, 0.06785, 0.1102, 0.2074, 0.3713, 0.6456, 1.0390501, _
            1.3856, 1.62296, 1.74706, 1.7826, 1.77211, 1.7441, 1.6692, 1.5281, 1.28764, 1.0419, _
            0.8129501, 0.6162, 0.46518, 0.3533, 0.272, 0.2123, 0.1582, 0.1117, 0.07825, 0.05725001, _
            0.04216, 0.02984, 0.0203, 0.0134, 0.008749999, 0.005749999, 0.0039, 0.002749999, 0.0021, 0.0018, _
            0.001650001, 0.0014, 0.0011, 0.001, 0.0008, 0.0006, 0.00034, 0.00024, 0.00019, 0.0001, _
            0.00004999999, 0.00003, 0.00002, 0.00001, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, _
            0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, _
            0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, _
            0.0}

        Public Shared Function XBar(ByVal nm As Single) As Single
            Return CSng(Lookup(mXBar, nm))
        End Function

        Public Shared Function YBar(ByVal nm As Single) As Single
            Return CSng(Lookup(mYBar, nm))
        End Function

        Public Shared Function ZBar(ByVal nm As Single) As Single
            Return CSng(Lookup(mZBar, nm))
        End Function

        Private Shared Function Lookup(ByVal table() As Double, ByVal nm As Double) As Double
            If nm < WavelengthBeg Or nm > WavelengthEnd Then Return 0
            Dim pos As Double = (nm - WavelengthBeg) / WavelengthStep
            Dim i As Integer = CInt(Math.Floor(pos))
            If i >= table.Length - 1 Then Return table(table.Length - 1)
            Dim f As Double = pos - i
            Return table(i) * (1.0 - f) + table(i + 1) * f
        End Function

        ''' <summary>
        ''' Tristimulus values of a spectrum given at 5 nm steps from 380 nm (unnormalised sums).
        ''' </summary>
        Friend Shared Sub Tristimulus(ByVal spd() As Double, ByRef X As Double, ByRef Y As Double, ByRef Z As Double)
            X = 0 : Y = 0 : Z = 0
            For i As Integer = 0 To Math.Min(spd.Length, mYBar.Length) - 1
                X += spd(i) * mXBar(i)
                Y += spd(i) * mYBar(i)
                Z += spd(i) * mZBar(i)
            Next
        End Sub

        ''' <summary>
        ''' Planck's law (relative spectral radiance) at a wavelength in nm.
        ''' </summary>
        Friend Shared Function Planck(ByVal nm As Double, ByVal T As Double) As Double
            Dim lm As Double = nm * 0.000000001
            Return 3.74183E-16 / (lm ^ 5) / (Math.Exp(0.014388 / (lm * T)) - 1.0)
        End Function

        ''' <summary>
        ''' Relative spectrum of a Planckian radiator at 5 nm steps from 380 nm.
        ''' </summary>
        Friend Shared Function PlanckSpectrum(ByVal T As Double) As Double()
            Dim spd(mYBar.Length - 1) As Double
            For i As Integer = 0 To spd.Length - 1
                spd(i) = Planck(WavelengthBeg + i * WavelengthStep, T)
            Next
            Return spd
        End Function

        Private Shared Sub PlanckUV(ByVal T As Double, ByRef u As Double, ByRef v As Double)
            Dim X, Y, Z As Double
            Tristimulus(PlanckSpectrum(T), X, Y, Z)
            Dim d As Double = X + 15.0 * Y + 3.0 * Z
            u = 4.0 * X / d
            v = 6.0 * Y / d
        End Sub

        Private Shared Function PlanckDistance(ByVal mired As Double, ByVal u As Double, ByVal v As Double) As Double
            Dim pu, pv As Double
            PlanckUV(1000000.0 / mired, pu, pv)
            Return Math.Sqrt((pu - u) * (pu - u) + (pv - v) * (pv - v))
        End Function

        ''' <summary>
        ''' Temperature (K) of the point of the Planckian locus nearest to (u, v), searched in
        ''' reciprocal temperature from 1000 K to 100000 K.
        ''' </summary>
        Friend Shared Function NearestPlanckianTemperature(ByVal u As Double, ByVal v As Double) As Double
            Dim best As Double = 10
            Dim bestD As Double = Double.MaxValue
            For m As Double = 10 To 1000 Step 10
                Dim d As Double = PlanckDistance(m, u, v)
                If d < bestD Then
                    bestD = d
                    best = m
                End If
            Next
            ' Golden-section search in the bracket around the best coarse point
            Dim a As Double = Math.Max(10, best - 10)
            Dim b As Double = Math.Min(1000, best + 10)
            Dim g As Double = (Math.Sqrt(5.0) - 1.0) / 2.0
            Dim c As Double = b - g * (b - a)
            Dim e As Double = a + g * (b - a)
            Dim fc As Double = PlanckDistance(c, u, v)
            Dim fe As Double = PlanckDistance(e, u, v)
            Do While b - a > 0.001
                If fc < fe Then
                    b = e : e = c : fe = fc
                    c = b - g * (b - a)
                    fc = PlanckDistance(c, u, v)
                Else
                    a = c : c = e : fc = fe
                    e = a + g * (b - a)
                    fe = PlanckDistance(e, u, v)
                End If
            Loop
            Return 1000000.0 / ((a + b) / 2)
        End Function

        ''' <summary>
        ''' Wavelength (nm) where the ray from the equal-energy white point in direction (dx, dy)
        ''' of the xy diagram meets the spectral locus (380 to 700 nm); -1 when it meets the purple line.
        ''' </summary>
        Friend Shared Function LocusCrossing(ByVal dx As Double, ByVal dy As Double) As Double
            Dim wx As Double = 1.0 / 3.0
            Dim wy As Double = 1.0 / 3.0
            Dim px, py, qx, qy As Double
            LocusXY(380, px, py)
            For nm As Integer = 381 To 700
                LocusXY(nm, qx, qy)
                ' Solve W + t*d = P + s*(Q - P)
                Dim ex As Double = qx - px
                Dim ey As Double = qy - py
                Dim den As Double = dx * ey - dy * ex
                If den <> 0 Then
                    Dim t As Double = ((px - wx) * ey - (py - wy) * ex) / den
                    Dim s As Double = ((px - wx) * dy - (py - wy) * dx) / den
                    If t > 0 And s >= 0 And s <= 1 Then Return nm - 1 + s
                End If
                px = qx
                py = qy
            Next
            Return -1
        End Function

        Private Shared Sub LocusXY(ByVal nm As Double, ByRef x As Double, ByRef y As Double)
            Dim xb As Double = Lookup(mXBar, nm)
            Dim yb As Double = Lookup(mYBar, nm)
            Dim zb As Double = Lookup(mZBar, nm)
            Dim s As Double = xb + yb + zb
            x = xb / s
            y = yb / s
        End Sub
    End Class


    ''' <summary>
    ''' General colour rendering index by the CIE 13.3 test-colour method. Spectra are given at
    ''' 5 nm steps from 380 to 780 nm.
    ''' </summary>
    Friend Class ColourRendering

        ' CIE daylight components S0, S1, S2 every 10 nm from 380 to 780 nm
        Private Shared ReadOnly mS0() As Double = { _
            63.4, 65.8, 94.8, 104.8, 105.9, 96.8, 113.9, 125.6, 125.5, 121.3, _
            121.3, 113.5, 113.1, 110.8, 106.5, 108.8, 105.3, 104.4, 100.0, 96.0, _
            95.1, 89.1, 90.5, 90.3, 88.4, 84.0, 85.1, 81.9, 82.6, 84.9, _
            81.3, 71.9, 74.3, 76.4, 63.3, 71.7, 77.0, 65.2, 47.7, 68.6, _
            65.0}
        Private Shared ReadOnly mS1() As Double = { _
            38.5, 35.0, 43.4, 46.3, 43.9, 37.1, 36.7, 35.9, 32.6, 27.9, _
            24.3, 20.1, 16.2, 13.2, 8.6, 6.1, 4.2, 1.9, 0.0, -1.6, _
            -3.5, -3.5, -5.8, -7.2, -8.6, -9.5, -10.9, -10.7, -12.0, -14.0, _
            -13.6, -12.0, -13.3, -12.9, -10.6, -11.6, -12.2, -10.2, -7.8, -11.2, _
            -10.4}
        Private Shared ReadOnly mS2() As Double = { _
            3.0, 1.2, -1.1, -0.5, -0.7, -1.2, -2.6, -2.9, -2.8, -2.6, _
            -2.6, -1.8, -1.5, -1.3, -1.2, -1.0, -0.5, -0.3, 0.0, 0.2, _
            0.5, 2.1, 3.2, 4.1, 4.7, 5.1, 6.7, 7.3, 8.6, 9.8, _
            10.2, 8.3, 9.6, 8.5, 7.0, 7.6, 8.0, 6.7, 5.2, 7.4, _
            6.8}

        ' Spectral reflectance of the CIE test colour samples 1 to 8, every 5 nm from 380 to 780 nm
        Private Shared ReadOnly mTCS()() As Double = { _
            New Double() {0.219, 0.239, 0.252, 0.256, 0.256, 0.254, 0.252, 0.248, 0.244, 0.24, 0.237, 0.232, 0.23, 0.226, 0.225, 0.222, 0.22, 0.218, 0.216, 0.214, 0.214, 0.214, 0.216, 0.218, 0.223, 0.225, 0.226, 0.226, 0.225, 0.225, 0.227, 0.23, 0.236, 0.245, 0.253, 0.262, 0.272, 0.283, 0.298, 0.318, 0.341, 0.367, 0.39, 0.409, 0.424, 0.435, 0.442, 0.448, 0.45, 0.451, 0.451, 0.451, 0.451, 0.451, 0.45, 0.45, 0.451, 0.451, 0.453, 0.454, 0.455, 0.457, 0.458, 0.46, 0.462, 0.463, 0.464, 0.465, 0.466, 0.466, 0.466, 0.466, 0.467, 0.467, 0.467, 0.467, 0.467, 0.467, 0.467, 0.467, 0.467}, _
            New Double() {0.07, 0.079, 0.089, 0.101, 0.111, 0.116, 0.118, 0.12, 0.121, 0.122, 0.122, 0.122, 0.123, 0.124, 0.127, 0.128, 0.131, 0.134, 0.138, 0.143, 0.15, 0.159, 0.174, 0.19, 0.207, 0.225, 0.242, 0.253, 0.26, 0.264, 0.267, 0.269, 0.272, 0.276, 0.282, 0.289, 0.299, 0.309, 0.322, 0.329, 0.335, 0.339, 0.341, 0.341, 0.342, 0.342, 0.342, 0.341, 0.341, 0.339, 0.339, 0.338, 0.338, 0.337, 0.336, 0.335, 0.334, 0.332, 0.332, 0.331, 0.331, 0.33, 0.329, 0.328, 0.328, 0.327, 0.326, 0.325, 0.324, 0.324, 0.324, 0.323, 0.322, 0.321, 0.32, 0.318, 0.316, 0.315, 0.315, 0.314, 0.314}, _
            New Double() {0.065, 0.068, 0.07, 0.072, 0.073, 0.073, 0.074, 0.074, 0.074, 0.073, 0.073, 0.073, 0.073, 0.073, 0.074, 0.075, 0.077, 0.08, 0.085, 0.094, 0.109, 0.126, 0.148, 0.172, 0.198, 0.221, 0.241, 0.26, 0.278, 0.302, 0.339, 0.37, 0.392, 0.399, 0.4, 0.393, 0.38, 0.365, 0.349, 0.332, 0.315, 0.299, 0.285, 0.272, 0.264, 0.257, 0.252, 0.247, 0.241, 0.235, 0.229, 0.224, 0.22, 0.217, 0.216, 0.216, 0.219, 0.224, 0.23, 0.238, 0.251, 0.269, 0.288, 0.312, 0.34, 0.366, 0.39, 0.412, 0.431, 0.447, 0.46, 0.472, 0.481, 0.488, 0.493, 0.497, 0.5, 0.502, 0.505, 0.51, 0.516}, _
            New Double() {0.074, 0.083, 0.093, 0.105, 0.116, 0.121, 0.124, 0.126, 0.128, 0.131, 0.135, 0.139, 0.144, 0.151, 0.161, 0.172, 0.186, 0.205, 0.229, 0.254, 0.281, 0.308, 0.332, 0.352, 0.37, 0.383, 0.39, 0.394, 0.395, 0.392, 0.385, 0.377, 0.367, 0.354, 0.341, 0.327, 0.312, 0.296, 0.28, 0.263, 0.247, 0.229, 0.214, 0.198, 0.185, 0.175, 0.169, 0.164, 0.16, 0.156, 0.154, 0.152, 0.151, 0.149, 0.148, 0.148, 0.148, 0.149, 0.151, 0.154, 0.158, 0.162, 0.165, 0.168, 0.17, 0.171, 0.17, 0.168, 0.166, 0.164, 0.164, 0.165, 0.168, 0.172, 0.177, 0.181, 0.185, 0.189, 0.192, 0.194, 0.197}, _
            New Double() {0.295, 0.306, 0.31, 0.312, 0.313, 0.315, 0.319, 0.322, 0.326, 0.33, 0.334, 0.339, 0.346, 0.352, 0.36, 0.369, 0.381, 0.394, 0.403, 0.41, 0.415, 0.418, 0.419, 0.417, 0.413, 0.409, 0.403, 0.396, 0.389, 0.381, 0.372, 0.363, 0.353, 0.342, 0.331, 0.32, 0.308, 0.296, 0.284, 0.271, 0.26, 0.247, 0.232, 0.22, 0.21, 0.2, 0.194, 0.189, 0.185, 0.183, 0.18, 0.177, 0.176, 0.175, 0.175, 0.175, 0.175, 0.177, 0.18, 0.183, 0.186, 0.189, 0.192, 0.195, 0.199, 0.2, 0.199, 0.198, 0.196, 0.195, 0.195, 0.196, 0.197, 0.2, 0.203, 0.205, 0.208, 0.212, 0.215, 0.217, 0.219}, _
            New Double() {0.151, 0.203, 0.265, 0.339, 0.41, 0.464, 0.492, 0.508, 0.517, 0.524, 0.531, 0.538, 0.544, 0.551, 0.556, 0.556, 0.554, 0.549, 0.541, 0.531, 0.519, 0.504, 0.488, 0.469, 0.45, 0.431, 0.414, 0.395, 0.377, 0.358, 0.341, 0.325, 0.309, 0.293, 0.279, 0.265, 0.253, 0.241, 0.234, 0.227, 0.225, 0.222, 0.221, 0.22, 0.22, 0.22, 0.22, 0.22, 0.223, 0.227, 0.233, 0.239, 0.244, 0.251, 0.258, 0.263, 0.268, 0.273, 0.278, 0.281, 0.283, 0.286, 0.291, 0.296, 0.302, 0.313, 0.325, 0.338, 0.351, 0.364, 0.376, 0.389, 0.401, 0.413, 0.425, 0.436, 0.447, 0.458, 0.469, 0.477, 0.485}, _
            New Double() {0.378, 0.459, 0.524, 0.546, 0.551, 0.555, 0.559, 0.56, 0.561, 0.558, 0.556, 0.551, 0.544, 0.535, 0.522, 0.506, 0.488, 0.469, 0.448, 0.429, 0.408, 0.385, 0.363, 0.341, 0.324, 0.311, 0.301, 0.291, 0.283, 0.273, 0.265, 0.26, 0.257, 0.257, 0.259, 0.26, 0.26, 0.258, 0.256, 0.254, 0.254, 0.259, 0.27, 0.284, 0.302, 0.324, 0.344, 0.362, 0.377, 0.389, 0.4, 0.41, 0.42, 0.429, 0.438, 0.445, 0.452, 0.457, 0.462, 0.466, 0.468, 0.47, 0.473, 0.477, 0.483, 0.489, 0.496, 0.503, 0.511, 0.518, 0.525, 0.531, 0.536, 0.541, 0.546, 0.55, 0.553, 0.556, 0.559, 0.561, 0.563}, _
            New Double() {0.104, 0.129, 0.17, 0.24, 0.319, 0.416, 0.462, 0.482, 0.49, 0.488, 0.482, 0.473, 0.462, 0.45, 0.439, 0.426, 0.413, 0.397, 0.382, 0.366, 0.352, 0.337, 0.325, 0.31, 0.299, 0.289, 0.283, 0.276, 0.27, 0.262, 0.256, 0.251, 0.25, 0.251, 0.254, 0.258, 0.264, 0.269, 0.272, 0.274, 0.278, 0.284, 0.295, 0.316, 0.348, 0.384, 0.434, 0.482, 0.528, 0.568, 0.604, 0.629, 0.648, 0.663, 0.676, 0.685, 0.693, 0.7, 0.705, 0.709, 0.712, 0.715, 0.717, 0.719, 0.721, 0.72, 0.719, 0.722, 0.725, 0.727, 0.729, 0.73, 0.73, 0.73, 0.73, 0.73, 0.73, 0.73, 0.73, 0.73, 0.73}}

        ''' <summary>
        ''' Ra of a spectrum at 5 nm steps from 380 nm; 0 for a dark spectrum.
        ''' </summary>
        Friend Shared Function GeneralIndex(ByVal spd() As Double) As Single
            Dim X, Y, Z As Double
            CIE1931.Tristimulus(spd, X, Y, Z)
            If Y <= 0 Then Return 0
            Dim T As Double = New CIEColor(CSng(X), CSng(Y), CSng(Z)).CCTemp
            If T <= 0 Then Return 0
            Dim reference() As Double
            If T < 5000 Then
                reference = CIE1931.PlanckSpectrum(T)
            Else
                reference = Daylight(T)
            End If

            Dim uk, vk, ur, vr As Double
            Dim Yk As Double = Normalise(spd)
            Dim Yr As Double = Normalise(reference)
            IlluminantUV(spd, uk, vk)
            IlluminantUV(reference, ur, vr)
            Dim ck As Double = C(uk, vk)
            Dim dk As Double = D(uk, vk)
            Dim cr As Double = C(ur, vr)
            Dim dr As Double = D(ur, vr)

            Dim sum As Double = 0
            For i As Integer = 0 To mTCS.Length - 1
                ' Sample under the reference illuminant
                Dim Yri, uri, vri As Double
                SampleYUV(reference, Yr, mTCS(i), Yri, uri, vri)
                ' Sample under the test illuminant, then adapted (von Kries) to the reference
                Dim Yki, uki, vki As Double
                SampleYUV(spd, Yk, mTCS(i), Yki, uki, vki)
                Dim cki As Double = C(uki, vki)
                Dim dki As Double = D(uki, vki)
                Dim den As Double = 16.518 + 1.481 * (cr / ck) * cki - (dr / dk) * dki
                Dim uai As Double = (10.872 + 0.404 * (cr / ck) * cki - 4.0 * (dr / dk) * dki) / den
                Dim vai As Double = 5.52 / den
                ' W*U*V* colour difference
                Dim Wr As Double = 25.0 * Math.Pow(Yri, 1.0 / 3.0) - 17.0
                Dim Wk As Double = 25.0 * Math.Pow(Yki, 1.0 / 3.0) - 17.0
                Dim dU As Double = 13.0 * Wr * (uri - ur) - 13.0 * Wk * (uai - ur)
                Dim dV As Double = 13.0 * Wr * (vri - vr) - 13.0 * Wk * (vai - vr)
                Dim dW As Double = Wr - Wk
                sum += 100.0 - 4.6 * Math.Sqrt(dU * dU + dV * dV + dW * dW)
            Next
            Return CSng(sum / mTCS.Length)
        End Function

        ''' <summary>
        ''' CIE daylight of a correlated colour temperature, at 5 nm steps from 380 nm.
        ''' </summary>
        Private Shared Function Daylight(ByVal T As Double) As Double()
            T = Math.Min(T, 25000)
            Dim xd As Double
            If T <= 7000 Then
                xd = -4607000000.0 / (T * T * T) + 2967800.0 / (T * T) + 99.11 / T + 0.244063
            Else
                xd = -2006400000.0 / (T * T * T) + 1901800.0 / (T * T) + 247.48 / T + 0.23704
            End If
            Dim yd As Double = -3.0 * xd * xd + 2.87 * xd - 0.275
            Dim m As Double = 0.0241 + 0.2562 * xd - 0.7341 * yd
            Dim m1 As Double = (-1.3515 - 1.7703 * xd + 5.9114 * yd) / m
            Dim m2 As Double = (0.03 - 31.4424 * xd + 30.0717 * yd) / m
            Dim spd(80) As Double
            For k As Integer = 0 To 80
                Dim i As Integer = k \ 2
                Dim j As Integer = Math.Min(i + 1, 40)
                Dim f As Double = If(k Mod 2 = 0, 0.0, 0.5)
                Dim s0 As Double = mS0(i) * (1 - f) + mS0(j) * f
                Dim s1 As Double = mS1(i) * (1 - f) + mS1(j) * f
                Dim s2 As Double = mS2(i) * (1 - f) + mS2(j) * f
                spd(k) = s0 + m1 * s1 + m2 * s2
            Next
            Return spd
        End Function

        ''' <summary>
        ''' The factor that makes the illuminant's Y equal 100.
        ''' </summary>
        Private Shared Function Normalise(ByVal spd() As Double) As Double
            Dim X, Y, Z As Double
            CIE1931.Tristimulus(spd, X, Y, Z)
            Return 100.0 / Y
        End Function

        Private Shared Sub IlluminantUV(ByVal spd() As Double, ByRef u As Double, ByRef v As Double)
            Dim X, Y, Z As Double
            CIE1931.Tristimulus(spd, X, Y, Z)
            Dim den As Double = X + 15.0 * Y + 3.0 * Z
            u = 4.0 * X / den
            v = 6.0 * Y / den
        End Sub

        Private Shared Sub SampleYUV(ByVal spd() As Double, ByVal k As Double, ByVal reflectance() As Double, ByRef Y As Double, ByRef u As Double, ByRef v As Double)
            Dim lit(80) As Double
            For i As Integer = 0 To 80
                lit(i) = spd(i) * reflectance(i) * k
            Next
            Dim X, Z As Double
            CIE1931.Tristimulus(lit, X, Y, Z)
            Dim den As Double = X + 15.0 * Y + 3.0 * Z
            u = 4.0 * X / den
            v = 6.0 * Y / den
        End Sub

        Private Shared Function C(ByVal u As Double, ByVal v As Double) As Double
            Return (4.0 - u - 10.0 * v) / v
        End Function

        Private Shared Function D(ByVal u As Double, ByVal v As Double) As Double
            Return (1.708 * v + 0.404 - 1.481 * u) / v
        End Function
    End Class

End Namespace
