' Stand-in for the maker's RadiantCommon library: the spectrum graph control.
' Small working replacement written from the callers in src/ (SpectrometerForm).

Imports System.Collections.Generic
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace RadiantCommon

    ''' <summary>
    ''' Plots a spectrum (Measurement) and any further spectra (MeasurementList) against wavelength.
    ''' </summary>
    Public Class SpectrometerGraph
        Inherits UserControl

        Private mMeasurement As SpectrometerMeasurement
        Private mMeasurementList As List(Of SpectrometerMeasurement)
        Private mDisplayNegative As Boolean
        Private mShowIntensityAsDefault As Boolean = True
        Private mShowLuminaceValue As Boolean = True

        Private Shared ReadOnly mListColors() As Color = {Color.DarkOrange, Color.SeaGreen, Color.Crimson, Color.MediumPurple, Color.SaddleBrown}

        Public Sub New()
            Me.DoubleBuffered = True
            Me.BackColor = Color.White
            Me.ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' The spectrum drawn in front.
        ''' </summary>
        Public Property Measurement() As SpectrometerMeasurement
            Get
                Return mMeasurement
            End Get
            Set(ByVal value As SpectrometerMeasurement)
                mMeasurement = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Further spectra drawn behind the main one.
        ''' </summary>
        Public Property MeasurementList() As List(Of SpectrometerMeasurement)
            Get
                Return mMeasurementList
            End Get
            Set(ByVal value As List(Of SpectrometerMeasurement))
                mMeasurementList = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' When False the value axis starts at 0 and negative values are clipped to it.
        ''' </summary>
        Public Property DisplayNegative() As Boolean
            Get
                Return mDisplayNegative
            End Get
            Set(ByVal value As Boolean)
                mDisplayNegative = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' True plots the spectral values as measured; False plots each spectrum relative to its peak.
        ''' </summary>
        Public Property ShowIntensityAsDefault() As Boolean
            Get
                Return mShowIntensityAsDefault
            End Get
            Set(ByVal value As Boolean)
                mShowIntensityAsDefault = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Writes the main spectrum's luminous value, chromaticity and CCT above the plot.
        ''' </summary>
        Public Property ShowLuminaceValue() As Boolean
            Get
                Return mShowLuminaceValue
            End Get
            Set(ByVal value As Boolean)
                mShowLuminaceValue = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias

            Dim spectra As New List(Of SpectrometerMeasurement)
            If Not mMeasurementList Is Nothing Then
                For Each sm As SpectrometerMeasurement In mMeasurementList
                    If Not sm Is Nothing Then spectra.Add(sm)
                Next
            End If
            If Not mMeasurement Is Nothing Then spectra.Add(mMeasurement)

            Dim plot As New Rectangle(60, 30, Math.Max(10, Me.ClientSize.Width - 80), Math.Max(10, Me.ClientSize.Height - 70))

            ' Ranges over all spectra
            Dim nmMin As Single = 380
            Dim nmMax As Single = 780
            Dim vMin As Double = 0
            Dim vMax As Double = If(mShowIntensityAsDefault, 0, 1)
            If spectra.Count > 0 Then
                nmMin = Single.MaxValue
                nmMax = Single.MinValue
                For Each sm As SpectrometerMeasurement In spectra
                    nmMin = Math.Min(nmMin, sm.WavelengthBeg)
                    nmMax = Math.Max(nmMax, sm.WavelengthEnd)
                    If mShowIntensityAsDefault Then
                        For Each value As Single In Samples(sm)
                            vMax = Math.Max(vMax, value)
                            If mDisplayNegative Then vMin = Math.Min(vMin, value)
                        Next
                    ElseIf mDisplayNegative Then
                        Dim pk As Double = Peak(sm)
                        If pk > 0 Then
                            For Each value As Single In Samples(sm)
                                vMin = Math.Min(vMin, value / pk)
                            Next
                        End If
                    End If
                Next
                If nmMax <= nmMin Then nmMax = nmMin + 1
            End If
            If vMax <= vMin Then vMax = vMin + 1
            ' Round the value range out to a 1, 2 or 5 step
            Dim tickStep As Double = Math.Pow(10, Math.Floor(Math.Log10((vMax - vMin) / 5)))
            If (vMax - vMin) / tickStep > 25 Then
                tickStep *= 5
            ElseIf (vMax - vMin) / tickStep > 10 Then
                tickStep *= 2
            End If
            vMax = Math.Ceiling(vMax / tickStep - 0.000001) * tickStep
            vMin = Math.Floor(vMin / tickStep + 0.000001) * tickStep

            Using axisPen As New Pen(Color.Black), gridPen As New Pen(Color.Gainsboro), font As New Font(FontFamily.GenericSansSerif, 8)
                ' Wavelength grid every 50 nm
                Dim firstTick As Integer = CInt(Math.Ceiling(nmMin / 50.0)) * 50
                For nm As Integer = firstTick To CInt(Math.Floor(nmMax)) Step 50
                    Dim x As Single = CSng(plot.Left + (nm - nmMin) / (nmMax - nmMin) * plot.Width)
                    g.DrawLine(gridPen, x, plot.Top, x, plot.Bottom)
                    g.DrawString(nm.ToString, font, Brushes.Black, x - 10, plot.Bottom + 4)
                Next
                ' Value grid at each step
                Dim nbrTicks As Integer = CInt(Math.Round((vMax - vMin) / tickStep))
                For i As Integer = 0 To nbrTicks
                    Dim value As Double = vMin + tickStep * i
                    Dim y As Single = CSng(plot.Bottom - i / CDbl(nbrTicks) * plot.Height)
                    g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                    g.DrawString(value.ToString("G3"), font, Brushes.Black, 2, y - 6)
                Next
                g.DrawRectangle(axisPen, plot)
                g.DrawString("Wavelength (nm)", font, Brushes.Black, plot.Left + plot.Width / 2.0F - 40, plot.Bottom + 20)

                ' Curves: the list behind, the main measurement in front
                Dim oldClip As Region = g.Clip
                g.SetClip(plot)
                For index As Integer = 0 To spectra.Count - 1
                    Dim sm As SpectrometerMeasurement = spectra(index)
                    Dim isMain As Boolean = (index = spectra.Count - 1 And Not mMeasurement Is Nothing)
                    Dim curveColor As Color = If(isMain, Color.RoyalBlue, mListColors(index Mod mListColors.Length))
                    DrawSpectrum(g, sm, plot, nmMin, nmMax, vMin, vMax, curveColor, isMain)
                Next
                g.Clip = oldClip

                If mShowLuminaceValue And Not mMeasurement Is Nothing Then
                    Dim c As CIEColor = mMeasurement.CIEColor
                    Dim text As String = String.Format("Lv = {0:G4}   x = {1:F4}   y = {2:F4}   CCT = {3:F0} K", c.Lv, c.Cx, c.Cy, c.CCTemp)
                    g.DrawString(text, font, Brushes.Black, plot.Left, 8)
                End If
            End Using
        End Sub

        Private Sub DrawSpectrum(ByVal g As Graphics, ByVal sm As SpectrometerMeasurement, ByVal plot As Rectangle, ByVal nmMin As Single, ByVal nmMax As Single, ByVal vMin As Double, ByVal vMax As Double, ByVal curveColor As Color, ByVal fill As Boolean)
            Dim values() As Single = Samples(sm)
            If values.Length < 2 Then Return
            Dim scale As Double = 1
            If Not mShowIntensityAsDefault Then
                Dim p As Double = Peak(sm)
                If p > 0 Then scale = 1 / p
            End If
            Dim pts(values.Length - 1) As PointF
            Dim stp As Single = sm.WavelengthStep
            For i As Integer = 0 To values.Length - 1
                Dim value As Double = values(i) * scale
                If Not mDisplayNegative Then value = Math.Max(0, value)
                Dim x As Double = plot.Left + (sm.WavelengthBeg + i * stp - nmMin) / (nmMax - nmMin) * plot.Width
                Dim y As Double = plot.Bottom - (value - vMin) / (vMax - vMin) * plot.Height
                pts(i) = New PointF(CSng(x), CSng(y))
            Next
            If fill Then
                Dim baseY As Single = CSng(plot.Bottom - (0 - vMin) / (vMax - vMin) * plot.Height)
                Dim area(pts.Length + 1) As PointF
                Array.Copy(pts, area, pts.Length)
                area(pts.Length) = New PointF(pts(pts.Length - 1).X, baseY)
                area(pts.Length + 1) = New PointF(pts(0).X, baseY)
                Using b As New SolidBrush(Color.FromArgb(60, curveColor))
                    g.FillPolygon(b, area)
                End Using
            End If
            Using pen As New Pen(curveColor, If(fill, 2.0F, 1.5F))
                g.DrawLines(pen, pts)
            End Using
        End Sub

        Private Shared Function Samples(ByVal sm As SpectrometerMeasurement) As Single()
            Dim n As Integer = CInt(Math.Round((sm.WavelengthEnd - sm.WavelengthBeg) / sm.WavelengthStep)) + 1
            If n < 1 Then n = 1
            Dim values(n - 1) As Single
            For i As Integer = 0 To n - 1
                values(i) = sm.Intensity(sm.WavelengthBeg + i * sm.WavelengthStep)
            Next
            Return values
        End Function

        Private Shared Function Peak(ByVal sm As SpectrometerMeasurement) As Double
            Dim p As Double = 0
            For Each value As Single In Samples(sm)
                p = Math.Max(p, value)
            Next
            Return p
        End Function
    End Class

End Namespace
