Option Explicit On

''' <summary>
''' One queued ray: its direction (radians), its flux and the ID of the measurement it is drawn
''' from. Sorting orders by that ID, so the queue reads each measurement once and in order.
''' </summary>
Friend Class RayDirection
    Implements IComparable(Of RayDirection)

    Friend Property Inclination As Double
    Friend Property AzimuthX As Double
    Friend Property Flux As Single
    Friend Property DatabaseID As UShort

    Friend Function CompareTo(ByVal other As RayDirection) As Integer Implements IComparable(Of RayDirection).CompareTo
        Return DatabaseID.CompareTo(other.DatabaseID)
    End Function
End Class
