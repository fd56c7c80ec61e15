''' <summary>
''' Class for TracePro.  This will write binary, single segment, rayset files in either
''' the TracePro "Trisector" x,y,or z format, or the TracePro "Spectral" format.
''' </summary>
''' <remarks></remarks>
Public Class RayWriterTraceProBinary
    Inherits RayWriterBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Spectral sets go through the wavelength-sorting path. All trisector types use the shared
    ''' binary writer, where TrisY gets a different first argument from TrisX, TrisZ and
    ''' TrisColor.
    ''' </summary>
    Protected Overrides Sub protWriteRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)


        ' This is set before the Select, so it applies in every branch below.
        WavelengthScaleFactor = 0.001       'always nm for TracePro

        'main difference here is that if spectral, then use same file format, but to undo, I think still
        'divide by the wave total Y Color.

        Select Case raySetSource.RaySetInfo.rayColorType
            ' A color type with no Case here writes no file at all.
            Case RayEngine.RayColorTypeEnum.Spectral    'we will always divide by the wave total Y Color

                writeSpectralRayFile(raySetSource)

            Case RayEngine.RayColorTypeEnum.TrisColor    'we will always write Y color
                WriteRayFileGenericBinary(5525553, raySetSource, -1)

            Case RayEngine.RayColorTypeEnum.TrisX
                WriteRayFileGenericBinary(5525553, raySetSource, -1)

            Case RayEngine.RayColorTypeEnum.TrisY
                WriteRayFileGenericBinary(7687546, raySetSource, -1)

            Case RayEngine.RayColorTypeEnum.TrisZ
                WriteRayFileGenericBinary(5525553, raySetSource, -1)

        End Select



    End Sub

    ''' <summary>
    ''' This is an external merge sort by wavelength. Rays are read in chunks of RayBufferSize,
    ''' and each chunk is sorted and written to its own temp file. The files are then merged
    ''' into the output by repeatedly taking the file whose next ray has the smallest
    ''' wavelength.
    ''' </summary>
    Private Sub writeSpectralRayFile(ByVal raySetSource As cGenericBinaryRaySetIO)

        Dim fsOut As System.IO.FileStream
        Dim bwOut As System.IO.BinaryWriter
        Dim rayArray() As RadiantCommon.Ray
        Dim CurrentArrayIndex As Integer

        Dim iTempFile As Integer
        Dim tempFileArray() As tempfileInfo
        Dim TotalTempFiles As Integer
        Dim RayBufferSize As Integer = 1000000
        Dim iFile As Integer
        Dim iRay As Integer
        Dim WlArray() As Single
        Dim mySW As StatusForm
        Dim NumRaysProcessed As Integer         'for status update only

        'First, figure out number of temp files needed (total ray number divided by RayBufferSize)
        TotalTempFiles = CInt(Math.Truncate(raySetSource.RaySetInfo.actualRayCount / RayBufferSize))
        ' The file count is the ceiling of rays / buffer, with a minimum of one. For example,
        ' 2,500,000 rays gives 3 files, 2,000,000 gives 2, and 0 gives 1.
        If TotalTempFiles = 0 OrElse (raySetSource.RaySetInfo.actualRayCount > RayBufferSize AndAlso raySetSource.RaySetInfo.actualRayCount Mod RayBufferSize <> 0) Then
            TotalTempFiles = TotalTempFiles + 1
        End If
        'Create temp files
        ReDim tempFileArray(0 To TotalTempFiles - 1)
        For iTempFile = 0 To TotalTempFiles - 1
            ' GetTempFileName creates each file, and tempfileInfo then opens it with
            ' FileMode.Create, which truncates it.
            tempFileArray(iTempFile) = New tempfileInfo(System.IO.Path.GetTempFileName)
        Next

        'Allocate Rays in preparation for buffer of rays from source file.
        ReDim rayArray(0 To RayBufferSize - 1)
        ' WlArray holds sort keys that run parallel to rayArray, so Array.Sort reorders the
        ' rays by wavelength.
        ReDim WlArray(0 To RayBufferSize - 1)
        'Next, repeat the following for each temp file
        For iFile = 0 To TotalTempFiles - 1
            CurrentArrayIndex = 0
            Do
                ' A Nothing ray means the source is exhausted. Only the first
                ' CurrentArrayIndex slots are used afterwards.
                rayArray(CurrentArrayIndex) = raySetSource.GetNextRay
                If rayArray(CurrentArrayIndex) Is Nothing Then Exit Do
                WlArray(CurrentArrayIndex) = rayArray(CurrentArrayIndex).WaveLength
                CurrentArrayIndex = CurrentArrayIndex + 1
            Loop While CurrentArrayIndex < RayBufferSize And mCancelRequested = False
            If mCancelRequested = True Then Exit For
            'sort the array of rays and write them to a file
            System.Array.Sort(WlArray, rayArray, 0, CurrentArrayIndex)
            For iRay = 0 To CurrentArrayIndex - 1
                tempFileArray(iFile).WriteRayToTempfile(rayArray(iRay))
            Next 'iRay

        Next 'iFile

        'Open binary output file
        fsOut = New System.IO.FileStream(mOutputFileName, IO.FileMode.Create)
        bwOut = New System.IO.BinaryWriter(fsOut)
        WriteHeaderGenericBinary(bwOut, 5525553, raySetSource.RaySetInfo, -1)

        'For each temp file, get a pointer to the very first (shortest wavelength) ray 
        ReDim WlArray(0 To TotalTempFiles - 1)
        For iTempFile = 0 To TotalTempFiles - 1
            ' The reader and writer share one stream, so it must be rewound before reading.
            ' The first record is the chunk's shortest wavelength.
            tempFileArray(iTempFile).GetFirstRay()
            WlArray(iTempFile) = tempFileArray(iTempFile).ShortestWavelength
        Next
        ' After this sort, tempFileArray(0) holds the file with the smallest head wavelength.
        System.Array.Sort(WlArray, tempFileArray)
        mySW = New RayGenerator.StatusForm
        mySW.UpdateStatusAll("Sorting by wavelength...", "All", 0, CurrentArrayIndex, 0)
        mySW.Show()

        'Loop through each ray and get myRay parameters
        For NumRaysProcessed = 0 To raySetSource.RaySetInfo.actualRayCount - 1
            'Using above info, loop to go through each temp file and write out the shortest wavelength ray
            tempFileArray(0).WriteAndReplaceShortestWavelengthRay(bwOut)
            ' The merge loop runs exactly actualRayCount times. Only file 0's head changed, so
            ' the arrays are re-sorted only when its key differs. An exhausted file reports
            ' 3.0E+38 and sorts to the end.
            If tempFileArray(0).ShortestWavelength <> WlArray(0) Then
                WlArray(0) = tempFileArray(0).ShortestWavelength
                System.Array.Sort(WlArray, tempFileArray)
            End If
            If mCancelRequested = True Then Exit For
            ' Progress is refreshed once every 5000 rays.
            If NumRaysProcessed Mod 5000 = 0 Then mySW.UpdateStatusProgress(0, raySetSource.RaySetInfo.actualRayCount, NumRaysProcessed)
        Next 'ray count


        'Close all files
        bwOut.Close()
        fsOut.Close()
        mySW.Close()
        For iTempFile = 0 To TotalTempFiles - 1
            tempFileArray(iTempFile).CloseAndDelete()
        Next

        'Show successful Ray Generation
        If mCancelRequested = False Then mRayGenSuccessful = True

    End Sub

    ''' <summary>
    ''' This class holds one sorted chunk on disk. It is written sequentially during the split,
    ''' then read back one ray at a time during the merge. mBW and mBR wrap the same FileStream,
    ''' so they share one position.
    ''' </summary>
    Private Class tempfileInfo

        Private mFileName As String
        Private mFS As IO.FileStream
        Private mBR As IO.BinaryReader
        Private mBW As IO.BinaryWriter
        Private mShortestWavelengthRay As RadiantCommon.Ray


        Public Sub New(ByVal fileName As String)
            mFileName = fileName
            mFS = New System.IO.FileStream(mFileName, IO.FileMode.Create)
            mBW = New System.IO.BinaryWriter(mFS)
            mBR = New System.IO.BinaryReader(mFS)
        End Sub

        Public Sub CloseAndDelete()
            mBW.Close()
            mBR.Close()
            mFS.Close()
            IO.File.Delete(mFileName)
        End Sub

        Public ReadOnly Property ShortestWavelength() As Single
            Get
                If mShortestWavelengthRay Is Nothing Then
                    ' 3.0E+38 is just below Single.MaxValue, so an exhausted file sorts after
                    ' any real wavelength.
                    Return 3.0E+38F
                Else
                    Return mShortestWavelengthRay.WaveLength
                End If
            End Get
        End Property

        Public Sub WriteRayToTempfile(ByVal aRay As RadiantCommon.Ray)
            ' Writes here and reads in GetFirstRay both use the Spectral type. The two must
            ' stay in step for records to line up.
            RayWriterBase.SharedWriteGenericRayBinary(mBW, aRay, RayEngine.RayColorTypeEnum.Spectral, 1.0F)
        End Sub

        Public Sub GetFirstRay()
            mFS.Seek(0, IO.SeekOrigin.Begin)
            mShortestWavelengthRay = RayWriterBase.ReadGenericRayBinary(mBR, RayEngine.RayColorTypeEnum.Spectral)
        End Sub

        Public Sub WriteAndReplaceShortestWavelengthRay(ByVal bw As IO.BinaryWriter)
            RayWriterBase.SharedWriteGenericRayBinary(bw, mShortestWavelengthRay, RayEngine.RayColorTypeEnum.Spectral, 1.0F)
            ' Once the last record has been consumed, this read has to give Nothing so that
            ' ShortestWavelength falls back to the sentinel.
            mShortestWavelengthRay = RayWriterBase.ReadGenericRayBinary(mBR, RayEngine.RayColorTypeEnum.Spectral)
        End Sub

        'For debugging - writes the ray as ASCII instead of binary
        Public Sub WriteAndReplaceShortestWavelengthRayASCIIDebug(ByVal sw As IO.StreamWriter)
            RayWriterBase.WriteGenericRayASCII(sw, mShortestWavelengthRay, RayEngine.RayColorTypeEnum.Spectral)
            mShortestWavelengthRay = RayWriterBase.ReadGenericRayBinary(mBR, RayEngine.RayColorTypeEnum.Spectral)
        End Sub
    End Class

End Class
