Option Explicit On
Option Strict On

Imports RadiantCommon

''' <summary>
''' One measured direction of the source, sortable by inclination and then azimuth.
''' </summary>
Friend Class MeasurementDirection
    Implements IComparable(Of MeasurementDirection)
    '
    '   Purpose :   A class that holds info for each measurement location
    '
    '   Revision History:
    '   Date        Reason
    '   02/17/06    Orignal Code
    '
    Friend Direction As Vector
    ''' <summary>
    ''' Neither field takes part in CompareTo.
    ''' </summary>
    Friend AngleToZ As Single

    Private mDatabaseID As UInt16
    Private mTristimulusIntensity(2) As Single
    Private mInclinationAngleDeg As Single
    Private mAzimuthXAngleDeg As Single
    Private mMeasurementSource As MeasurementSourcEnum = MeasurementSourcEnum.Database
    Private mSpectrometerMeasurement As SpectrometerMeasurement
    Private mUGR As Single

    ''' <summary>
    ''' Orders by inclination, then by azimuth. Two directions at equal angles compare as 0 whatever
    ''' their other fields hold. x must not be Nothing, since its fields are read directly.
    ''' </summary>
    Friend Function CompareTo(ByVal x As MeasurementDirection) As Integer Implements IComparable(Of MeasurementDirection).CompareTo
        '
        '   Purpose :   To compare theta
        '
        '   Revision History:
        '   Date        Reason
        '   02/17/06    Orignal Code

        If Me.mInclinationAngleDeg > x.mInclinationAngleDeg Then
            Return 1
        Else
            If Me.mInclinationAngleDeg < x.mInclinationAngleDeg Then
                Return -1
            Else
                If Me.mAzimuthXAngleDeg > x.mAzimuthXAngleDeg Then
                    Return 1
                Else
                    If Me.mAzimuthXAngleDeg < x.mAzimuthXAngleDeg Then
                        Return -1
                    Else
                        Return 0
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Array assignment copies the reference, so the clone shares mTristimulusIntensity with the
    ''' original, and writing an index on either changes both. Direction and AngleToZ are not copied
    ''' and keep their defaults.
    ''' </summary>
    Friend Function Clone() As MeasurementDirection
        '
        '   Purpose:to return a clone of this measurementDirection
        '           so that heavy copying isn't required
        '
        ' Date          Reason
        ' 1/15/06       Original Code
        Dim Temp As New MeasurementDirection
        Temp.mDatabaseID = Me.mDatabaseID
        Temp.mTristimulusIntensity = Me.mTristimulusIntensity
        Temp.mInclinationAngleDeg = Me.mInclinationAngleDeg
        Temp.mAzimuthXAngleDeg = Me.mAzimuthXAngleDeg
        Temp.mMeasurementSource = Me.mMeasurementSource
        Temp.mSpectrometerMeasurement = Me.mSpectrometerMeasurement
        Temp.mUGR = Me.mUGR
        Return Temp
    End Function
    Friend Property DatabaseID() As UInt16
        '
        '   Purpose:    to get/set the database id of the measurement
        '
        '   Revision History:
        '   Date        Reason
        '   02/17/06    Orignal Code
        Get
            Return mDatabaseID
        End Get
        Set(ByVal value As UInt16)
            mDatabaseID = value
        End Set
    End Property

    ''' <summary>
    ''' Index must be 0, 1 or 2. Any other value throws IndexOutOfRangeException from the array.
    ''' </summary>
    Default Friend Property TristimulusIntensity(ByVal Index As Int32) As Single
        '
        '   Purpose:    to get/set the tristimulus intensity of the measurement
        '   0 = X
        '   1 = Y
        '   2 = Z
        '
        '   Revision History:
        '   Date        Reason
        '   02/17/06    Orignal Code
        Get
            Return mTristimulusIntensity(Index)
        End Get
        Set(ByVal value As Single)
            mTristimulusIntensity(Index) = value
        End Set
    End Property

    Friend Property InclinationAngleDeg() As Single
        '
        '   Purpose:    to get/set the inclination angle of the 
        '               measurement location
        '
        '   Revision History:
        '   Date        Reason
        '   02/17/06    Orignal Code
        Get
            Return mInclinationAngleDeg
        End Get
        Set(ByVal value As Single)
            mInclinationAngleDeg = value
        End Set
    End Property

    Friend Property AzimuthXAngleDeg() As Single
        '
        '   Purpose:    to get/set the azimuth X angle of the 
        '               measurement location
        '
        '   Revision History:
        '   Date        Reason
        '   02/17/06    Orignal Code
        Get
            Return mAzimuthXAngleDeg
        End Get
        Set(ByVal value As Single)
            mAzimuthXAngleDeg = value
        End Set

    End Property

    Friend Property MeasurementSource() As MeasurementSourcEnum
        '
        '   Purpose:    to detetermine the source of the measurement
        '
        '   Revisions:
        '   Date        Reason
        '   02/16/08    Original Code
        Get
            Return mMeasurementSource
        End Get
        Set(ByVal value As MeasurementSourcEnum)
            mMeasurementSource = value
        End Set
    End Property

    Public Property SpectrometerMeasurement() As SpectrometerMeasurement
        '
        '   Purpose:    to get/set the spectrometer's measurement
        '
        '   Revision History:
        '   Date        Reason
        '   09/20/07    Original Code
        Get
            Return mSpectrometerMeasurement
        End Get
        Set(ByVal value As SpectrometerMeasurement)
            mSpectrometerMeasurement = value
        End Set
    End Property

    Public Property UGR() As Single
        '
        '   Purpose:    to get/set UGR value
        '               for various points
        '
        '   Revision History:
        '   Date        Reason
        '   09/08/09    Original Code
        Get
            Return mUGR
        End Get
        Set(ByVal value As Single)
            mUGR = value
        End Set
    End Property


    ''' <summary>
    ''' New instances start as Database unless MeasurementSource is set.
    ''' </summary>
    Friend Enum MeasurementSourcEnum
        Database
        MissingView
    End Enum
    Friend Sub New()
        'default so just use the base class thing
    End Sub
End Class
