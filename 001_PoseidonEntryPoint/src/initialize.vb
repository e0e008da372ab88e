''' <summary>
''' Reads the command-line arguments and checks the install layout. parseArgs.read logs each
''' argument. Any argument starting with /help, in any case, loads Shortcuts.txt into
''' settings.dialogContent, pops a Help dialog and returns at once. Otherwise, an argument starting
''' with /install, /uninstall, /debug or /settings raises a dialog of type Exclamation that lists
''' every argument, one per line. With none of these, it calls bipte.prepareAsNormal if
''' settings.bipteExe exists in instDir, or else pops a Critical error listing the arguments.
''' initialize.run only calls read. quickCheckInstall is True only if both required files and all
''' three directories exist.
''' </summary>
Public Class parseArgs
    Public Shared Sub read()
        Dim switch As Integer = 0
        Dim help As String = "/help".ToLower
        Dim install As String = "/install".ToLower
        Dim uninstall As String = "/uninstall".ToLower
        Dim debug As String = "/debug".ToLower
        Dim showDialog As String = "/showDialog".ToLower
        Dim settingsSwitch As String = "/Settings".ToLower

        For Each arg As String In My.Application.CommandLineArgs
            settings.logger.Info(arg)
            If arg.ToLower.StartsWith(help) Then
                settings.dialogContent = My.Computer.FileSystem.ReadAllText(settings.instDir & "\Data\Packages\Poseidon\Shortcuts.txt")
                appSys.popDialog("Help", "", MsgBoxStyle.Information)

                Exit Sub
            End If
            If arg.ToLower.StartsWith(install) Then
                switch = 1
            ElseIf arg.ToLower.StartsWith(uninstall) Then
                switch = 1
            ElseIf arg.ToLower.StartsWith(debug) Then
                switch = 1
            ElseIf arg.ToLower.StartsWith(settingsSwitch) Then
                switch = 1
            End If
        Next

        If switch = 1 Then
            settings.logger.Info("Switch to advanced mode")

            Dim output As String = ""
            For Each Arg As String In My.Application.CommandLineArgs
                output = output & Arg & vbCrLf
            Next
            appSys.popDialog("Startup options", output, MsgBoxStyle.Exclamation)
        Else
            If My.Computer.FileSystem.FileExists(settings.instDir & "\" & settings.bipteExe) Then
                bipte.prepareAsNormal()
            Else
                Dim output As String = ""
                For Each Arg As String In My.Application.CommandLineArgs
                    output = output & Arg & vbCrLf
                Next
                appSys.popDialog("Error", output, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
End Class

Public Class initialize
    Public Shared Sub run()

        parseArgs.read()
    End Sub
    Public Shared Function quickCheckInstall() As Boolean
        Dim requiredFiles() As String = New String() {settings.instDir & "\poseidon.dll", settings.instDir & "\restoreDefault.exe"}
        Dim requiredDirectories() As String = New String() {settings.instDir & "\Data\Packages", settings.instDir & "\Docs & Licences", settings.instDir & "\Extra"}

        Dim isInstallClear As Boolean = True
        For Each Item As String In requiredFiles
            If IO.File.Exists(Item) = False Then
                isInstallClear = False
            End If
        Next

        For Each Item As String In requiredDirectories
            If IO.Directory.Exists(Item) = False Then
                isInstallClear = False
            End If
        Next

        Return isInstallClear
    End Function
End Class
