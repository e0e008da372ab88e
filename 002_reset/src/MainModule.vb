''' <summary>
''' Reads the command-line flags, then, if poseidon.main.mandatory passes and the user confirms (or
''' "forced" was given), stops Poseidon, purges its data, deletes install.lst and starts Poseidon
''' again.
''' </summary>
Module MainModule

    Private Result As MsgBoxResult

    Public Sub Main()
        Console.Title = "stdout: Poseidon Tools purge"
        Dim args As String() = System.Environment.GetCommandLineArgs()
        Dim force As Boolean = False, keepSettings As Boolean = False

        ' GetCommandLineArgs includes the executable path as its first element, so it is echoed
        ' too; flags match only as exact, case-sensitive words.
        For Each item As String In args
            If item = "forced" Then force = True
            If item = "keepSettings" Then keepSettings = True
            Console.WriteLine(item)
        Next

        ' A False result ends the run before any beep, prompt or change.
        If Not poseidon.main.mandatory() Then
            Exit Sub
        End If

        Console.Beep()

        If force Then
            Result = MsgBoxResult.Ok
        Else
            Console.WriteLine("waiting for user answer...")
            Result = MsgBox("Are you sure to presets all data from Poseidon?", vbOKCancel, "Reset Poseidon")
        End If

        ' The forced path stores OK, as MsgBox returns it, so both reach the reset; Cancel exits.
        If Result = MsgBoxResult.Ok Then
            'format / reset
            poseidon.main.killPoseidon
            poseidon.env.functions.Sleep(10)
            Console.WriteLine("Process...")
            ' keepSettings is passed through unchanged.
            poseidon.main.purgeAll(keepSettings)
            ' The existence check keeps DeleteFile from throwing when the file is absent.
            If My.Computer.FileSystem.FileExists(poseidon.env.vars.poseidonPath & "\install.lst") Then
                My.Computer.FileSystem.DeleteFile(poseidon.env.vars.poseidonPath & "\install.lst")
                Console.WriteLine("install.lst removed")
            End If
        Else
            Exit Sub
        End If

        Console.Write("[OK]")
        ' Restart happens only after a confirmed purge; Cancel exits without restarting.
        poseidon.main.runPoseidon()

    End Sub

End Module
