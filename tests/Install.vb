<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh copy of the install folder (dist), where the programs run as a user runs them: under
''' mono, from that folder, with MONO_IOMAP=all, and with Mono's registry kept in the copy.
''' </summary>
Public Class Install
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "Poseidon Tools " & Guid.NewGuid().ToString("N"))
    Private ReadOnly started As New List(Of Process)

    Public Sub New()
        Dim dist As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dist, "dist"))
            dist = Path.GetDirectoryName(dist.TrimEnd("/"c))
        Loop
        dist = Path.Combine(dist, "dist")
        For Each source As String In Directory.GetFiles(dist, "*", SearchOption.AllDirectories)
            Dim target As String = Dir & source.Substring(dist.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(source, target)
        Next
    End Sub

    Public Function At(ByVal ParamArray parts As String()) As String
        Return Path.Combine(Dir, Path.Combine(parts))
    End Function

    Public Function Run(ByVal exe As String, Optional ByVal args As String = "") As Process
        Dim info As New ProcessStartInfo("mono", exe & " " & args) With {.WorkingDirectory = Dir, .UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        info.EnvironmentVariables("MONO_REGISTRY_PATH") = At("registry")
        started.Add(Process.Start(info))
        Return started.Last()
    End Function

    ''' <summary>
    ''' A process named poseidon, as poseidon.exe is on Windows (under Mono it is named after mono).
    ''' </summary>
    Public Function RunNamedPoseidon() As Process
        File.Copy("/bin/sleep", At("poseidon"))
        started.Add(Process.Start(At("poseidon"), "60"))
        Return started.Last()
    End Function

    ''' <summary>
    ''' Whether a window of that name is shown, or with visibleOnly False exists: Mono names the X
    ''' window of each form and control after its text.
    ''' </summary>
    Public Shared Function Shows(ByVal name As String, Optional ByVal visibleOnly As Boolean = True) As Boolean
        Dim search As Process = Process.Start("xdotool", "search " & If(visibleOnly, "--onlyvisible ", "") & "--name """ & name & """")
        search.WaitForExit()
        Return search.ExitCode = 0
    End Function

    Public Shared Sub Press(ByVal key As String)
        Process.Start("xdotool", "key " & key).WaitForExit()
    End Sub

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until condition()
            Assert.True(Now < deadline, "timed out")
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Runs a body that ends in appSys.closeAll on a thread of its own: Mono's Application.Exit
    ''' leaves a quit message behind for the thread that first opened the display.
    ''' </summary>
    Public Shared Sub OnNewThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each program As Process In started
            If Not program.HasExited Then program.Kill()
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
