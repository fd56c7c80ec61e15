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
    ''' A new RayEngine with the model opened through RSMOpenAndConnect, on a thread that has the
    ''' caller's Windows Forms context (see UseFormsContext).
    ''' </summary>
    Friend Function Open(ByVal file As String) As RayEngine
        UseFormsContext()
        Dim engine As New RayEngine()
        engine.RSMOpenAndConnect(file, Nothing)
        Return engine
    End Function

    ''' <summary>
    ''' Runs one statement straight on the model file and returns its first value.
    ''' </summary>
    Friend Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using connection As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & file)
            connection.Open()
            Dim command As System.Data.SqlServerCe.SqlCeCommand = connection.CreateCommand()
            command.CommandText = sql
            Return command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Gives the test's thread what a Windows Forms caller's thread has: the library's background
    ''' measurement reads report back on the thread that started them, when it pumps messages.
    ''' Without it their completions race GetNextRay's own starts. Mono's
    ''' WindowsFormsSynchronizationContext posts to the first thread that used it, and xunit runs
    ''' tests on several threads, so each thread gets its own.
    ''' </summary>
    Friend Sub UseFormsContext()
        Threading.SynchronizationContext.SetSynchronizationContext(New FormsThreadContext())
    End Sub

    Private Class FormsThreadContext
        Inherits Threading.SynchronizationContext

        Private ReadOnly mControl As New Control()

        Friend Sub New()
            ' The window handle, and so the message queue the posts go to, belongs to this thread.
            mControl.CreateControl()
            Dim handle As IntPtr = mControl.Handle
        End Sub

        Public Overrides Sub Post(ByVal d As Threading.SendOrPostCallback, ByVal state As Object)
            mControl.BeginInvoke(d, state)
        End Sub

        Public Overrides Sub Send(ByVal d As Threading.SendOrPostCallback, ByVal state As Object)
            mControl.Invoke(d, state)
        End Sub
    End Class

End Module
