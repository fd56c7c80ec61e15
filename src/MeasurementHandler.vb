' Prefetches measurements in the background, one per distinct database ID taken from a ray list,
' so that callers can read them in order without waiting for each database read. SetRayList resets
' the state, builds the ID list and starts the first read. Each completed read is routed through a
' private event that appends the result and starts the next read. ReadMeas waits for the next
' buffered entry, hands it out and tops the buffer up again. At most mMaxNbrMeas loaded
' measurements are held unconsumed at a time, and CancelReading stops the whole chain.
Imports RadiantCommon
Friend Class MeasurementHandler
    ''' <summary>
    ''' Position in mMeasList of the next measurement ReadMeas hands out; entries from here up to
    ''' mMeasListTotal are loaded but not yet consumed.
    ''' </summary>
    Private mMeasIndex As Integer
    ''' <summary>
    ''' Count of loaded measurements not yet consumed; no new read starts once it reaches
    ''' mMaxNbrMeas.
    ''' </summary>
    Private mMeasCounter As Integer
    Private mMeasListTotal As Integer
    Private mTotalToBeRead As Integer
    Private mMeasList As System.Collections.Generic.List(Of SIGMeasurement)
    Private mDBIDs As System.Collections.Generic.List(Of Integer)
    Private WithEvents ReadMeasBW As New System.ComponentModel.BackgroundWorker
    Private mCancelled As Boolean = False
    Private mGenerateColorRays As Boolean
    Private mTristimulusType As RadiantCommon.MeasurementBase.TristimlusType
    Private mMaxNbrMeas As Integer = 2


    Friend Function ReadMeas(ByVal DBID As Integer) As SIGMeasurement
        ' Waits until the worker has appended the entry at mMeasIndex, restarting the worker
        ' whenever it is idle and under the cap; returns Nothing once cancelled.
        Do While mMeasListTotal <= mMeasIndex
            If mMeasListTotal < mTotalToBeRead And mMeasCounter < mMaxNbrMeas And Not ReadMeasBW.IsBusy And Not mCancelled Then
                ReadMeasBW.RunWorkerAsync(mDBIDs(mMeasListTotal))
            End If
            If mCancelled Then Return Nothing
            Call RadiantCommon.CommonFunctions.Wait(5)
        Loop
        ' A different ID means the caller asked out of sequence, so that measurement is read
        ' synchronously and the buffered one stays in place for a later call.
        If mMeasList.Item(mMeasIndex).DatabaseID <> DBID Then
            Dim Meas As New SIGMeasurement()
            If mGenerateColorRays Then
                Meas.ReadFromDatabase(DBID)
            Else
                Meas.ReadFromDatabase(DBID, mTristimulusType)
            End If
            Return Meas
        Else
            Dim Meas As SIGMeasurement = mMeasList.Item(mMeasIndex)
            mMeasCounter = mMeasCounter - 1
            ' Clearing the slot releases the consumed measurement while keeping list positions
            ' aligned with mDBIDs.
            mMeasList.Item(mMeasIndex) = Nothing
            mMeasIndex = mMeasIndex + 1
            If mMeasListTotal < mTotalToBeRead And mMeasCounter < mMaxNbrMeas And Not ReadMeasBW.IsBusy And Not mCancelled Then
                ReadMeasBW.RunWorkerAsync(mDBIDs(mMeasListTotal))
            End If
            Return Meas
        End If
    End Function
    ''' <summary>
    ''' Example: ray IDs 5,5,0,7,5 give mDBIDs 5,7,5, because only a change from the last nonzero ID
    ''' adds an entry and zero IDs are skipped.
    ''' </summary>
    Friend Sub SetRayList(ByVal RayQueue As System.Collections.Generic.List(Of RayDirection))
        Dim LastMeasID As Integer = 0
        mDBIDs.Clear()
        mMeasList.Clear()
        mMeasIndex = 0
        mMeasCounter = 0
        mMeasListTotal = 0
        For Each r As RayDirection In RayQueue
            If LastMeasID <> r.DatabaseID Then
                If r.DatabaseID <> 0 Then
                    mDBIDs.Add(r.DatabaseID)
                    LastMeasID = r.DatabaseID
                End If
            End If
        Next
        mTotalToBeRead = mDBIDs.Count
        If mTotalToBeRead > 0 Then
            ' Only the first read is started here; later reads chain from the completion handler
            ' and from ReadMeas.
            ReadMeasBW.RunWorkerAsync(mDBIDs(mMeasListTotal))
        End If
    End Sub
    Friend Sub CancelReading()
        If ReadMeasBW.IsBusy Then
            ReadMeasBW.CancelAsync()
        End If
        ' The flag ends ReadMeas waits, drops later completion results and blocks every restart
        ' condition.
        mCancelled = True
    End Sub
    Public Property GenerateColorRays() As Boolean
        Get
            Return mGenerateColorRays
        End Get
        Set(ByVal value As Boolean)
            mGenerateColorRays = value
        End Set
    End Property
    Public Property TristimulusType() As RadiantCommon.MeasurementBase.TristimlusType
        Get
            Return mTristimulusType
        End Get
        Set(ByVal value As RadiantCommon.MeasurementBase.TristimlusType)
            mTristimulusType = value
        End Set
    End Property
    Public Sub New()
        ReadMeasBW.WorkerSupportsCancellation = True
        mDBIDs = New System.Collections.Generic.List(Of Integer)
        mMeasList = New System.Collections.Generic.List(Of SIGMeasurement)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and reads with the same mode choice as the synchronous path in
    ''' ReadMeas.
    ''' </summary>
    Private Sub ReadMeasBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReadMeasBW.DoWork
        Dim DBID As Integer = e.Argument
        Dim Meas As New SIGMeasurement()
        If e.Cancel Then Return
        If mGenerateColorRays Then
            Meas.ReadFromDatabase(DBID)
        Else
            Meas.ReadFromDatabase(DBID, mTristimulusType)
        End If
        e.Result = Meas
    End Sub
    Private Sub ReadMeasBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ReadMeasBW.RunWorkerCompleted
        If mCancelled Then Return
        ' A failed read is passed on as Nothing, so each ID still produces exactly one list entry.
        RaiseEvent BackgroundWorkerFinished(sender, If(e.Error Is Nothing, e.Result, Nothing))
    End Sub
    Private Delegate Sub BackgroundWorkerFinishedEventHandler(ByVal sender As Object, ByVal meas As SIGMeasurement)
    Private Event BackgroundWorkerFinished As BackgroundWorkerFinishedEventHandler
    Private Sub ReadMeasBW_Finished(ByVal sender As Object, ByVal meas As SIGMeasurement) Handles Me.BackgroundWorkerFinished
        Application.DoEvents()
        Dim ReadMeasurement As SIGMeasurement = meas
        ' A failure becomes a placeholder measurement holding one pixel of value 1, so mMeasList
        ' indexes stay aligned with mDBIDs.
        If ReadMeasurement Is Nothing Then
            Dim Data(0, 0) As Short
            Data(0, 0) = 1
            Dim NoMeas As New RadiantCommon.Measurement(Nothing, Data, Nothing, 1)
            ReadMeasurement = New SIGMeasurement(NoMeas)
        End If
        mMeasList.Add(ReadMeasurement)
        mMeasCounter = mMeasCounter + 1
        mMeasListTotal = mMeasListTotal + 1
        ' Chains the next prefetch while fewer than mMaxNbrMeas loaded measurements are waiting.
        If mMeasListTotal < mTotalToBeRead And mMeasCounter < mMaxNbrMeas And Not ReadMeasBW.IsBusy And Not mCancelled Then
            ReadMeasBW.RunWorkerAsync(mDBIDs(mMeasListTotal))
        End If
    End Sub
End Class
