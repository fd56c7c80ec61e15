Option Explicit On

Imports RadiantCommon

Partial Public Class RayEngine

    Private Const PI As Double = Math.PI
    Private Const PI_F As Single = CSng(Math.PI)
    Private Const RADIANTODEGREE As Double = 180.0 / Math.PI

    ''' <summary>
    ''' The far-field map of mMeasurementList on the reverse ray-tracing grid: column i is azimuth
    ''' i·ScaleFactorCol from 0 to 360° inclusive (the first and last columns are the same
    ''' direction), row j is inclination j·ScaleFactorRow from 0 to 180°, in degrees per pixel.
    ''' Each measurement sets its own pixel. With useLinearInterpolationToFillSparseRegions the gaps
    ''' are filled linearly along each inclination row, then along each azimuth column; pixels still
    ''' empty take the weighted average of the nearest measurements. FPMS maps are then moved to SIG
    ''' coordinates. Returns Nothing when there are no measurements or no lookup table.
    ''' </summary>
    Friend Function BuildRectangularMeasurement(Optional ByVal type As PhotometricTermType = PhotometricTermType.Illuminance_lx) As MeasurementF
        If mMeasurementList Is Nothing OrElse mMeasurementList.Count = 0 OrElse RayTraceLUTList.Count = 0 Then
            Return Nothing
        End If

        Dim nbrCols As Integer = CInt(360.0 / AzimuthDegreeStep) + 1
        Dim nbrRows As Integer = CInt(180.0 / InclinationDegreeStep) + 1
        Dim tris(2)(,) As Single
        Dim isSet(nbrCols - 1, nbrRows - 1) As Boolean
        Dim col, row, t As Integer

        For t = 0 To 2
            tris(t) = New Single(nbrCols - 1, nbrRows - 1) {}
        Next

        For Each md As MeasurementDirection In mMeasurementList.Values
            col = CInt(((md.AzimuthXAngleDeg Mod 360.0F + 360.0F) Mod 360.0F) / AzimuthDegreeStep) Mod (nbrCols - 1)
            row = Math.Min(Math.Max(CInt(md.InclinationAngleDeg / InclinationDegreeStep), 0), nbrRows - 1)
            For t = 0 To 2
                tris(t)(col, row) = md(t)
            Next
            isSet(col, row) = True
        Next

        If useLinearInterpolationToFillSparseRegions Then
            For row = 0 To nbrRows - 1
                FillLineLinear(tris, isSet, row, True)
            Next
            For col = 0 To nbrCols - 1
                FillLineLinear(tris, isSet, col, False)
            Next
        End If

        For col = 0 To nbrCols - 1
            For row = 0 To nbrRows - 1
                If Not isSet(col, row) Then
                    Dim values() As Single = GetWeightedAverageValue(CSng(row * InclinationDegreeStep / RADIANTODEGREE), CSng(col * AzimuthDegreeStep / RADIANTODEGREE), type)
                    For t = 0 To 2
                        tris(t)(col, row) = values(t)
                    Next
                End If
            Next
        Next

        Dim rect As New MeasurementF
        For t = 0 To 2
            If gSourceModel.SourceInfo.MachineType = MachineTypes.FPMS Then
                tris(t) = ConvertFromFPMStoSIGCoordinates(tris(t), CSng(InclinationDegreeStep), CSng(AzimuthDegreeStep))
            End If
            rect.TristimulusArray(CType(t, MeasurementBase.TristimlusType)) = tris(t)
        Next
        rect.ScaleFactorCol = CSng(AzimuthDegreeStep)
        rect.ScaleFactorRow = CSng(InclinationDegreeStep)
        rect.CenterCol = 0
        rect.CenterRow = 0
        Return rect
    End Function

    ''' <summary>
    ''' Fills the unset pixels between each pair of set pixels on one inclination row
    ''' (alongAzimuth) or one azimuth column. A row closes on itself through 360°, so its last set
    ''' pixel pairs with its first, and the 360° column then mirrors the 0° column.
    ''' </summary>
    Private Sub FillLineLinear(ByVal tris()(,) As Single, ByVal isSet(,) As Boolean, ByVal line As Integer, ByVal alongAzimuth As Boolean)
        Dim period As Integer = isSet.GetLength(0) - 1
        Dim length As Integer = If(alongAzimuth, period, isSet.GetLength(1))
        Dim setIndex As New List(Of Integer)
        For i As Integer = 0 To length - 1
            If If(alongAzimuth, isSet(i, line), isSet(line, i)) Then setIndex.Add(i)
        Next
        If setIndex.Count = 0 Then Exit Sub
        If alongAzimuth Then setIndex.Add(setIndex(0) + period)

        For t As Integer = 0 To 2
            Dim arr(,) As Single = tris(t)
            For k As Integer = 0 To setIndex.Count - 2
                Dim between() As Single
                If alongAzimuth Then
                    between = doLinearInterpolationBetween2Points(setIndex(k), arr(setIndex(k), line), setIndex(k + 1), arr(setIndex(k + 1) Mod period, line))
                Else
                    between = doLinearInterpolationBetween2Points(setIndex(k), arr(line, setIndex(k)), setIndex(k + 1), arr(line, setIndex(k + 1)))
                End If
                For m As Integer = 0 To between.Length - 1
                    If alongAzimuth Then
                        arr((setIndex(k) + m + 1) Mod period, line) = between(m)
                    Else
                        arr(line, setIndex(k) + m + 1) = between(m)
                    End If
                Next
            Next
            If alongAzimuth Then arr(period, line) = arr(0, line)
        Next

        For i As Integer = 0 To isSet.GetLength(If(alongAzimuth, 0, 1)) - 1
            If alongAzimuth Then
                isSet(i, line) = True
            ElseIf i >= setIndex(0) AndAlso i <= setIndex(setIndex.Count - 1) Then
                isSet(line, i) = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' The point where the ray crosses the plane that the matrix turns onto z = 0 (its normal onto
    ''' +Z), in the plane's own x and y. The ray itself is not changed. False when the ray runs
    ''' parallel to the plane or the plane lies behind it.
    ''' </summary>
    Public Shared Function getPointInPlane(ByVal ray As RadiantCommon.Ray, ByVal matrix As RadiantCommon.RotationMatrix, ByRef point As PointF) As Boolean
        Dim origin As Vector = matrix * ray.Coordinate
        Dim direction As Vector = matrix * ray.Direction
        If Math.Abs(direction.Z) < 0.00000001 Then
            Return False
        End If
        Dim distance As Double = -origin.Z / direction.Z
        If distance < 0 Then
            Return False
        End If
        point = New PointF(CSng(origin.X + distance * direction.X), CSng(origin.Y + distance * direction.Y))
        Return True
    End Function

End Class
