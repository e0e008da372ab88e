Namespace env

    ''' <summary>
    ''' Paths of the install folder: the folder poseidon.dll lies in, beside poseidon.exe.
    ''' </summary>
    Public Module vars
        Public ReadOnly poseidonPath As String = IO.Path.GetDirectoryName(GetType(vars).Assembly.Location)
        Public ReadOnly poseidonExePath As String = IO.Path.Combine(poseidonPath, "poseidon.exe")
    End Module

    Public Module functions
        ''' <summary>
        ''' Waits the given milliseconds.
        ''' </summary>
        Public Sub Sleep(ByVal milliseconds As Integer)
            Threading.Thread.Sleep(milliseconds)
        End Sub
    End Module

End Namespace
