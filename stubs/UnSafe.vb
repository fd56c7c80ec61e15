' Stand-in for the maker's RadiantCommonCS library (pixel helpers, UnSafe) and the image filters
' of RadiantCommon (ImageProcessUnSafe). Small working replacement written from the callers in
' src/. Arrays are indexed (column, row); plain managed loops replace the original pointer code.

Namespace RadiantCommonCS

    ''' <summary>Pixel sums, block averages and conversions over image arrays.</summary>
    Public NotInheritable Class UnSafe

        Private Sub New()
        End Sub

        ''' <summary>One entry of the cumulative pixel table RayEngine samples rays from.</summary>
        Public Structure PixelSumStructure
            ''' <summary>The pixel: column × NbrRows + row (RayEngine.GetNextRay splits it so).</summary>
            Public PixelNbr As Integer
            ''' <summary>The running sum of weights up to and including this pixel.</summary>
            Public PixelSum As UInteger
        End Structure

        ''' <summary>
        ''' The sum of the pixels above Threshold; NbrPixels gets how many there are.
        ''' </summary>
        Public Shared Function GetPixelSum(ByVal Pixels As Short(,), ByVal Threshold As Integer, ByRef NbrPixels As Integer) As Long
            Dim sum As Long = 0
            NbrPixels = 0
            If Pixels Is Nothing Then Return 0
            For Each p As Short In Pixels
                If p > Threshold Then
                    sum += p
                    NbrPixels += 1
                End If
            Next
            Return sum
        End Function

        ''' <summary>
        ''' Fills PixelSum with one entry per positive pixel, in the order column then row, each
        ''' holding the running total of pixel × ContrastStep (non-decreasing, the total last) and
        ''' the pixel number column × NbrRows + row. NbrPixels (from GetPixelSum) sizes the table.
        ''' Returns the number of entries.
        ''' </summary>
        Public Shared Function GetRayGoodPixelCount(ByVal Pixels As Short(,), ByVal ContrastStep As Single, ByVal NbrPixels As Integer, ByRef PixelSum As PixelSumStructure()) As Integer
            Dim table As New List(Of PixelSumStructure)(Math.Max(NbrPixels, 1))
            Dim running As Double = 0
            If Pixels IsNot Nothing Then
                Dim rows As Integer = Pixels.GetLength(1)
                For c As Integer = 0 To Pixels.GetUpperBound(0)
                    For r As Integer = 0 To Pixels.GetUpperBound(1)
                        Dim p As Short = Pixels(c, r)
                        If p > 0 Then
                            running += p * CDbl(ContrastStep)
                            Dim entry As PixelSumStructure
                            entry.PixelNbr = c * rows + r
                            entry.PixelSum = CUInt(Math.Min(UInteger.MaxValue, Math.Round(running)))
                            table.Add(entry)
                        End If
                    Next
                Next
            End If
            If table.Count = 0 Then
                Dim entry As PixelSumStructure
                entry.PixelNbr = 0
                entry.PixelSum = 1
                table.Add(entry)
            End If
            PixelSum = table.ToArray()
            Return table.Count
        End Function

        ''' <summary>The pixel nearest a fractional position; 0 outside the image.</summary>
        Public Shared Function GetPixel(ByVal Pixels As Single(,), ByVal Position As PointF) As Single
            If Pixels Is Nothing Then Return 0.0F
            Dim c As Integer = CInt(Math.Round(Position.X))
            Dim r As Integer = CInt(Math.Round(Position.Y))
            If c < 0 OrElse r < 0 OrElse c > Pixels.GetUpperBound(0) OrElse r > Pixels.GetUpperBound(1) Then Return 0.0F
            Return Pixels(c, r)
        End Function

        ''' <summary>
        ''' The mean of the pixels in Block clipped to the image. A width or height of 0 counts as
        ''' 1 (the pixel at Block's corner). 0 when nothing of the block is inside.
        ''' </summary>
        Public Shared Function GetBlockAvg(ByVal Pixels As Short(,), ByVal Block As Rectangle) As Single
            If Pixels Is Nothing Then Return 0.0F
            Dim sum As Double = 0
            Dim count As Integer = 0
            Dim c0, c1, r0, r1 As Integer
            If Not Clip(Pixels, Block, c0, c1, r0, r1) Then Return 0.0F
            For c As Integer = c0 To c1
                For r As Integer = r0 To r1
                    sum += Pixels(c, r)
                    count += 1
                Next
            Next
            Return CSng(sum / count)
        End Function

        ''' <summary>
        ''' The mean of the pixels inside the circle inscribed in Block (an ellipse for a
        ''' rectangle), its radii reduced by Inset pixels, clipped to the image. NbrPixels gets
        ''' the number of pixels averaged.
        ''' </summary>
        Public Shared Function GetBlockAvgCircle(ByVal Pixels As Short(,), ByVal Block As Rectangle, ByVal Inset As Integer, ByRef NbrPixels As Integer) As Single
            NbrPixels = 0
            If Pixels Is Nothing Then Return 0.0F
            Return EllipseMean(Pixels, Block, Inset, NbrPixels)
        End Function

        Public Shared Function GetBlockAvgCircle(ByVal Pixels As Single(,), ByVal Block As Rectangle, ByVal Inset As Integer, ByRef NbrPixels As Integer) As Single
            NbrPixels = 0
            If Pixels Is Nothing Then Return 0.0F
            Return EllipseMean(Pixels, Block, Inset, NbrPixels)
        End Function

        ''' <summary>The mean of the pixels inside the ellipse inscribed in Block, clipped to the image.</summary>
        Public Shared Function GetBlockAvgEllipse(ByVal Pixels As Single(,), ByVal Block As Rectangle) As Single
            If Pixels Is Nothing Then Return 0.0F
            Return EllipseMean(Pixels, Block, 0, 0)
        End Function

        ''' <summary>Raw little-endian UShort bytes (column-major, row fastest) to a (NbrCols, NbrRows) array.</summary>
        Public Shared Function ByteToUShort(ByVal Data As Byte(), ByVal NbrCols As Integer, ByVal NbrRows As Integer) As UShort(,)
            If Data Is Nothing OrElse NbrCols <= 0 OrElse NbrRows <= 0 Then Return Nothing
            Dim result(NbrCols - 1, NbrRows - 1) As UShort
            Buffer.BlockCopy(Data, 0, result, 0, Math.Min(Data.Length, result.Length * 2))
            Return result
        End Function

        ''' <summary>The inverse of ByteToUShort.</summary>
        Public Shared Function UShortToByte(ByVal Values As UShort(,)) As Byte()
            If Values Is Nothing Then Return New Byte() {}
            Dim result(Values.Length * 2 - 1) As Byte
            Buffer.BlockCopy(Values, 0, result, 0, result.Length)
            Return result
        End Function

        Private Shared Function Clip(ByVal Pixels As Array, ByVal Block As Rectangle, ByRef c0 As Integer, ByRef c1 As Integer, ByRef r0 As Integer, ByRef r1 As Integer) As Boolean
            c0 = Math.Max(0, Block.X)
            r0 = Math.Max(0, Block.Y)
            c1 = Math.Min(Pixels.GetUpperBound(0), Block.X + Math.Max(1, Block.Width) - 1)
            r1 = Math.Min(Pixels.GetUpperBound(1), Block.Y + Math.Max(1, Block.Height) - 1)
            Return c0 <= c1 AndAlso r0 <= r1
        End Function

        Private Shared Function EllipseMean(ByVal Pixels As Short(,), ByVal Block As Rectangle, ByVal Inset As Integer, ByRef NbrPixels As Integer) As Single
            Dim c0, c1, r0, r1 As Integer
            Dim cx, cy, ax, ay As Double
            NbrPixels = 0
            If Not Ellipse(Pixels, Block, Inset, c0, c1, r0, r1, cx, cy, ax, ay) Then Return 0.0F
            Dim sum As Double = 0
            For c As Integer = c0 To c1
                For r As Integer = r0 To r1
                    Dim dx As Double = (c - cx) / ax, dy As Double = (r - cy) / ay
                    If dx * dx + dy * dy <= 1.0 Then
                        sum += Pixels(c, r)
                        NbrPixels += 1
                    End If
                Next
            Next
            If NbrPixels = 0 Then Return 0.0F
            Return CSng(sum / NbrPixels)
        End Function

        Private Shared Function EllipseMean(ByVal Pixels As Single(,), ByVal Block As Rectangle, ByVal Inset As Integer, ByRef NbrPixels As Integer) As Single
            Dim c0, c1, r0, r1 As Integer
            Dim cx, cy, ax, ay As Double
            NbrPixels = 0
            If Not Ellipse(Pixels, Block, Inset, c0, c1, r0, r1, cx, cy, ax, ay) Then Return 0.0F
            Dim sum As Double = 0
            For c As Integer = c0 To c1
                For r As Integer = r0 To r1
                    Dim dx As Double = (c - cx) / ax, dy As Double = (r - cy) / ay
                    If dx * dx + dy * dy <= 1.0 Then
                        sum += Pixels(c, r)
                        NbrPixels += 1
                    End If
                Next
            Next
            If NbrPixels = 0 Then Return 0.0F
            Return CSng(sum / NbrPixels)
        End Function

        ''' <summary>The clipped bounds, centre and radii (at least half a pixel) of the ellipse inscribed in Block.</summary>
        Private Shared Function Ellipse(ByVal Pixels As Array, ByVal Block As Rectangle, ByVal Inset As Integer, ByRef c0 As Integer, ByRef c1 As Integer, ByRef r0 As Integer, ByRef r1 As Integer, ByRef cx As Double, ByRef cy As Double, ByRef ax As Double, ByRef ay As Double) As Boolean
            If Not Clip(Pixels, Block, c0, c1, r0, r1) Then Return False
            cx = Block.X + (Math.Max(1, Block.Width) - 1) / 2.0
            cy = Block.Y + (Math.Max(1, Block.Height) - 1) / 2.0
            ax = Math.Max(0.5, Math.Max(1, Block.Width) / 2.0 - Inset)
            ay = Math.Max(0.5, Math.Max(1, Block.Height) / 2.0 - Inset)
            Return True
        End Function

    End Class

End Namespace

Namespace RadiantCommon

    ''' <summary>Neighbourhood filters over float images.</summary>
    Public NotInheritable Class ImageProcessUnSafe

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Box mean: each pixel inside Area becomes the mean of the Kernel-sized window around it,
        ''' clipped to Area and the image, leaving out pixels equal to IgnoreValue (a pixel whose
        ''' window holds only those keeps its value). Pixels outside Area are copied.
        ''' </summary>
        Public Shared Function Smooth(ByVal Pixels As Single(,), ByVal Kernel As Size, ByVal Area As Rectangle, ByVal IgnoreValue As Single) As Single(,)
            If Pixels Is Nothing Then Return Nothing
            Dim result As Single(,) = CType(Pixels.Clone(), Single(,))
            Dim cols As Integer = Pixels.GetLength(0), rows As Integer = Pixels.GetLength(1)
            Dim ac0 As Integer = Math.Max(0, Area.X), ar0 As Integer = Math.Max(0, Area.Y)
            Dim ac1 As Integer = Math.Min(cols - 1, Area.Right - 1), ar1 As Integer = Math.Min(rows - 1, Area.Bottom - 1)
            If ac0 > ac1 OrElse ar0 > ar1 Then Return result
            ' Summed-area tables of values and of counted pixels over the area.
            Dim w As Integer = ac1 - ac0 + 1, h As Integer = ar1 - ar0 + 1
            Dim sums(w, h) As Double
            Dim counts(w, h) As Integer
            For c As Integer = 1 To w
                For r As Integer = 1 To h
                    Dim v As Single = Pixels(ac0 + c - 1, ar0 + r - 1)
                    Dim use As Boolean = v <> IgnoreValue
                    sums(c, r) = sums(c - 1, r) + sums(c, r - 1) - sums(c - 1, r - 1) + If(use, v, 0.0)
                    counts(c, r) = counts(c - 1, r) + counts(c, r - 1) - counts(c - 1, r - 1) + If(use, 1, 0)
                Next
            Next
            Dim kw As Integer = Math.Max(1, Kernel.Width), kh As Integer = Math.Max(1, Kernel.Height)
            For c As Integer = 0 To w - 1
                Dim x0 As Integer = Math.Max(0, c - (kw - 1) \ 2), x1 As Integer = Math.Min(w - 1, c + kw \ 2)
                For r As Integer = 0 To h - 1
                    Dim y0 As Integer = Math.Max(0, r - (kh - 1) \ 2), y1 As Integer = Math.Min(h - 1, r + kh \ 2)
                    Dim n As Integer = counts(x1 + 1, y1 + 1) - counts(x0, y1 + 1) - counts(x1 + 1, y0) + counts(x0, y0)
                    If n > 0 Then
                        Dim s As Double = sums(x1 + 1, y1 + 1) - sums(x0, y1 + 1) - sums(x1 + 1, y0) + sums(x0, y0)
                        result(ac0 + c, ar0 + r) = CSng(s / n)
                    End If
                Next
            Next
            Return result
        End Function

        ''' <summary>
        ''' Median: each pixel inside Area becomes the median of the Kernel-sized window around it,
        ''' with the same clipping and IgnoreValue rule as Smooth.
        ''' </summary>
        Public Shared Function MedianFilter(ByVal Pixels As Single(,), ByVal Kernel As Size, ByVal Area As Rectangle, ByVal IgnoreValue As Single) As Single(,)
            If Pixels Is Nothing Then Return Nothing
            Dim result As Single(,) = CType(Pixels.Clone(), Single(,))
            Dim cols As Integer = Pixels.GetLength(0), rows As Integer = Pixels.GetLength(1)
            Dim ac0 As Integer = Math.Max(0, Area.X), ar0 As Integer = Math.Max(0, Area.Y)
            Dim ac1 As Integer = Math.Min(cols - 1, Area.Right - 1), ar1 As Integer = Math.Min(rows - 1, Area.Bottom - 1)
            Dim kw As Integer = Math.Max(1, Kernel.Width), kh As Integer = Math.Max(1, Kernel.Height)
            Dim window As New List(Of Single)(kw * kh)
            For c As Integer = ac0 To ac1
                For r As Integer = ar0 To ar1
                    window.Clear()
                    For x As Integer = Math.Max(ac0, c - (kw - 1) \ 2) To Math.Min(ac1, c + kw \ 2)
                        For y As Integer = Math.Max(ar0, r - (kh - 1) \ 2) To Math.Min(ar1, r + kh \ 2)
                            If Pixels(x, y) <> IgnoreValue Then window.Add(Pixels(x, y))
                        Next
                    Next
                    If window.Count > 0 Then
                        window.Sort()
                        Dim m As Integer = window.Count \ 2
                        result(c, r) = If(window.Count Mod 2 = 1, window(m), (window(m - 1) + window(m)) / 2.0F)
                    End If
                Next
            Next
            Return result
        End Function

    End Class

End Namespace
