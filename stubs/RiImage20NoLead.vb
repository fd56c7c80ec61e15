' Stand-in for the maker's RadiantCommon library: the handle-based image codec (RiImage20NoLead)
' and its image wrapper (RiImage), used only on the RS6/RS7 paths. No job reaches those paths
' (RS8 is the format the jobs run on), so these give only the shapes the compiler needs: the
' codec answers every call with failure (non-zero return code, no handle), which the callers
' treat as an unreadable image.

Namespace RadiantCommon

    ''' <summary>
    ''' Handle-based image codec of the RS6/RS7 formats. Not available here: every call fails.
    ''' </summary>
    Public Class RiImage20NoLead
        ''' <summary>Return code of every call: the codec is not available.</summary>
        Private Const NotAvailable As Integer = 1

        ''' <summary>
        ''' Facts of an image behind a handle.
        ''' </summary>
        Public Structure ImageType
            Public PelCols As Integer
            Public PelRows As Integer
            Public PelsPerMeterX As Single
            Public PelsPerMeterY As Single
            Public TotalPelValue As Double
        End Structure

        Public Shared Function riStringToHandle(ByRef firstByte As Byte, ByVal size As Integer, ByRef handle As Integer, ByVal flags As Integer) As Integer
            handle = 0
            Return NotAvailable
        End Function

        Public Shared Function riDecompressImage(ByRef firstByte As Byte, ByVal size As Integer, ByRef info As ImageType, ByRef handle As Integer) As Integer
            handle = 0
            Return NotAvailable
        End Function

        Public Shared Function riGetImageInfo(ByRef info As ImageType, ByVal handle As Integer) As Integer
            Return NotAvailable
        End Function

        Public Shared Function riCalcImageValues(ByVal handle As Integer) As Integer
            Return NotAvailable
        End Function

        Public Shared Function riImageFree(ByVal handle As Integer) As Integer
            Return NotAvailable
        End Function
    End Class

    ''' <summary>
    ''' An image read through an RiImage20NoLead handle. Shape only (see the top of this file).
    ''' </summary>
    Public Class RiImage
        Private mHandle As Integer
        Private mLuminanceScaleFactor As Single = 1.0F

        Public Sub New(ByVal handle As Integer)
            mHandle = handle
        End Sub

        Public Property LuminanceScaleFactor() As Single
            Get
                Return mLuminanceScaleFactor
            End Get
            Set(ByVal value As Single)
                mLuminanceScaleFactor = value
            End Set
        End Property
    End Class

End Namespace
