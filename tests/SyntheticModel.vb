Imports System.Diagnostics

' One source model is open at a time in the library (RayGeneratorModule.gSourceModel), so the
' tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes synthetic source models with the model maker (stubs/ModelMaker) and opens them as a
''' caller would.
''' </summary>
Friend Module SyntheticModel

    ''' <summary>
    ''' Runs the model maker on a new file in a new temporary folder; returns the file's path.
    ''' </summary>
    Friend Function Make(ByVal ParamArray options() As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "raygen-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim file As String = IO.Path.Combine(folder, "model.rsm")
        Dim maker As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ModelMaker.exe")
        Dim info As New ProcessStartInfo("mono", """" & maker & """ """ & file & """ " & String.Join(" ", options))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' A new RayEngine with the model opened through RSMOpenAndConnect.
    ''' </summary>
    Friend Function Open(ByVal file As String) As RayEngine
        Dim engine As New RayEngine()
        engine.RSMOpenAndConnect(file, Nothing)
        Return engine
    End Function

End Module
