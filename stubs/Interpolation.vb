' Stand-in for the maker's RadiantCommon library: interpolation (Interpolation.Linear,
' InterpolationPoint, FlatFieldSurfaceSpline). Small working replacement written from the
' callers in src/. Arrays are indexed (column, row) = (x, y).

Namespace RadiantCommon.Interpolation

    ''' <summary>Bilinear interpolation in a float image.</summary>
    Public Class Linear

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The value at fractional index (x, y), bilinear between the four nearest pixels. The
        ''' position is clamped into the array, so edges extend outward.
        ''' </summary>
        Public Function Interpolate(ByVal Data As Single(,), ByVal x As Single, ByVal y As Single) As Single
            If Data Is Nothing OrElse Data.Length = 0 Then Return 0.0F
            Dim ub0 As Integer = Data.GetUpperBound(0), ub1 As Integer = Data.GetUpperBound(1)
            If Single.IsNaN(x) OrElse Single.IsNaN(y) Then Return 0.0F
            Dim fx As Double = Math.Max(0.0, Math.Min(CDbl(ub0), x))
            Dim fy As Double = Math.Max(0.0, Math.Min(CDbl(ub1), y))
            Dim i0 As Integer = Math.Min(CInt(Math.Floor(fx)), ub0), j0 As Integer = Math.Min(CInt(Math.Floor(fy)), ub1)
            Dim i1 As Integer = Math.Min(i0 + 1, ub0), j1 As Integer = Math.Min(j0 + 1, ub1)
            Dim tx As Double = fx - i0, ty As Double = fy - j0
            Dim a As Double = Data(i0, j0) * (1 - tx) + Data(i1, j0) * tx
            Dim b As Double = Data(i0, j1) * (1 - tx) + Data(i1, j1) * tx
            Return CSng(a * (1 - ty) + b * ty)
        End Function

    End Class

End Namespace

Namespace RadiantCommon

    ''' <summary>A node of a fitted surface: its pixel position and value.</summary>
    Public Class InterpolationPoint
        Private mPoint As PointF
        Private mValue As Single

        Public Sub New(ByVal Point As PointF, ByVal Value As Single)
            mPoint = Point
            mValue = Value
        End Sub

        Public ReadOnly Property Point() As PointF
            Get
                Return mPoint
            End Get
        End Property

        Public ReadOnly Property Value() As Single
            Get
                Return mValue
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A smooth surface through a grid of nodes: Catmull-Rom cubic splines, first along each node
    ''' column's rows, then along the columns. The surface passes through every node, has a
    ''' continuous slope, and holds the end values beyond the outermost nodes.
    ''' </summary>
    Public Class FlatFieldSurfaceSpline

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The surface at every pixel of ImageSize. Nodes(i, j) sit on a grid: all nodes of index
        ''' i share one x, all nodes of index j one y, increasing with the index.
        ''' </summary>
        Public Function getSplineFit(ByVal Nodes As InterpolationPoint(,), ByVal ImageSize As Size) As Double(,)
            Dim result(ImageSize.Width - 1, ImageSize.Height - 1) As Double
            If Nodes Is Nothing OrElse Nodes.Length = 0 Then Return result
            Dim ni As Integer = Nodes.GetLength(0), nj As Integer = Nodes.GetLength(1)
            Dim xs(ni - 1) As Double, ys(nj - 1) As Double
            For i As Integer = 0 To ni - 1
                xs(i) = Nodes(i, 0).Point.X
            Next
            For j As Integer = 0 To nj - 1
                ys(j) = Nodes(0, j).Point.Y
            Next
            ' Along y for each node column, at every pixel row.
            Dim byRow(ni - 1, ImageSize.Height - 1) As Double
            Dim values(nj - 1) As Double
            For i As Integer = 0 To ni - 1
                For j As Integer = 0 To nj - 1
                    values(j) = Nodes(i, j).Value
                Next
                For y As Integer = 0 To ImageSize.Height - 1
                    byRow(i, y) = Spline(ys, values, y)
                Next
            Next
            ' Along x at every pixel.
            Dim column(ni - 1) As Double
            For y As Integer = 0 To ImageSize.Height - 1
                For i As Integer = 0 To ni - 1
                    column(i) = byRow(i, y)
                Next
                For x As Integer = 0 To ImageSize.Width - 1
                    result(x, y) = Spline(xs, column, x)
                Next
            Next
            Return result
        End Function

        ''' <summary>Catmull-Rom value at t through the points (knots(k), values(k)).</summary>
        Private Shared Function Spline(ByVal knots() As Double, ByVal values() As Double, ByVal t As Double) As Double
            Dim n As Integer = knots.Length
            If n = 1 OrElse t <= knots(0) Then Return values(0)
            If t >= knots(n - 1) Then Return values(n - 1)
            Dim k As Integer = 0
            While k < n - 2 AndAlso t > knots(k + 1)
                k += 1
            End While
            Dim h As Double = knots(k + 1) - knots(k)
            If h <= 0 Then Return values(k)
            Dim s As Double = (t - knots(k)) / h
            ' Slopes (per segment) from the neighbours; one-sided at the ends.
            Dim m0 As Double = If(k > 0, (values(k + 1) - values(k - 1)) / (knots(k + 1) - knots(k - 1)), (values(k + 1) - values(k)) / h) * h
            Dim m1 As Double = If(k + 2 < n, (values(k + 2) - values(k)) / (knots(k + 2) - knots(k)), (values(k + 1) - values(k)) / h) * h
            Dim s2 As Double = s * s, s3 As Double = s2 * s
            Return (2 * s3 - 3 * s2 + 1) * values(k) + (s3 - 2 * s2 + s) * m0 + (-2 * s3 + 3 * s2) * values(k + 1) + (s3 - s2) * m1
        End Function

    End Class

End Namespace
