Option Explicit On

Imports RadiantCommon

''' <summary>
''' Radar plots of a measured quantity read straight from the model's measurements, in
''' FarFieldGenerator's radar geometry: 361 × 361 pixels, the centre pixel on the axis, pixel
''' radius proportional to inclination and the edge circle at the maximum inclination.
''' </summary>
Public Class NearFieldGeneratorClass

    ''' <summary>
    ''' The engine whose open model is plotted; open it with RSMOpenAndConnect first.
    ''' </summary>
    Public Property RayEngine As New RayEngine(0)

    ''' <summary>
    ''' Y holds the plotted quantity: CRI for the CRI term (the measurement list keeps it in the X
    ''' slot), otherwise the Y intensity. X and Z keep the far-field map's X and Z. Backward looks
    ''' along −Z (inclination 180° minus the radius angle), Forward and Both along +Z. Pixels outside
    ''' the circle are 0. Returns Nothing when the far-field map cannot be built.
    ''' </summary>
    Public Function BuildNearFieldIntensityRadarPlot(ByVal view As RadarPlotViewEnum, ByVal maxInclinationDeg As Integer, ByVal type As PhotometricTermType) As MeasurementF
        Const Size As Integer = 361
        Dim center As Integer = (Size - 1) \ 2
        Dim degreesPerPixel As Single = 2.0F * maxInclinationDeg / (Size - 1)
        Dim bilinear As New RadiantCommon.Interpolation.Linear
        Dim plot As New MeasurementF

        RayEngine.BuildMeasurementList(type)
        Dim rect As MeasurementF = RayEngine.BuildRectangularMeasurement(type)
        If rect Is Nothing Then
            Return Nothing
        End If

        Dim slot() As Integer = {0, If(type = PhotometricTermType.CRI, 0, 1), 2}
        For t As Integer = 0 To 2
            Dim map(,) As Single = rect.TristimulusArray(CType(slot(t), MeasurementBase.TristimlusType))
            Dim arr(Size - 1, Size - 1) As Single
            For i As Integer = 0 To Size - 1
                For j As Integer = 0 To Size - 1
                    Dim r As Double = Math.Sqrt((i - center) ^ 2 + (j - center) ^ 2)
                    If r <= center Then
                        Dim inclination As Double = r * degreesPerPixel
                        If view = RadarPlotViewEnum.Backward Then inclination = 180.0 - inclination
                        ' Positive X and Y lie toward lower column and row indices, as in
                        ' FarFieldGenerator.
                        Dim azimuth As Double = Math.Atan2(center - j, center - i) * 180.0 / Math.PI
                        If azimuth < 0 Then azimuth += 360.0
                        arr(i, j) = bilinear.Interpolate(map, CSng(azimuth / rect.ScaleFactorCol), CSng(inclination / rect.ScaleFactorRow))
                    End If
                Next
            Next
            plot.TristimulusArray(CType(t, MeasurementBase.TristimlusType)) = arr
        Next
        plot.ScaleFactorCol = degreesPerPixel
        plot.ScaleFactorRow = degreesPerPixel
        plot.CenterCol = center
        plot.CenterRow = center
        Return plot
    End Function

End Class
