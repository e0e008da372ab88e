''' <summary>
''' Tasks on the install folder and on poseidon.exe, shared by restoreDefault.exe and install.exe.
''' </summary>
Public Module main

    ''' <summary>
    ''' True when poseidon.exe is in the install folder; otherwise says why on the console.
    ''' </summary>
    Public Function mandatory() As Boolean
        If IO.File.Exists(env.vars.poseidonExePath) Then Return True
        Console.WriteLine("Poseidon Tools is not installed here: " & env.vars.poseidonExePath & " is missing")
        Return False
    End Function

    Public Sub killPoseidon()
        For Each P As Process In Process.GetProcessesByName("poseidon")
            P.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Deletes the editor's user data: Data\Settings, and Data\Packages\User unless keepSettings.
    ''' Data\Packages\Poseidon stays.
    ''' </summary>
    Public Sub purgeAll(ByVal keepSettings As Boolean)
        Dim folders As New List(Of String) From {IO.Path.Combine(env.vars.poseidonPath, "Data", "Settings")}
        If Not keepSettings Then folders.Add(IO.Path.Combine(env.vars.poseidonPath, "Data", "Packages", "User"))
        For Each folder As String In folders
            If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        Next
    End Sub

    Public Sub runPoseidon()
        Process.Start(env.vars.poseidonExePath)
    End Sub

    ''' <summary>
    ''' fileType is a check box named after an extension: when it is checked, the extension is
    ''' given the class "BI Text Script" (sqf, sqs, bio2s) or "BI Text Config" (the others).
    ''' </summary>
    Public Sub makeFileAssoc(ByVal fileType As Object)
        If fileType.Checked Then
            Dim extension As String = fileType.Name
            Dim fileClass As String = If(extension = "sqf" Or extension = "sqs" Or extension = "bio2s", "BI Text Script", "BI Text Config")
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("." & extension)
                key.SetValue("", fileClass)
            End Using
        End If
    End Sub

End Module
