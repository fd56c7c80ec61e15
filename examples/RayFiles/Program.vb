' The example: does a caller's part with the library. Opens a source model, generates one ray set
' and writes it with RayWriterMultiple in every format and ray count given.
'
'   mono RayFiles.exe <file.rsm> <output base> <count>[,<count>…] <format>[,<format>…] [colour type]
'
' Formats are RayWriterBase.RayFormatEnum names, the colour type a RayEngine.RayColorTypeEnum name
' (default TrisY). The licence checks are the library's own, inside InitializeRaySet.

Imports RayGenerator

Module Program

    <STAThread()>
    Function Main(ByVal args() As String) As Integer
        If args.Length < 4 Then
            Console.Error.WriteLine("usage: RayFiles.exe <file.rsm> <output base> <count>[,<count>...] <format>[,<format>...] [colour type]")
            Return 1
        End If
        ' As in a Windows Forms caller: the library's background reads report back on this thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New Windows.Forms.WindowsFormsSynchronizationContext())
        Dim outputBase As String = IO.Path.GetFullPath(args(1))
        Dim counts As List(Of Integer) = args(2).Split(","c).Select(Function(s) Integer.Parse(s)).ToList()
        Dim formats As List(Of RayWriterBase.RayFormatEnum) = args(3).Split(","c).Select(Function(s) CType([Enum].Parse(GetType(RayWriterBase.RayFormatEnum), s, True), RayWriterBase.RayFormatEnum)).ToList()

        Dim writer As New RayWriterMultiple(outputBase, counts, formats)
        Dim engine As RayEngine = writer.RayEngine
        engine.RSMOpenAndConnect(IO.Path.GetFullPath(args(0)), Nothing)
        engine.NbrOfRaysToGenerate = counts.Max()
        If args.Length > 4 Then engine.RayColorType = CType([Enum].Parse(GetType(RayEngine.RayColorTypeEnum), args(4), True), RayEngine.RayColorTypeEnum)

        Dim expected As Long = engine.InitializeRaySet()
        Console.WriteLine("InitializeRaySet: {0}", expected)
        If expected <= 0 Then Return 2

        Dim result As RayWriterMultiple.eReturnVals = writer.WriteRayFiles()
        ' RayWriterMultiple names each file <output base>_<count>Rays_<format>.<extension>
        For Each count As Integer In counts
            For Each format As RayWriterBase.RayFormatEnum In formats
                For Each file As String In IO.Directory.GetFiles(IO.Path.GetDirectoryName(outputBase), IO.Path.GetFileName(outputBase) & "_" & count & "Rays_" & format.ToString() & ".*")
                    Console.WriteLine("{0} ({1} bytes)", file, New IO.FileInfo(file).Length)
                Next
            Next
        Next
        Console.WriteLine("WriteRayFiles: {0}", result)
        Return If(result = RayWriterMultiple.eReturnVals.RV_Success, 0, 3)
    End Function

End Module
