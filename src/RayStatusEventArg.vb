''' <summary>
''' Carries three ray status values (a tristimulus label, a status message and an integer progress),
''' set either through the three-argument constructor or through the properties, with no validation.
''' </summary>
Public Class RayStatusEventArg
    Private mTristimulusValue As String
    Private mStatusMessage As String
    Private mProgress As Integer

    ''' <summary>
    ''' Leaves both strings as Nothing and Progress at 0 until the properties are assigned.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property TristimulusValue As String
        Get
            Return mTristimulusValue
        End Get
        Set(value As String)
            mTristimulusValue = value
        End Set
    End Property

    Public Property StatusMessage As String
        Get
            Return mStatusMessage
        End Get
        Set(value As String)
            mStatusMessage = value
        End Set
    End Property

    Public Property Progress As Integer
        Get
            Return mProgress
        End Get
        Set(value As Integer)
            mProgress = value
        End Set
    End Property

    ''' <summary>
    ''' Stores each argument as given, so a null or negative progress passes through unchanged.
    ''' </summary>
    Public Sub New(TristimulusValue As String, StatusMessage As String, Progress As Integer)
        mTristimulusValue = TristimulusValue
        mProgress = Progress
        mStatusMessage = StatusMessage
    End Sub
End Class
