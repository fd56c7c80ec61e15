''' <summary>
''' A status window that shows progress, status text and a color value sent by a long-running
''' engine, and lets the user cancel. Updates come either as one status object through StatusEvent
''' or piece by piece through the UpdateStatus methods. Each of those methods calls
''' Application.DoEvents, so the form repaints and button clicks are handled while the caller keeps
''' working. Pressing the button raises Cancelled and sets a flag.
''' </summary>
Public Class StatusForm


    '''
    '''Part of the communication with the Engine.  When the user hits the cancel
    '''button, this event is raised and the Engine checks for it periodically so
    '''it knows to quit.
    '''
    Public Event Cancelled As CancelledEventHandler
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent Cancelled(Me, New EventArgs)
        mCancelled = True
    End Sub

    Public Delegate Sub CancelledEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)


    '''
    '''Current status information.  This is set by the spectrum engine
    '''
    '''
    Private mStatusEvent As RayStatusEventArg
    Public Property StatusEvent() As RayStatusEventArg
        Get
            Return mStatusEvent
        End Get
        Set(ByVal value As RayStatusEventArg)
            mStatusEvent = value
            ' The assigned value must not be Nothing, because its members are read right away.
            ColorLabel.Text = mStatusEvent.TristimulusValue
            StatusLabel.Text = mStatusEvent.StatusMessage
            ' A negative Progress leaves the bar as it is. A value outside the bar's current
            ' Minimum to Maximum range would make ProgressBar.Value throw.
            If (mStatusEvent.Progress >= 0) Then
                ProgressBar.Value = mStatusEvent.Progress
            End If
        End Set
    End Property


    Private mCancelled As Boolean

    ''' <summary>
    ''' The caption goes to Label4, while the progress text goes to StatusLabel through
    ''' UpdateStatusProgress.
    ''' </summary>
    Public Sub UpdateStatusAll(ByVal labelStr As String, ByVal colorLabelStr As String, ByVal progressMin As Integer, ByVal progressMax As Integer, ByVal curProgress As Integer)
        UpdateStatusProgress(progressMin, progressMax, curProgress)
        Label4.Text = labelStr
        ColorLabel.Text = colorLabelStr
        Application.DoEvents()
    End Sub
    Public Sub UpdateStatusLabel(ByVal labelStr As String)
        Label4.Text = labelStr
        Application.DoEvents()
    End Sub
    Public Sub UpdateStatusColorLabel(ByVal colorLabelStr As String)
        ColorLabel.Text = colorLabelStr
        Application.DoEvents()
    End Sub
    Public Sub UpdateStatusProgress(ByVal progressMin As Integer, ByVal progressMax As Integer, ByVal curProgress As Integer)
        ProgressBar.Minimum = progressMin
        ProgressBar.Maximum = progressMax
        ' The range is set first, so curProgress is checked against the new bounds.
        ProgressBar.Value = curProgress
        ProgressBar.Step = 1
        ' Values get group separators, for example 1500 of 10000 shows as "Progress: 1,500 of
        ' 10,000".
        StatusLabel.Text = "Progress: " & Format(curProgress, "#,###,###,###") & " of " & Format(progressMax, "#,###,###,###")
        Application.DoEvents()
    End Sub
End Class
