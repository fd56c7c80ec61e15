' Stand-in for the maker's RadiantCommon library: geometry types (Vector, RotationMatrix with
' RotationX/Y/Z, Ray, GoniPosition with PointTypeB/C/SIG). Small working replacement written from
' the callers in src/.
'
' Conventions, as the callers use them:
' * Rotation matrices are the usual right-handed ones (a positive angle turns counter-clockwise
'   about the axis, seen from its positive end); angles in radians. RayEngine builds inverses as
'   reversed products of negated angles, and getPlaneRotationMatrix maps a plane normal onto +Z
'   with them.
' * Spherical / type C: inclination from +Z, azimuth from +X toward +Y:
'   (sin i cos a, sin i sin a, cos i).
' * Type B: horizontal angle H from the YZ plane toward +X, vertical angle V about the X axis from
'   +Z toward +Y: (sin H, sin V cos H, cos V cos H).
' * SIG: the SIG "azimuth" is the inclination from +Z and the SIG "polar" angle the turn about Z
'   (SourceModelClass stores SIG azimuth as InclinationAngleDeg, RayEngine.RotateTrisArray maps
'   SIG polar onto the 0–360° axis of a rectangular map).

Namespace RadiantCommon

    ''' <summary>
    ''' A 3-vector. C() is the live component array; X, Y and Z alias C(0), C(1) and C(2).
    ''' </summary>
    Public Class Vector
        Public C(2) As Double

        Public Sub New()
        End Sub

        Public Sub New(ByVal x As Double, ByVal y As Double, ByVal z As Double)
            C(0) = x
            C(1) = y
            C(2) = z
        End Sub

        ''' <summary>
        ''' Unit vector from two angles in radians: a is the angle from +Z (inclination, SIG azimuth),
        ''' b the turn about Z from +X (azimuth, SIG polar). All goniometer types the code passes
        ''' (Spherical, TypeC, TypeSIG) give their angles in this order.
        ''' </summary>
        Public Sub New(ByVal a As Double, ByVal b As Double, ByVal type As GoniometerType)
            C(0) = Math.Sin(a) * Math.Cos(b)
            C(1) = Math.Sin(a) * Math.Sin(b)
            C(2) = Math.Cos(a)
        End Sub

        Public Property X() As Double
            Get
                Return C(0)
            End Get
            Set(ByVal value As Double)
                C(0) = value
            End Set
        End Property

        Public Property Y() As Double
            Get
                Return C(1)
            End Get
            Set(ByVal value As Double)
                C(1) = value
            End Set
        End Property

        Public Property Z() As Double
            Get
                Return C(2)
            End Get
            Set(ByVal value As Double)
                C(2) = value
            End Set
        End Property

        ''' <summary>Scales the vector to unit length in place; a zero vector stays zero.</summary>
        Public Sub Normalize()
            Dim len As Double = Math.Sqrt(C(0) * C(0) + C(1) * C(1) + C(2) * C(2))
            If len > 0 Then
                C(0) /= len
                C(1) /= len
                C(2) /= len
            End If
        End Sub

        ''' <summary>Multiplies each component by the matching component of factors, in place.</summary>
        Public Sub Scale(ByVal factors As Vector)
            C(0) *= factors.C(0)
            C(1) *= factors.C(1)
            C(2) *= factors.C(2)
        End Sub

        ''' <summary>Replaces the vector by matrix × vector.</summary>
        Public Sub Rotate(ByVal matrix As RotationMatrix)
            Dim r As Vector = matrix * Me
            C(0) = r.C(0)
            C(1) = r.C(1)
            C(2) = r.C(2)
        End Sub

        Public Shared Function DotProduct(ByVal v1 As Vector, ByVal v2 As Vector) As Double
            Return v1.C(0) * v2.C(0) + v1.C(1) * v2.C(1) + v1.C(2) * v2.C(2)
        End Function

        Public Shared Function CrossProduct(ByVal v1 As Vector, ByVal v2 As Vector) As Vector
            Return New Vector(v1.C(1) * v2.C(2) - v1.C(2) * v2.C(1), _
                              v1.C(2) * v2.C(0) - v1.C(0) * v2.C(2), _
                              v1.C(0) * v2.C(1) - v1.C(1) * v2.C(0))
        End Function

        ''' <summary>Angle between two vectors in radians (0 to π).</summary>
        Public Shared Function AngleBetween(ByVal v1 As Vector, ByVal v2 As Vector) As Single
            Dim lens As Double = Math.Sqrt(DotProduct(v1, v1) * DotProduct(v2, v2))
            If lens = 0 Then Return 0.0F
            Dim cosine As Double = DotProduct(v1, v2) / lens
            Return CSng(Math.Acos(Math.Max(-1.0, Math.Min(1.0, cosine))))
        End Function

        ''' <summary>Dot product.</summary>
        Public Shared Operator *(ByVal v1 As Vector, ByVal v2 As Vector) As Double
            Return DotProduct(v1, v2)
        End Operator

        Public Shared Operator *(ByVal s As Double, ByVal v As Vector) As Vector
            Return New Vector(s * v.C(0), s * v.C(1), s * v.C(2))
        End Operator

        Public Shared Operator *(ByVal v As Vector, ByVal s As Double) As Vector
            Return New Vector(s * v.C(0), s * v.C(1), s * v.C(2))
        End Operator

        Public Shared Operator +(ByVal v1 As Vector, ByVal v2 As Vector) As Vector
            Return New Vector(v1.C(0) + v2.C(0), v1.C(1) + v2.C(1), v1.C(2) + v2.C(2))
        End Operator

        Public Shared Operator -(ByVal v1 As Vector, ByVal v2 As Vector) As Vector
            Return New Vector(v1.C(0) - v2.C(0), v1.C(1) - v2.C(1), v1.C(2) - v2.C(2))
        End Operator
    End Class

    ''' <summary>
    ''' A 3 × 3 rotation matrix; New() is the identity.
    ''' </summary>
    Public Class RotationMatrix
        Protected mM(2, 2) As Double

        Public Sub New()
            mM(0, 0) = 1.0
            mM(1, 1) = 1.0
            mM(2, 2) = 1.0
        End Sub

        Public Shared Operator *(ByVal a As RotationMatrix, ByVal b As RotationMatrix) As RotationMatrix
            Dim r As New RotationMatrix
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    r.mM(i, j) = a.mM(i, 0) * b.mM(0, j) + a.mM(i, 1) * b.mM(1, j) + a.mM(i, 2) * b.mM(2, j)
                Next
            Next
            Return r
        End Operator

        Public Shared Operator *(ByVal a As RotationMatrix, ByVal v As Vector) As Vector
            Return New Vector(a.mM(0, 0) * v.C(0) + a.mM(0, 1) * v.C(1) + a.mM(0, 2) * v.C(2), _
                              a.mM(1, 0) * v.C(0) + a.mM(1, 1) * v.C(1) + a.mM(1, 2) * v.C(2), _
                              a.mM(2, 0) * v.C(0) + a.mM(2, 1) * v.C(1) + a.mM(2, 2) * v.C(2))
        End Operator
    End Class

    ''' <summary>Rotation about the X axis by an angle in radians.</summary>
    Public Class RotationX
        Inherits RotationMatrix

        Public Sub New(ByVal angle As Double)
            Dim cs As Double = Math.Cos(angle)
            Dim sn As Double = Math.Sin(angle)
            mM(1, 1) = cs
            mM(1, 2) = -sn
            mM(2, 1) = sn
            mM(2, 2) = cs
        End Sub
    End Class

    ''' <summary>Rotation about the Y axis by an angle in radians.</summary>
    Public Class RotationY
        Inherits RotationMatrix

        Public Sub New(ByVal angle As Double)
            Dim cs As Double = Math.Cos(angle)
            Dim sn As Double = Math.Sin(angle)
            mM(0, 0) = cs
            mM(0, 2) = sn
            mM(2, 0) = -sn
            mM(2, 2) = cs
        End Sub
    End Class

    ''' <summary>Rotation about the Z axis by an angle in radians.</summary>
    Public Class RotationZ
        Inherits RotationMatrix

        Public Sub New(ByVal angle As Double)
            Dim cs As Double = Math.Cos(angle)
            Dim sn As Double = Math.Sin(angle)
            mM(0, 0) = cs
            mM(0, 1) = -sn
            mM(1, 0) = sn
            mM(1, 1) = cs
        End Sub
    End Class

    ''' <summary>
    ''' One ray: start point, direction, tristimulus flux and wavelength (nm).
    ''' </summary>
    Public Class Ray
        Public Coordinate As New Vector
        Public Direction As New Vector
        Private mFluxX As Single
        Private mFluxY As Single
        Private mFluxZ As Single
        Private mWaveLength As Single

        Public Property FluxX() As Single
            Get
                Return mFluxX
            End Get
            Set(ByVal value As Single)
                mFluxX = value
            End Set
        End Property

        Public Property FluxY() As Single
            Get
                Return mFluxY
            End Get
            Set(ByVal value As Single)
                mFluxY = value
            End Set
        End Property

        Public Property FluxZ() As Single
            Get
                Return mFluxZ
            End Get
            Set(ByVal value As Single)
                mFluxZ = value
            End Set
        End Property

        Public Property WaveLength() As Single
            Get
                Return mWaveLength
            End Get
            Set(ByVal value As Single)
                mWaveLength = value
            End Set
        End Property
    End Class

    ''' <summary>Type C angles in degrees: inclination from +Z, azimuth about Z from +X.</summary>
    Public Class PointTypeC
        Public InclinationAngleDeg As Double
        Public AzimuthAngleDeg As Double

        Public Sub New(ByVal inclinationDeg As Double, ByVal azimuthDeg As Double)
            InclinationAngleDeg = inclinationDeg
            AzimuthAngleDeg = azimuthDeg
        End Sub
    End Class

    ''' <summary>Type B angles in degrees: horizontal toward +X, vertical about the X axis.</summary>
    Public Class PointTypeB
        Public HorizAngleDeg As Double
        Public VertAngleDeg As Double

        Public Sub New(ByVal horizDeg As Double, ByVal vertDeg As Double)
            HorizAngleDeg = horizDeg
            VertAngleDeg = vertDeg
        End Sub
    End Class

    ''' <summary>SIG angles in degrees: azimuth from +Z, polar about Z from +X.</summary>
    Public Class PointTypeSIG
        Public AzimuthAngleDeg As Double
        Public PolarAngleDeg As Double

        Public Sub New(ByVal azimuthDeg As Double, ByVal polarDeg As Double)
            AzimuthAngleDeg = azimuthDeg
            PolarAngleDeg = polarDeg
        End Sub
    End Class

    ''' <summary>
    ''' A goniometer direction, given in one angle convention and read in any other. The convention
    ''' it was made from is handed back unchanged (so a stored 360° azimuth or a pole azimuth is kept);
    ''' the others are computed from the unit vector.
    ''' </summary>
    Public Class GoniPosition
        Private Const DegToRad As Double = Math.PI / 180.0
        Private mVector As RadiantCommon.Vector
        Private mTypeB As PointTypeB
        Private mTypeC As PointTypeC
        Private mTypeSIG As PointTypeSIG

        Public Sub New(ByVal point As PointTypeC)
            mTypeC = New PointTypeC(point.InclinationAngleDeg, point.AzimuthAngleDeg)
            mVector = New RadiantCommon.Vector(point.InclinationAngleDeg * DegToRad, point.AzimuthAngleDeg * DegToRad, GoniometerType.TypeC)
        End Sub

        Public Sub New(ByVal point As PointTypeB)
            mTypeB = New PointTypeB(point.HorizAngleDeg, point.VertAngleDeg)
            Dim h As Double = point.HorizAngleDeg * DegToRad
            Dim v As Double = point.VertAngleDeg * DegToRad
            mVector = New RadiantCommon.Vector(Math.Sin(h), Math.Sin(v) * Math.Cos(h), Math.Cos(v) * Math.Cos(h))
        End Sub

        Public Sub New(ByVal point As PointTypeSIG)
            mTypeSIG = New PointTypeSIG(point.AzimuthAngleDeg, point.PolarAngleDeg)
            mVector = New RadiantCommon.Vector(point.AzimuthAngleDeg * DegToRad, point.PolarAngleDeg * DegToRad, GoniometerType.TypeSIG)
        End Sub

        Public Sub New(ByVal direction As RadiantCommon.Vector)
            mVector = New RadiantCommon.Vector(direction.C(0), direction.C(1), direction.C(2))
            mVector.Normalize()
        End Sub

        Public ReadOnly Property TypeC() As PointTypeC
            Get
                If mTypeC IsNot Nothing Then
                    Return New PointTypeC(mTypeC.InclinationAngleDeg, mTypeC.AzimuthAngleDeg)
                End If
                Return New PointTypeC(Inclination() / DegToRad, Azimuth() / DegToRad)
            End Get
        End Property

        Public ReadOnly Property TypeB() As PointTypeB
            Get
                If mTypeB IsNot Nothing Then
                    Return New PointTypeB(mTypeB.HorizAngleDeg, mTypeB.VertAngleDeg)
                End If
                Dim h As Double = Math.Asin(Math.Max(-1.0, Math.Min(1.0, mVector.C(0))))
                Dim v As Double = Math.Atan2(mVector.C(1), mVector.C(2))
                Return New PointTypeB(h / DegToRad, v / DegToRad)
            End Get
        End Property

        Public ReadOnly Property TypeSIG() As PointTypeSIG
            Get
                If mTypeSIG IsNot Nothing Then
                    Return New PointTypeSIG(mTypeSIG.AzimuthAngleDeg, mTypeSIG.PolarAngleDeg)
                End If
                Return New PointTypeSIG(Inclination() / DegToRad, Azimuth() / DegToRad)
            End Get
        End Property

        ''' <summary>The unit direction (a new Vector each call).</summary>
        Public Function Vector() As RadiantCommon.Vector
            Return New RadiantCommon.Vector(mVector.C(0), mVector.C(1), mVector.C(2))
        End Function

        ''' <summary>Angle from +Z in radians, 0 to π.</summary>
        Private Function Inclination() As Double
            Return Math.Acos(Math.Max(-1.0, Math.Min(1.0, mVector.C(2))))
        End Function

        ''' <summary>Turn about Z from +X in radians, 0 to 2π (0 on the axis).</summary>
        Private Function Azimuth() As Double
            Dim a As Double = Math.Atan2(mVector.C(1), mVector.C(0))
            If a < 0 Then a += 2 * Math.PI
            Return a
        End Function
    End Class

End Namespace
