''' <summary>
''' Runs a program of the test output folder under Mono, as its users start it, and collects
''' what it prints. A stand-in server is ready once it has printed its "listening" line.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Private ReadOnly running As Process
    Public ReadOnly Output As New Concurrent.ConcurrentQueue(Of String)

    Public Sub New(program As String, arguments As String)
        Dim start As ProcessStartInfo = MonoStart(program, arguments)
        start.RedirectStandardOutput = True
        running = Process.Start(start)
        AddHandler running.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then Output.Enqueue(e.Data)
        running.BeginOutputReadLine()
        Assert.True(SpinWait.SpinUntil(Function() Output.Any(Function(line) line.Contains("listening")), 30000), program & " did not start")
    End Sub

    ''' <summary>
    ''' How a program of the test output folder is started under Mono.
    ''' </summary>
    Public Shared Function MonoStart(program As String, arguments As String) As ProcessStartInfo
        Return New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program) & """ " & arguments) With {.UseShellExecute = False}
    End Function

    ''' <summary>
    ''' A file of the repository, found above the test output folder.
    ''' </summary>
    Public Shared Function RepositoryFile(relative As String) As String
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(folder.FullName, "stubs"))
            folder = folder.Parent
        Loop
        Return Path.Combine(folder.FullName, relative)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        running.Kill()
        running.WaitForExit()
    End Sub

End Class
