' Launches st2_bipte.exe from the install directory and then ends this program. prepareAsNormal
' forwards the command-line arguments, and preareAsSpecial turns a mode name into a file path;
' both pass a finished argument string to runAsNormal. runAsNormal starts the process, presses
' Enter in any running poseidon window, reports start failures and finally closes the application.
Imports System.Runtime.CompilerServices

''' <summary>
''' Class to start BIPTE
''' </summary>
Public Class bipte

    ''' <summary>
    ''' Prepare BIPTE to normal start
    ''' </summary>
    Public Shared Sub prepareAsNormal()
        settings.logger.Info("Prepare BIPTE")
        ' If st2_bipte.exe is absent, nothing is launched and closeAll is not called here.
        If My.Computer.FileSystem.FileExists(settings.instDir & "\st2_bipte.exe") = True Then

            ' preparing settings for start with commands supported by st2_bipte.exe
            Dim bipteArguments As String = ""
            Dim bipteArgumentsPrintable As String = ""

            For Each arg As String In My.Application.CommandLineArgs
                ' Each argument is lowercased, wrapped in double quotes and followed by a space,
                ' so Notes.TXT and -X become "notes.txt" "-x" with a trailing space.
                bipteArguments = bipteArguments + Chr(34) + arg.ToLower + Chr(34) + " "
                bipteArgumentsPrintable = bipteArgumentsPrintable + Chr(34) + arg.ToLower + Chr(34) + " " & vbNewLine

            Next
            settings.logger.Info("Prepared BIPTE")

            runAsNormal(bipteArguments)
        End If


    End Sub

    ''' <summary>
    ''' Prepare to start BIPTE with special mode
    ''' </summary>
    ''' <param name="mode">Which mode</param>
    Public Sub preareAsSpecial(ByRef mode As String)
        Dim bipteLink As String = settings.instDir & "\"
        settings.logger.Info(mode)

        ' Only "help" is recognised; any other mode logs a fatal error, closes the application and
        ' returns before anything runs.
        Select Case mode
            Case "help"
                bipteLink += "Data\Packages\Poseidon\Shortcuts.txt"
            Case Else
                settings.logger.Fatal("Unknown mode: " & mode)
                settings.logger.Info("Closure after error")
                appSys.closeAll()
                Exit Sub
        End Select
        settings.logger.Info("Mode known: " & mode)
        settings.logger.Info("Run BIPTE")
        ' The quoted help file path becomes the whole argument string.
        runAsNormal(Chr(34) + bipteLink + Chr(34))
    End Sub

    ''' <summary>
    ''' Run BIPTE respecting arguments in argument list
    ''' </summary>
    ''' <param name="argList">Argument list</param>
    <MethodImpl(MethodImplOptions.NoOptimization)>
    Public Shared Sub runAsNormal(ByVal argList As String)
        settings.logger.Info("")

        ' BIPTE
        Dim bipte As New Process
        bipte.StartInfo.Arguments = argList
        bipte.StartInfo.FileName = "st2_bipte.exe"
        bipte.StartInfo.WorkingDirectory = settings.instDir

        Try

            Try
                settings.logger.Info("FileName: st2_bipte.exe")
                settings.logger.Info("Arguments: " & argList)
                settings.logger.Info("WorkingDirectory: " & settings.instDir)
                bipte.Start()

                ' After the start, each process named poseidon is brought to the front and sent
                ' the Enter key, written "~" in SendKeys.
                If Process.GetProcessesByName("poseidon").Length >= 1 Then
                    For Each controlProcess As Process In Process.GetProcessesByName("poseidon")
                        AppActivate(controlProcess.Id)
                        SendKeys.SendWait("~")
                    Next

                End If

            Catch ex As ArgumentException
                ' Only ArgumentException is caught here, which AppActivate can raise; the log gets
                ' the error text and the full name of each loaded assembly.
                Dim loadedAssemblies As String = "Loaded assemblies:"
                For Each assembly As System.Reflection.Assembly In My.Application.Info.LoadedAssemblies

                    loadedAssemblies = loadedAssemblies & vbNewLine & assembly.FullName

                Next
                Dim message As String = "BIPTE has failed to start" & vbNewLine & "Reason invoked: " & vbNewLine & vbTab & ex.Message & vbNewLine & loadedAssemblies
                settings.logger.Fatal(message)
                settings.logger.Fatal(loadedAssemblies)
                ' Content is passed empty, so the dialog shows the content stored by the previous
                ' popDialog call, not this message.
                appSys.popDialog("Poseidon Text Editor", "", MsgBoxStyle.Critical)
            End Try

        Finally
            ' This runs whether or not the start succeeded, so the application exits after every
            ' attempt; other exceptions still propagate afterwards.
            appSys.closeAll()
        End Try
    End Sub

End Class
