' Stand-in for the maker's RadiantCommon library: measurements (MeasurementBase, Measurement,
' MeasurementF), the float image RiImageF, image statistics RiImageStats and the regions of
' interest. Small working replacement written from the callers in src/.
'
' Tristimulus arrays are indexed (column, row): NbrCols = GetLength(0), NbrRows = GetLength(1).
' They are handed out live, so callers edit them in place. A physical value is the stored pixel
' times TrisScaleFactor. A channel that was never set is Nothing.

Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace RadiantCommon

    ''' <summary>
    ''' What every measurement has: geometry (centre, scale factors, units), the photometric
    ''' description and the pixel tools that work on any of the tristimulus channels.
    ''' </summary>
    Public MustInherit Class MeasurementBase

        ''' <summary>The tristimulus channels. The names of several generations share one value.</summary>
        Public Enum TristimlusType
            X = 0
            Y = 1
            Z = 2
            rsX = 0
            rsY = 1
            rsZ = 2
            TristimulusX = 0
            TristimulusY = 1
            TristimulusZ = 2
        End Enum

        Public Enum CoordinateSystemType
            crtRectangular = 0
            crtAngular = 1
            Spherical = 2
            SIG = 3
        End Enum

        Public Enum FalseColorOptions
            Grayscale = 0
        End Enum

        Public Enum MeasurementContentType
            mctLuminance = 0
            mctRadiantIntensity = 1
        End Enum

        Public Enum TransformMethod
            Radiant = 0
        End Enum

        ''' <summary>Marks a measurement whose distance unit has not been given yet.</summary>
        Private Const UnknownUnit As Integer = -1

        Protected mScaleFactorCol As Single
        Protected mScaleFactorRow As Single
        Protected mCenterCol As Integer
        Protected mCenterRow As Integer
        Protected mContent As MeasurementContentType
        Protected mCoordinateSystem As CoordinateSystemType
        Protected mDatabaseID As Integer
        Protected mDistanceUnit As DistanceUnitType
        Protected mPhotometricTerm As PhotometricTermType
        Protected mPhotometricUnit As PhotometricUnitType
        Protected mSpectralResponse As SpectralResponseType
        Protected mImageStats() As RiImageStats
        Protected mTrisScaleFactor As Single

        Private mBinLevelCol As Short
        Private mBinLevelRow As Short
        Private mCCDTemperature As Single
        Private mDescription As String
        Private mNotes As String
        Private mDUTDistance As Single
        Private mDUTPositionX As Single
        Private mMeasurementDateTime As Date
        Private mNbrAveraged As Short
        Private mPhotometric() As Single

        ''' <summary>The stored value of a pixel (before TrisScaleFactor); 0 for an absent channel.</summary>
        Protected MustOverride Function PixelValue(ByVal t As TristimlusType, ByVal col As Integer, ByVal row As Integer) As Single

        Protected MustOverride Function HasChannel(ByVal t As TristimlusType) As Boolean

        Public MustOverride ReadOnly Property NbrCols() As Integer

        Public MustOverride ReadOnly Property NbrRows() As Integer

        ''' <summary>Resets every member to its default (unit unknown, unit scale, no stats).</summary>
        Public Overridable Sub Initialize()
            mScaleFactorCol = 1.0F
            mScaleFactorRow = 1.0F
            mCenterCol = 0
            mCenterRow = 0
            mContent = MeasurementContentType.mctLuminance
            mCoordinateSystem = CoordinateSystemType.crtRectangular
            mDatabaseID = 0
            mDistanceUnit = CType(UnknownUnit, DistanceUnitType)
            mPhotometricTerm = PhotometricTermType.Intensity
            mPhotometricUnit = PhotometricUnitType.Arbitrary
            mSpectralResponse = SpectralResponseType.Photometric
            mImageStats = New RiImageStats(6) {}
            mTrisScaleFactor = 1.0F
            mBinLevelCol = 1
            mBinLevelRow = 1
            mCCDTemperature = 0.0F
            mDescription = ""
            mNotes = ""
            mDUTDistance = 0.0F
            mDUTPositionX = 0.0F
            mMeasurementDateTime = Date.Now
            mNbrAveraged = 1
            mPhotometric = New Single(2) {}
        End Sub

        ''' <summary>Copies every base member into target; the stats array is copied, not shared.</summary>
        Friend Sub CopyBaseTo(ByVal target As MeasurementBase)
            target.mScaleFactorCol = mScaleFactorCol
            target.mScaleFactorRow = mScaleFactorRow
            target.mCenterCol = mCenterCol
            target.mCenterRow = mCenterRow
            target.mContent = mContent
            target.mCoordinateSystem = mCoordinateSystem
            target.mDatabaseID = mDatabaseID
            target.mDistanceUnit = mDistanceUnit
            target.mPhotometricTerm = mPhotometricTerm
            target.mPhotometricUnit = mPhotometricUnit
            target.mSpectralResponse = mSpectralResponse
            target.mImageStats = If(mImageStats Is Nothing, New RiImageStats(6) {}, CType(mImageStats.Clone(), RiImageStats()))
            target.mTrisScaleFactor = mTrisScaleFactor
            target.mBinLevelCol = mBinLevelCol
            target.mBinLevelRow = mBinLevelRow
            target.mCCDTemperature = mCCDTemperature
            target.mDescription = mDescription
            target.mNotes = mNotes
            target.mDUTDistance = mDUTDistance
            target.mDUTPositionX = mDUTPositionX
            target.mMeasurementDateTime = mMeasurementDateTime
            target.mNbrAveraged = mNbrAveraged
            target.mPhotometric = If(mPhotometric Is Nothing, New Single(2) {}, CType(mPhotometric.Clone(), Single()))
        End Sub

#Region "Properties"

        Public Property BinLevelCol() As Short
            Get
                Return mBinLevelCol
            End Get
            Set(ByVal value As Short)
                mBinLevelCol = value
            End Set
        End Property

        Public Property BinLevelRow() As Short
            Get
                Return mBinLevelRow
            End Get
            Set(ByVal value As Short)
                mBinLevelRow = value
            End Set
        End Property

        Public Property CCDTemperature() As Single
            Get
                Return mCCDTemperature
            End Get
            Set(ByVal value As Single)
                mCCDTemperature = value
            End Set
        End Property

        Public Property CenterCol() As Integer
            Get
                Return mCenterCol
            End Get
            Set(ByVal value As Integer)
                mCenterCol = value
            End Set
        End Property

        Public Property CenterRow() As Integer
            Get
                Return mCenterRow
            End Get
            Set(ByVal value As Integer)
                mCenterRow = value
            End Set
        End Property

        Public ReadOnly Property CenterColF() As Single
            Get
                Return mCenterCol
            End Get
        End Property

        Public ReadOnly Property CenterRowF() As Single
            Get
                Return mCenterRow
            End Get
        End Property

        Public Property Content() As MeasurementContentType
            Get
                Return mContent
            End Get
            Set(ByVal value As MeasurementContentType)
                mContent = value
            End Set
        End Property

        Public Property CoordinateSystem() As CoordinateSystemType
            Get
                Return mCoordinateSystem
            End Get
            Set(ByVal value As CoordinateSystemType)
                mCoordinateSystem = value
            End Set
        End Property

        Public Property DatabaseID() As Integer
            Get
                Return mDatabaseID
            End Get
            Set(ByVal value As Integer)
                mDatabaseID = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return mDescription
            End Get
            Set(ByVal value As String)
                mDescription = value
            End Set
        End Property

        ''' <summary>
        ''' Setting a length unit when the current unit is also a length unit rescales the scale
        ''' factors, so physical positions keep their size: 0.5 mm per pixel becomes 0.0005 m per
        ''' pixel. An unknown current unit or Infinity (angular data) is just replaced.
        ''' </summary>
        Public Property DistanceUnit() As DistanceUnitType
            Get
                Return mDistanceUnit
            End Get
            Set(ByVal value As DistanceUnitType)
                If IsLengthUnit(mDistanceUnit) AndAlso IsLengthUnit(value) AndAlso value <> mDistanceUnit Then
                    Dim factor As Double = UOM.GetDistanceConversionFactor(mDistanceUnit) / UOM.GetDistanceConversionFactor(value)
                    mScaleFactorCol = CSng(mScaleFactorCol * factor)
                    mScaleFactorRow = CSng(mScaleFactorRow * factor)
                End If
                mDistanceUnit = value
            End Set
        End Property

        Private Shared Function IsLengthUnit(ByVal unit As DistanceUnitType) As Boolean
            Return CInt(unit) >= 0 AndAlso unit <> DistanceUnitType.Infinity
        End Function

        Public Property DUTDistance() As Single
            Get
                Return mDUTDistance
            End Get
            Set(ByVal value As Single)
                mDUTDistance = value
            End Set
        End Property

        Public Property DUTPositionX() As Single
            Get
                Return mDUTPositionX
            End Get
            Set(ByVal value As Single)
                mDUTPositionX = value
            End Set
        End Property

        ''' <summary>Statistics of source image slot index (0 to 6).</summary>
        Public Property ImageStats(ByVal index As Integer) As RiImageStats
            Get
                Return mImageStats(index)
            End Get
            Set(ByVal value As RiImageStats)
                mImageStats(index) = value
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

        Public Property NbrAveraged() As Short
            Get
                Return mNbrAveraged
            End Get
            Set(ByVal value As Short)
                mNbrAveraged = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return mNotes
            End Get
            Set(ByVal value As String)
                mNotes = value
            End Set
        End Property

        ''' <summary>The stored photometric value (intensity) of a channel.</summary>
        Public Property Photometric(ByVal t As TristimlusType) As Single
            Get
                Return mPhotometric(t)
            End Get
            Set(ByVal value As Single)
                mPhotometric(t) = value
            End Set
        End Property

        Public Property PhotometricTerm() As PhotometricTermType
            Get
                Return mPhotometricTerm
            End Get
            Set(ByVal value As PhotometricTermType)
                mPhotometricTerm = value
            End Set
        End Property

        Public Property PhotometricUnit() As PhotometricUnitType
            Get
                Return mPhotometricUnit
            End Get
            Set(ByVal value As PhotometricUnitType)
                mPhotometricUnit = value
            End Set
        End Property

        ''' <summary>Size of a pixel along the columns, in DistanceUnit (or degrees for angular data).</summary>
        Public Property ScaleFactorCol() As Single
            Get
                Return mScaleFactorCol
            End Get
            Set(ByVal value As Single)
                mScaleFactorCol = value
            End Set
        End Property

        Public Property ScaleFactorRow() As Single
            Get
                Return mScaleFactorRow
            End Get
            Set(ByVal value As Single)
                mScaleFactorRow = value
            End Set
        End Property

        Public Property SpectralResponse() As SpectralResponseType
            Get
                Return mSpectralResponse
            End Get
            Set(ByVal value As SpectralResponseType)
                mSpectralResponse = value
            End Set
        End Property

        ''' <summary>Physical value of one stored pixel unit.</summary>
        Public Property TrisScaleFactor() As Single
            Get
                Return mTrisScaleFactor
            End Get
            Set(ByVal value As Single)
                mTrisScaleFactor = value
            End Set
        End Property

#End Region

#Region "Coordinates and colour"

        ''' <summary>Pixel (i0, i1) to physical: ((i0 − CenterCol)·ScaleFactorCol, (i1 − CenterRow)·ScaleFactorRow).</summary>
        Public Function PixelFToPhysical(ByVal pixel As PointF) As PointF
            Return New PointF((pixel.X - mCenterCol) * mScaleFactorCol, (pixel.Y - mCenterRow) * mScaleFactorRow)
        End Function

        ''' <summary>
        ''' Physical position to pixel, the inverse of PixelFToPhysical. In a Spherical (radar)
        ''' measurement the point is (azimuth°, inclination°) and the pixel lies inclination /
        ''' ScaleFactor pixels from the centre in the azimuth direction, positive X and Y toward
        ''' lower indices, as FarFieldGenerator bins its rays.
        ''' </summary>
        Public Function AngletoPixel(ByVal angle As PointF) As PointF
            If mCoordinateSystem = CoordinateSystemType.Spherical Then
                Dim azimuth As Double = angle.X * Math.PI / 180.0
                Return New PointF(CSng(mCenterCol - ToPixels(angle.Y, mScaleFactorCol) * Math.Cos(azimuth)),
                                  CSng(mCenterRow - ToPixels(angle.Y, mScaleFactorRow) * Math.Sin(azimuth)))
            End If
            Return New PointF(mCenterCol + ToPixels(angle.X, mScaleFactorCol), mCenterRow + ToPixels(angle.Y, mScaleFactorRow))
        End Function

        ''' <summary>A physical length in pixels; a zero scale factor gives 0.</summary>
        Friend Shared Function ToPixels(ByVal length As Single, ByVal scale As Single) As Single
            If scale = 0.0F Then Return 0.0F
            Return length / scale
        End Function

        ''' <summary>Physical X, Y, Z of one pixel; outside the image all are 0.</summary>
        Public Function GetColor(ByVal col As Integer, ByVal row As Integer) As CIEColor
            If col < 0 OrElse row < 0 OrElse col >= NbrCols OrElse row >= NbrRows Then Return New CIEColor(0, 0, 0)
            Return New CIEColor(PixelValue(TristimlusType.X, col, row) * mTrisScaleFactor,
                                PixelValue(TristimlusType.Y, col, row) * mTrisScaleFactor,
                                PixelValue(TristimlusType.Z, col, row) * mTrisScaleFactor)
        End Function

        ''' <summary>Physical X, Y, Z at a fractional pixel position, bilinear between pixel centres.</summary>
        Public Function GetColor(ByVal col As Single, ByVal row As Single) As CIEColor
            Dim cols As Integer = NbrCols, rows As Integer = NbrRows
            If cols = 0 OrElse rows = 0 OrElse col < -0.5F OrElse row < -0.5F OrElse col > cols - 0.5F OrElse row > rows - 0.5F Then Return New CIEColor(0, 0, 0)
            Dim x As Single = Math.Max(0.0F, Math.Min(col, cols - 1))
            Dim y As Single = Math.Max(0.0F, Math.Min(row, rows - 1))
            Dim c0 As Integer = Math.Min(CInt(Math.Floor(x)), cols - 1), r0 As Integer = Math.Min(CInt(Math.Floor(y)), rows - 1)
            Dim c1 As Integer = Math.Min(c0 + 1, cols - 1), r1 As Integer = Math.Min(r0 + 1, rows - 1)
            Dim fx As Single = x - c0, fy As Single = y - r0
            Dim v(2) As Single
            For t As Integer = 0 To 2
                Dim a As Single = PixelValue(CType(t, TristimlusType), c0, r0) * (1 - fx) + PixelValue(CType(t, TristimlusType), c1, r0) * fx
                Dim b As Single = PixelValue(CType(t, TristimlusType), c0, r1) * (1 - fx) + PixelValue(CType(t, TristimlusType), c1, r1) * fx
                v(t) = (a * (1 - fy) + b * fy) * mTrisScaleFactor
            Next
            Return New CIEColor(v(0), v(1), v(2))
        End Function

        ''' <summary>The mean physical X, Y, Z over the pixels of a region.</summary>
        Public Function GetColor(ByVal roi As RegionOfInterest) As CIEColor
            Dim cols As Integer = NbrCols, rows As Integer = NbrRows
            Dim sums(2) As Double
            Dim count As Long = 0
            For c As Integer = 0 To cols - 1
                For r As Integer = 0 To rows - 1
                    If roi.Contains(Me, c, r) Then
                        sums(0) += PixelValue(TristimlusType.X, c, r)
                        sums(1) += PixelValue(TristimlusType.Y, c, r)
                        sums(2) += PixelValue(TristimlusType.Z, c, r)
                        count += 1
                    End If
                Next
            Next
            If count = 0 Then
                ' A region smaller than a pixel takes the pixel nearest its centre.
                Dim p As PointF = roi.CenterPixel(Me)
                Return GetColor(CInt(Math.Round(p.X)), CInt(Math.Round(p.Y)))
            End If
            Return New CIEColor(CSng(sums(0) / count * mTrisScaleFactor), CSng(sums(1) / count * mTrisScaleFactor), CSng(sums(2) / count * mTrisScaleFactor))
        End Function

#End Region

#Region "Bitmaps"

        ''' <summary>
        ''' An image of the Y channel (the first present channel if Y is absent), one bitmap pixel
        ''' per measurement pixel (x = column, y = row). Unless FixedRange, MinGray/MaxGray are set
        ''' to the lowest and highest stored pixel; MinValue/MaxValue get them as physical values
        ''' (Flux: times TrisScaleFactor). GrayLevels gets the 0-255 level of each pixel. LogScale
        ''' maps through log10(1 + 9f), Inverted turns the scale over, FalseColor uses a blue to red
        ''' ramp instead of Options' grey.
        ''' </summary>
        Public Function CreateBitmapFalseColor(ByVal LogScale As Boolean, ByVal FalseColor As Boolean, ByVal FixedRange As Boolean, ByVal Options As FalseColorOptions, ByRef MinGray As Single, ByRef MaxGray As Single, ByRef MinValue As Single, ByRef MaxValue As Single, ByVal Quantity As QuantityEnum, ByVal Inverted As Boolean, ByRef GrayLevels As Byte(,)) As Bitmap
            Dim cols As Integer = NbrCols, rows As Integer = NbrRows
            If cols = 0 OrElse rows = 0 Then Return Nothing
            Dim t As TristimlusType = TristimlusType.Y
            If Not HasChannel(t) Then t = If(HasChannel(TristimlusType.X), TristimlusType.X, TristimlusType.Z)
            If Not FixedRange Then
                MinGray = Single.MaxValue
                MaxGray = Single.MinValue
                For c As Integer = 0 To cols - 1
                    For r As Integer = 0 To rows - 1
                        Dim v As Single = PixelValue(t, c, r)
                        If v < MinGray Then MinGray = v
                        If v > MaxGray Then MaxGray = v
                    Next
                Next
            End If
            MinValue = MinGray * mTrisScaleFactor
            MaxValue = MaxGray * mTrisScaleFactor
            Dim span As Single = MaxGray - MinGray
            GrayLevels = New Byte(cols - 1, rows - 1) {}
            Dim rgb(cols * rows * 3 - 1) As Byte
            For c As Integer = 0 To cols - 1
                For r As Integer = 0 To rows - 1
                    Dim f As Double = If(span > 0, (PixelValue(t, c, r) - MinGray) / span, 0.0)
                    f = Math.Max(0.0, Math.Min(1.0, f))
                    If LogScale Then f = Math.Log10(1.0 + 9.0 * f)
                    If Inverted Then f = 1.0 - f
                    Dim level As Byte = CByte(Math.Round(f * 255.0))
                    GrayLevels(c, r) = level
                    Dim colour As Color = If(FalseColor, RampColour(f), Color.FromArgb(level, level, level))
                    SetRgb(rgb, cols, c, r, colour.R, colour.G, colour.B)
                Next
            Next
            Return MakeBitmap(rgb, cols, rows)
        End Function

        ''' <summary>
        ''' A colour image: X, Y, Z turned into linear sRGB (Radiant: the sRGB D65 matrix), each
        ''' weighted by RGBFactor, scaled so the brightest component is 1, times Gain, then gamma
        ''' 1/2.2. Without X or Z the image is grey from Y. GrayLevels gets the 0-255 level of Y.
        ''' </summary>
        Public Function CreateBitmapTrueColor(ByVal Method As TransformMethod, ByVal RGBFactor As Single(), ByVal LogScale As Boolean, ByVal Gain As Single, ByVal Inverted As Boolean, ByRef GrayLevels As Byte(,)) As Bitmap
            Dim cols As Integer = NbrCols, rows As Integer = NbrRows
            If cols = 0 OrElse rows = 0 Then Return Nothing
            Dim colour As Boolean = HasChannel(TristimlusType.X) AndAlso HasChannel(TristimlusType.Z)
            Dim lin(cols * rows * 3 - 1) As Double
            Dim ys(cols * rows - 1) As Double
            Dim maxRgb As Double = 0, maxY As Double = 0
            Dim i As Integer = 0
            For c As Integer = 0 To cols - 1
                For r As Integer = 0 To rows - 1
                    Dim y As Double = PixelValue(TristimlusType.Y, c, r) * mTrisScaleFactor
                    Dim x As Double = If(colour, PixelValue(TristimlusType.X, c, r) * mTrisScaleFactor, y)
                    Dim z As Double = If(colour, PixelValue(TristimlusType.Z, c, r) * mTrisScaleFactor, y)
                    Dim v() As Double
                    If colour Then
                        v = New Double() {3.2406 * x - 1.5372 * y - 0.4986 * z, -0.9689 * x + 1.8758 * y + 0.0415 * z, 0.0557 * x - 0.204 * y + 1.057 * z}
                    Else
                        v = New Double() {y, y, y}
                    End If
                    For k As Integer = 0 To 2
                        Dim w As Double = If(RGBFactor IsNot Nothing AndAlso RGBFactor.Length > k, RGBFactor(k), 1.0)
                        lin(i * 3 + k) = Math.Max(0.0, v(k) * w)
                        maxRgb = Math.Max(maxRgb, lin(i * 3 + k))
                    Next
                    ys(i) = y
                    maxY = Math.Max(maxY, y)
                    i += 1
                Next
            Next
            GrayLevels = New Byte(cols - 1, rows - 1) {}
            Dim rgb(cols * rows * 3 - 1) As Byte
            i = 0
            For c As Integer = 0 To cols - 1
                For r As Integer = 0 To rows - 1
                    Dim b(2) As Byte
                    For k As Integer = 0 To 2
                        b(k) = ToLevel(If(maxRgb > 0, lin(i * 3 + k) / maxRgb, 0.0) * Gain, LogScale, Inverted, True)
                    Next
                    GrayLevels(c, r) = ToLevel(If(maxY > 0, ys(i) / maxY, 0.0) * Gain, LogScale, Inverted, False)
                    SetRgb(rgb, cols, c, r, b(0), b(1), b(2))
                    i += 1
                Next
            Next
            Return MakeBitmap(rgb, cols, rows)
        End Function

        Private Shared Function ToLevel(ByVal f As Double, ByVal LogScale As Boolean, ByVal Inverted As Boolean, ByVal Gamma As Boolean) As Byte
            f = Math.Max(0.0, Math.Min(1.0, f))
            If LogScale Then f = Math.Log10(1.0 + 9.0 * f)
            If Gamma Then f = Math.Pow(f, 1.0 / 2.2)
            If Inverted Then f = 1.0 - f
            Return CByte(Math.Round(f * 255.0))
        End Function

        ''' <summary>Blue, cyan, green, yellow, red for 0 to 1.</summary>
        Private Shared Function RampColour(ByVal f As Double) As Color
            Dim s As Double = f * 4.0
            Dim r, g, b As Double
            If s < 1 Then
                r = 0 : g = s : b = 1
            ElseIf s < 2 Then
                r = 0 : g = 1 : b = 2 - s
            ElseIf s < 3 Then
                r = s - 2 : g = 1 : b = 0
            Else
                r = 1 : g = Math.Max(0.0, 4 - s) : b = 0
            End If
            Return Color.FromArgb(CInt(r * 255), CInt(g * 255), CInt(b * 255))
        End Function

        Private Shared Sub SetRgb(ByVal rgb() As Byte, ByVal cols As Integer, ByVal c As Integer, ByVal r As Integer, ByVal red As Byte, ByVal green As Byte, ByVal blue As Byte)
            Dim p As Integer = (r * cols + c) * 3
            rgb(p) = blue
            rgb(p + 1) = green
            rgb(p + 2) = red
        End Sub

        Private Shared Function MakeBitmap(ByVal rgb() As Byte, ByVal cols As Integer, ByVal rows As Integer) As Bitmap
            Dim bmp As New Bitmap(cols, rows, PixelFormat.Format24bppRgb)
            Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, cols, rows), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
            For r As Integer = 0 To rows - 1
                Marshal.Copy(rgb, r * cols * 3, IntPtr.Add(data.Scan0, r * data.Stride), cols * 3)
            Next
            bmp.UnlockBits(data)
            Return bmp
        End Function

#End Region

        ''' <summary>Stored pixel value times factor, rounded into the Short range.</summary>
        Friend Shared Function Quantize(ByVal value As Double) As Short
            Return CShort(Math.Max(Short.MinValue, Math.Min(Short.MaxValue, Math.Round(value))))
        End Function

    End Class

    ''' <summary>A measurement whose tristimulus images are Short(,) arrays.</summary>
    Public Class Measurement : Inherits MeasurementBase

        Protected mTristimulus As Short()(,)

        Public Sub New()
            Initialize()
        End Sub

        ''' <summary>The three channels (any may be Nothing) and the physical value of one pixel unit.</summary>
        Public Sub New(ByVal X As Short(,), ByVal Y As Short(,), ByVal Z As Short(,), ByVal TrisScaleFactor As Single)
            Initialize()
            mTristimulus(0) = X
            mTristimulus(1) = Y
            mTristimulus(2) = Z
            mTrisScaleFactor = TrisScaleFactor
        End Sub

        ''' <summary>
        ''' A Short measurement from a float one: the same geometry and physical values, stored
        ''' so that the largest magnitude becomes MaxGray (32767 when MaxGray is 0 or less).
        ''' </summary>
        Public Sub New(ByVal m As MeasurementF, ByVal MaxGray As Integer)
            Initialize()
            If m Is Nothing Then Return
            m.CopyBaseTo(Me)
            Dim physical As Single()(,) = New Single(2)(,) {}
            For t As Integer = 0 To 2
                Dim a As Single(,) = m.GetTristimulusArray(CType(t, TristimlusType))
                If a IsNot Nothing Then
                    Dim p(a.GetUpperBound(0), a.GetUpperBound(1)) As Single
                    For c As Integer = 0 To a.GetUpperBound(0)
                        For r As Integer = 0 To a.GetUpperBound(1)
                            p(c, r) = a(c, r) * m.TrisScaleFactor
                        Next
                    Next
                    physical(t) = p
                End If
            Next
            StorePhysical(physical, MaxGray)
        End Sub

        Public Overrides Sub Initialize()
            MyBase.Initialize()
            mTristimulus = New Short(2)(,) {}
        End Sub

        ''' <summary>Stores physical channels as Short with one TrisScaleFactor for all.</summary>
        Private Sub StorePhysical(ByVal physical As Single()(,), ByVal MaxGray As Integer)
            If MaxGray <= 0 OrElse MaxGray > Short.MaxValue Then MaxGray = Short.MaxValue
            Dim peak As Double = 0
            For t As Integer = 0 To 2
                If physical(t) IsNot Nothing Then
                    For Each v As Single In physical(t)
                        If Math.Abs(v) > peak AndAlso Not Single.IsInfinity(v) Then peak = Math.Abs(v)
                    Next
                End If
            Next
            mTrisScaleFactor = If(peak > 0, CSng(peak / MaxGray), 1.0F)
            For t As Integer = 0 To 2
                If physical(t) Is Nothing Then
                    mTristimulus(t) = Nothing
                Else
                    Dim a As Single(,) = physical(t)
                    Dim s(a.GetUpperBound(0), a.GetUpperBound(1)) As Short
                    For c As Integer = 0 To a.GetUpperBound(0)
                        For r As Integer = 0 To a.GetUpperBound(1)
                            s(c, r) = Quantize(a(c, r) / mTrisScaleFactor)
                        Next
                    Next
                    mTristimulus(t) = s
                End If
            Next
        End Sub

        Private Function FirstChannel() As Short(,)
            If mTristimulus(1) IsNot Nothing Then Return mTristimulus(1)
            If mTristimulus(0) IsNot Nothing Then Return mTristimulus(0)
            Return mTristimulus(2)
        End Function

        Public Overrides ReadOnly Property NbrCols() As Integer
            Get
                Dim a As Short(,) = FirstChannel()
                Return If(a Is Nothing, 0, a.GetLength(0))
            End Get
        End Property

        Public Overrides ReadOnly Property NbrRows() As Integer
            Get
                Dim a As Short(,) = FirstChannel()
                Return If(a Is Nothing, 0, a.GetLength(1))
            End Get
        End Property

        Protected Overrides Function HasChannel(ByVal t As TristimlusType) As Boolean
            Return mTristimulus(t) IsNot Nothing
        End Function

        Protected Overrides Function PixelValue(ByVal t As TristimlusType, ByVal col As Integer, ByVal row As Integer) As Single
            Dim a As Short(,) = mTristimulus(t)
            If a Is Nothing OrElse col < 0 OrElse row < 0 OrElse col > a.GetUpperBound(0) OrElse row > a.GetUpperBound(1) Then Return 0.0F
            Return a(col, row)
        End Function

        ''' <summary>The live array of a channel (Nothing when absent).</summary>
        Public Function GetTristimulusArray(ByVal t As TristimlusType) As Short(,)
            Return mTristimulus(t)
        End Function

        Public ReadOnly Property TristimulusArray(ByVal t As TristimlusType) As Short(,)
            Get
                Return mTristimulus(t)
            End Get
        End Property

        ''' <summary>Copies everything (arrays deep) into MyClone.</summary>
        Public Sub Clone(ByVal MyClone As Measurement)
            CopyBaseTo(MyClone)
            MyClone.mTristimulus = New Short(2)(,) {}
            For t As Integer = 0 To 2
                If mTristimulus(t) IsNot Nothing Then MyClone.mTristimulus(t) = CType(mTristimulus(t).Clone(), Short(,))
            Next
        End Sub

        ''' <summary>
        ''' Builds the channels from source images: channel r (1, 2, 3 → X, Y, Z) is the sum over
        ''' k of Xfer(r, k) × image k. A channel with no contributing image is Nothing. The
        ''' geometry comes from the first image present.
        ''' </summary>
        Public Sub CreateMeasurement(ByVal Images As RiImageF(), ByVal Xfer As Single(,))
            Dim physical As Single()(,) = New Single(2)(,) {}
            Dim geometry As RiImageF = Nothing
            For Each image As RiImageF In Images
                If image IsNot Nothing AndAlso image.Data IsNot Nothing Then
                    geometry = image
                    Exit For
                End If
            Next
            If geometry Is Nothing Then
                mTristimulus = New Short(2)(,) {}
                Return
            End If
            Dim cols As Integer = geometry.Data.GetLength(0), rows As Integer = geometry.Data.GetLength(1)
            For ch As Integer = 1 To 3
                If ch > Xfer.GetUpperBound(0) Then Exit For
                Dim sum(,) As Single = Nothing
                For k As Integer = 0 To Math.Min(Images.GetUpperBound(0), Xfer.GetUpperBound(1))
                    Dim w As Single = Xfer(ch, k)
                    If w = 0.0F OrElse Images(k) Is Nothing OrElse Images(k).Data Is Nothing Then Continue For
                    If sum Is Nothing Then sum = New Single(cols - 1, rows - 1) {}
                    Dim d(,) As Single = Images(k).Data
                    For c As Integer = 0 To Math.Min(cols, d.GetLength(0)) - 1
                        For r As Integer = 0 To Math.Min(rows, d.GetLength(1)) - 1
                            sum(c, r) += w * d(c, r)
                        Next
                    Next
                Next
                physical(ch - 1) = sum
            Next
            StorePhysical(physical, 0)
            mCenterCol = geometry.CenterCol
            mCenterRow = geometry.CenterRow
            mScaleFactorCol = geometry.ScaleFactorCol
            mScaleFactorRow = geometry.ScaleFactorRow
        End Sub

        ''' <summary>
        ''' RS6/RS7 images. Their codec is not available in this stand-in (RiImage holds no
        ''' pixels), so the measurement is left without channels.
        ''' </summary>
        Public Sub CreateMeasurement(ByVal Images As RiImage(), ByVal Xfer As Single(,))
            mTristimulus = New Short(2)(,) {}
        End Sub

#Region "Stored form"

        ''' <summary>Decodes one channel blob written by GetCompressedTristimulusArray with the same format.</summary>
        Public Sub SetTristimulusArray(ByVal t As TristimlusType, ByVal Format As CompressedFormat, ByVal Data As Byte(), ByVal NbrCols As Integer, ByVal NbrRows As Integer)
            mTristimulus(t) = ImageCodecs.DecodeChannel(Format, Data, NbrCols, NbrRows)
        End Sub

        ''' <summary>Decodes the all-channel blob written by GetCompressedTristimulusArrays.</summary>
        Public Sub SetTristimulusArrayAll(ByVal Format As CompressedFormat, ByVal Data As Byte(), ByVal NbrCols As Integer, ByVal NbrRows As Integer)
            mTristimulus = ImageCodecs.DecodeAll(Data, NbrCols, NbrRows)
        End Sub

        ''' <summary>One channel encoded in Format (Nothing when the channel is absent).</summary>
        Public Function GetCompressedTristimulusArray(ByVal t As TristimlusType, ByVal Format As CompressedFormat, ByVal CompressionLevel As Long) As Byte()
            Return ImageCodecs.EncodeChannel(Format, mTristimulus(t), CompressionLevel)
        End Function

        ''' <summary>All channels in one blob (rsCompressAll; stored in the TrisY column).</summary>
        Public Function GetCompressedTristimulusArrays(ByVal Format As CompressedFormat, ByVal CompressionLevel As Long) As Byte()
            Return ImageCodecs.EncodeAll(mTristimulus, CompressionLevel)
        End Function

#End Region

#Region "Arithmetic"

        ''' <summary>Pixel-by-pixel sum of the physical values of two measurements of the same size.</summary>
        Public Shared Operator +(ByVal m1 As Measurement, ByVal m2 As Measurement) As Measurement
            If m1.NbrCols <> m2.NbrCols OrElse m1.NbrRows <> m2.NbrRows Then Return addAdvanced(m1, m2)
            Dim result As New Measurement
            m1.Clone(result)
            If m1.mTrisScaleFactor = m2.mTrisScaleFactor AndAlso result.AddPixels(m2) Then Return result
            Dim physical As Single()(,) = New Single(2)(,) {}
            For t As Integer = 0 To 2
                Dim a As Short(,) = m1.mTristimulus(t), b As Short(,) = m2.mTristimulus(t)
                If a Is Nothing AndAlso b Is Nothing Then Continue For
                Dim p(m1.NbrCols - 1, m1.NbrRows - 1) As Single
                For c As Integer = 0 To p.GetUpperBound(0)
                    For r As Integer = 0 To p.GetUpperBound(1)
                        If a IsNot Nothing Then p(c, r) = a(c, r) * m1.mTrisScaleFactor
                        If b IsNot Nothing Then p(c, r) += b(c, r) * m2.mTrisScaleFactor
                    Next
                Next
                physical(t) = p
            Next
            result.StorePhysical(physical, 0)
            Return result
        End Operator

        ''' <summary>
        ''' Adds m's stored pixels to these (same size and TrisScaleFactor) when every sum fits in
        ''' a Short; False, with nothing changed, when one does not.
        ''' </summary>
        Private Function AddPixels(ByVal m As Measurement) As Boolean
            For t As Integer = 0 To 2
                Dim a As Short(,) = mTristimulus(t), b As Short(,) = m.mTristimulus(t)
                If a Is Nothing OrElse b Is Nothing Then Continue For
                For c As Integer = 0 To a.GetUpperBound(0)
                    For r As Integer = 0 To a.GetUpperBound(1)
                        Dim v As Integer = CInt(a(c, r)) + b(c, r)
                        If v > Short.MaxValue OrElse v < Short.MinValue Then Return False
                    Next
                Next
            Next
            For t As Integer = 0 To 2
                Dim a As Short(,) = mTristimulus(t), b As Short(,) = m.mTristimulus(t)
                If b Is Nothing Then Continue For
                If a Is Nothing Then
                    mTristimulus(t) = CType(b.Clone(), Short(,))
                Else
                    For c As Integer = 0 To a.GetUpperBound(0)
                        For r As Integer = 0 To a.GetUpperBound(1)
                            a(c, r) += b(c, r)
                        Next
                    Next
                End If
            Next
            Return True
        End Function

        ''' <summary>A copy with every physical value multiplied by ScaleFactor.</summary>
        Public Shared Operator *(ByVal ScaleFactor As Single, ByVal m As Measurement) As Measurement
            Dim result As New Measurement
            m.Clone(result)
            result.mTrisScaleFactor = m.mTrisScaleFactor * ScaleFactor
            Return result
        End Operator

        ''' <summary>
        ''' Sum of two measurements of different size or centre. The result uses m1's pixel size and
        ''' covers both images placed by their centres; each result pixel adds the pixel of each
        ''' measurement at the same physical position (0 outside it).
        ''' </summary>
        Public Shared Function addAdvanced(ByVal m1 As Measurement, ByVal m2 As Measurement) As Measurement
            Dim result As New Measurement
            m1.Clone(result)
            Dim sc As Single = If(m1.mScaleFactorCol = 0, 1.0F, m1.mScaleFactorCol)
            Dim sr As Single = If(m1.mScaleFactorRow = 0, 1.0F, m1.mScaleFactorRow)
            ' Extents of both images in physical units.
            Dim x0 As Double = Math.Min(-m1.mCenterCol * sc, -m2.mCenterCol * m2.mScaleFactorCol)
            Dim y0 As Double = Math.Min(-m1.mCenterRow * sr, -m2.mCenterRow * m2.mScaleFactorRow)
            Dim x1 As Double = Math.Max((m1.NbrCols - 1 - m1.mCenterCol) * sc, (m2.NbrCols - 1 - m2.mCenterCol) * m2.mScaleFactorCol)
            Dim y1 As Double = Math.Max((m1.NbrRows - 1 - m1.mCenterRow) * sr, (m2.NbrRows - 1 - m2.mCenterRow) * m2.mScaleFactorRow)
            Dim cols As Integer = CInt(Math.Round((x1 - x0) / sc)) + 1
            Dim rows As Integer = CInt(Math.Round((y1 - y0) / sr)) + 1
            result.mCenterCol = CInt(Math.Round(-x0 / sc))
            result.mCenterRow = CInt(Math.Round(-y0 / sr))
            Dim physical As Single()(,) = New Single(2)(,) {}
            For t As Integer = 0 To 2
                If m1.mTristimulus(t) Is Nothing AndAlso m2.mTristimulus(t) Is Nothing Then Continue For
                Dim p(cols - 1, rows - 1) As Single
                For c As Integer = 0 To cols - 1
                    For r As Integer = 0 To rows - 1
                        Dim pos As PointF = result.PixelFToPhysical(New PointF(c, r))
                        For Each m As Measurement In New Measurement() {m1, m2}
                            Dim pix As PointF = m.AngletoPixelLinear(pos)
                            p(c, r) += m.PixelValue(CType(t, TristimlusType), CInt(Math.Round(pix.X)), CInt(Math.Round(pix.Y))) * m.mTrisScaleFactor
                        Next
                    Next
                Next
                physical(t) = p
            Next
            result.StorePhysical(physical, 0)
            Return result
        End Function

        Private Function AngletoPixelLinear(ByVal pos As PointF) As PointF
            Return New PointF(mCenterCol + ToPixels(pos.X, mScaleFactorCol), mCenterRow + ToPixels(pos.Y, mScaleFactorRow))
        End Function

#End Region

    End Class

    ''' <summary>A measurement whose tristimulus images are Single(,) arrays.</summary>
    Public Class MeasurementF : Inherits MeasurementBase

        Protected mTristimulus As Single()(,)

        Public Sub New()
            Initialize()
        End Sub

        ''' <summary>The same measurement with physical values (pixel × TrisScaleFactor) as Single; TrisScaleFactor becomes 1.</summary>
        Public Sub New(ByVal m As Measurement)
            Initialize()
            If m Is Nothing Then Return
            m.CopyBaseTo(Me)
            For t As Integer = 0 To 2
                Dim a As Short(,) = m.GetTristimulusArray(CType(t, TristimlusType))
                If a IsNot Nothing Then
                    Dim f(a.GetUpperBound(0), a.GetUpperBound(1)) As Single
                    For c As Integer = 0 To a.GetUpperBound(0)
                        For r As Integer = 0 To a.GetUpperBound(1)
                            f(c, r) = a(c, r) * m.TrisScaleFactor
                        Next
                    Next
                    mTristimulus(t) = f
                End If
            Next
            mTrisScaleFactor = 1.0F
        End Sub

        Public Overrides Sub Initialize()
            MyBase.Initialize()
            mTristimulus = New Single(2)(,) {}
        End Sub

        Private Function FirstChannel() As Single(,)
            If mTristimulus(1) IsNot Nothing Then Return mTristimulus(1)
            If mTristimulus(0) IsNot Nothing Then Return mTristimulus(0)
            Return mTristimulus(2)
        End Function

        Public Overrides ReadOnly Property NbrCols() As Integer
            Get
                Dim a As Single(,) = FirstChannel()
                Return If(a Is Nothing, 0, a.GetLength(0))
            End Get
        End Property

        Public Overrides ReadOnly Property NbrRows() As Integer
            Get
                Dim a As Single(,) = FirstChannel()
                Return If(a Is Nothing, 0, a.GetLength(1))
            End Get
        End Property

        Protected Overrides Function HasChannel(ByVal t As TristimlusType) As Boolean
            Return mTristimulus(t) IsNot Nothing
        End Function

        Protected Overrides Function PixelValue(ByVal t As TristimlusType, ByVal col As Integer, ByVal row As Integer) As Single
            Dim a As Single(,) = mTristimulus(t)
            If a Is Nothing OrElse col < 0 OrElse row < 0 OrElse col > a.GetUpperBound(0) OrElse row > a.GetUpperBound(1) Then Return 0.0F
            Return a(col, row)
        End Function

        ''' <summary>The live array of a channel (Nothing when absent).</summary>
        Public Function GetTristimulusArray(ByVal t As TristimlusType) As Single(,)
            Return mTristimulus(t)
        End Function

        Public Function GetTristimulusArrayF(ByVal t As TristimlusType) As Single(,)
            Return mTristimulus(t)
        End Function

        ''' <summary>The live array of a channel; setting it replaces the channel (physical values).</summary>
        Public Property TristimulusArray(ByVal t As TristimlusType) As Single(,)
            Get
                Return mTristimulus(t)
            End Get
            Set(ByVal value As Single(,))
                mTristimulus(t) = value
            End Set
        End Property

        ''' <summary>A deep copy.</summary>
        Public Function Clone() As MeasurementF
            Dim result As New MeasurementF
            CopyBaseTo(result)
            For t As Integer = 0 To 2
                If mTristimulus(t) IsNot Nothing Then result.mTristimulus(t) = CType(mTristimulus(t).Clone(), Single(,))
            Next
            Return result
        End Function

    End Class

    ''' <summary>A float image with its geometry, the input of Measurement.CreateMeasurement.</summary>
    Public Class RiImageF
        Private mData As Single(,)
        Private mCenterCol As Integer
        Private mCenterRow As Integer
        Private mScaleFactorCol As Single = 1.0F
        Private mScaleFactorRow As Single = 1.0F

        ''' <summary>The pixels, indexed (column, row); the array is kept, not copied.</summary>
        Public Sub New(ByVal Data As Single(,))
            mData = Data
        End Sub

        Friend ReadOnly Property Data() As Single(,)
            Get
                Return mData
            End Get
        End Property

        Public Property CenterCol() As Integer
            Get
                Return mCenterCol
            End Get
            Set(ByVal value As Integer)
                mCenterCol = value
            End Set
        End Property

        Public Property CenterRow() As Integer
            Get
                Return mCenterRow
            End Get
            Set(ByVal value As Integer)
                mCenterRow = value
            End Set
        End Property

        Public Property ScaleFactorCol() As Single
            Get
                Return mScaleFactorCol
            End Get
            Set(ByVal value As Single)
                mScaleFactorCol = value
            End Set
        End Property

        Public Property ScaleFactorRow() As Single
            Get
                Return mScaleFactorRow
            End Get
            Set(ByVal value As Single)
                mScaleFactorRow = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Statistics of one source image: exposure, filter positions and the grey-level histogram
    ''' (count per stored grey level). The stored histogram is the gzip of the Int32 counts.
    ''' </summary>
    Public Class RiImageStats
        Private mExposureMS As Double
        Private mFilterPosition As Short
        Private mFilterPositionDescr As String = ""
        Private mFilterPositionND As Short
        Private mFilterPositionNDDescr As String = ""
        Private mHistogram As Integer() = New Integer() {}

        Public Sub New()
        End Sub

        Public Property ExposureMS() As Double
            Get
                Return mExposureMS
            End Get
            Set(ByVal value As Double)
                mExposureMS = value
            End Set
        End Property

        Public Property FilterPosition() As Short
            Get
                Return mFilterPosition
            End Get
            Set(ByVal value As Short)
                mFilterPosition = value
            End Set
        End Property

        Public Property FilterPositionDescr() As String
            Get
                Return mFilterPositionDescr
            End Get
            Set(ByVal value As String)
                mFilterPositionDescr = value
            End Set
        End Property

        Public Property FilterPositionND() As Short
            Get
                Return mFilterPositionND
            End Get
            Set(ByVal value As Short)
                mFilterPositionND = value
            End Set
        End Property

        Public Property FilterPositionNDDescr() As String
            Get
                Return mFilterPositionNDDescr
            End Get
            Set(ByVal value As String)
                mFilterPositionNDDescr = value
            End Set
        End Property

        ''' <summary>The highest grey level with a nonzero count (0 for an empty histogram).</summary>
        Public ReadOnly Property MaxGray() As Integer
            Get
                For level As Integer = mHistogram.Length - 1 To 0 Step -1
                    If mHistogram(level) > 0 Then Return level
                Next
                Return 0
            End Get
        End Property

        ''' <summary>Takes a histogram as stored (GetCompressedHistogram); Nothing or empty clears it.</summary>
        Public Sub SetHistogram(ByVal Data As Byte())
            If Data Is Nothing OrElse Data.Length = 0 Then
                mHistogram = New Integer() {}
                Return
            End If
            Dim raw() As Byte = ImageCodecs.Gunzip(Data)
            Dim counts(raw.Length \ 4 - 1) As Integer
            Buffer.BlockCopy(raw, 0, counts, 0, counts.Length * 4)
            mHistogram = counts
        End Sub

        Public Function GetCompressedHistogram() As Byte()
            Dim raw(mHistogram.Length * 4 - 1) As Byte
            Buffer.BlockCopy(mHistogram, 0, raw, 0, raw.Length)
            Return ImageCodecs.Gzip(raw, 6)
        End Function
    End Class

    ''' <summary>A set of pixels of a measurement.</summary>
    Public MustInherit Class RegionOfInterest
        Protected mLocationDistanceScale As DistanceScaleType = DistanceScaleType.dsDistance

        ''' <summary>How the region's location is given (both scales are in the measurement's scale-factor units).</summary>
        Public Property LocationDistanceScale() As DistanceScaleType
            Get
                Return mLocationDistanceScale
            End Get
            Set(ByVal value As DistanceScaleType)
                mLocationDistanceScale = value
            End Set
        End Property

        Friend MustOverride Function Contains(ByVal m As MeasurementBase, ByVal col As Integer, ByVal row As Integer) As Boolean

        ''' <summary>The pixel position of the region's centre.</summary>
        Friend MustOverride Function CenterPixel(ByVal m As MeasurementBase) As PointF
    End Class

    ''' <summary>Every pixel of the image.</summary>
    Public Class ROIEntireImage : Inherits RegionOfInterest

        Public Sub New()
        End Sub

        ''' <summary>The mean colour of the whole measurement.</summary>
        Public Function GetColor(ByVal m As MeasurementBase) As CIEColor
            Return m.GetColor(Me)
        End Function

        Friend Overrides Function Contains(ByVal m As MeasurementBase, ByVal col As Integer, ByVal row As Integer) As Boolean
            Return True
        End Function

        Friend Overrides Function CenterPixel(ByVal m As MeasurementBase) As PointF
            Return New PointF((m.NbrCols - 1) / 2.0F, (m.NbrRows - 1) / 2.0F)
        End Function
    End Class

    ''' <summary>
    ''' The pixels within Radius (in the measurement's scale-factor units) of a centre; with
    ''' unequal column and row scale factors it is an ellipse in pixels. The centre defaults to the
    ''' measurement's centre pixel.
    ''' </summary>
    Public Class ROICircle : Inherits RegionOfInterest
        Private mRadiusScale As DistanceScaleType
        Private mRadius As Single
        Private mCenterPixel As PointF
        Private mCenterSet As Boolean

        Public Sub New(ByVal RadiusScale As DistanceScaleType, ByVal Radius As Single)
            mRadiusScale = RadiusScale
            mRadius = Radius
        End Sub

        ''' <summary>The centre as a physical position on measurement m.</summary>
        Public Property Center(ByVal m As MeasurementBase) As PointF
            Get
                Return m.PixelFToPhysical(CenterPixel(m))
            End Get
            Set(ByVal value As PointF)
                mCenterPixel = New PointF(m.CenterColF + MeasurementBase.ToPixels(value.X, m.ScaleFactorCol), m.CenterRowF + MeasurementBase.ToPixels(value.Y, m.ScaleFactorRow))
                mCenterSet = True
            End Set
        End Property

        Friend Overrides Function CenterPixel(ByVal m As MeasurementBase) As PointF
            If mCenterSet Then Return mCenterPixel
            Return New PointF(m.CenterColF, m.CenterRowF)
        End Function

        Friend Overrides Function Contains(ByVal m As MeasurementBase, ByVal col As Integer, ByVal row As Integer) As Boolean
            Dim centre As PointF = CenterPixel(m)
            Dim dx As Double = (col - centre.X) * m.ScaleFactorCol
            Dim dy As Double = (row - centre.Y) * m.ScaleFactorRow
            Return dx * dx + dy * dy <= CDbl(mRadius) * mRadius
        End Function
    End Class

End Namespace
