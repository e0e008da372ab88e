''' <summary>
''' Runs an unattended setup pass against the hidden main form: it ticks every file-type checkbox,
''' ends running "poseidon" processes, rewrites a Sublime Text status-bar plugin, replaces two old
''' registry classes with two open commands, then associates each type. The form's checkboxes are
''' the shared state: run ticks them, then hands each to makeFileAssoc through _assocFileType.
''' Closing the form and exiting the thread come last, after all registry and file work.
''' </summary>
Public Class silentInstaller
    Public Shared Sub run()

        poseidon.diag.Load()

        Dim poseidon_exe As String = poseidon.env.vars.poseidonExePath

        With main
            .Hide()
            ' Every type is ticked so that each association below applies, and the select button's
            ' caption is changed to match that all-selected state.
            .sqm.CheckState = CheckState.Checked
            .sqf.CheckState = CheckState.Checked
            .sqs.CheckState = CheckState.Checked
            .ext.CheckState = CheckState.Checked
            .cpp.CheckState = CheckState.Checked
            .hpp.CheckState = CheckState.Checked
            .h.CheckState = CheckState.Checked
            .cfg.CheckState = CheckState.Checked
            .xml.CheckState = CheckState.Checked
            .rpt.CheckState = CheckState.Checked
            .bio2s.CheckState = CheckState.Checked

            .btn_assoc_all.Text = "Deselect All"

            ' Each process is logged by name at INFO level before being killed.
            For Each P As Process In System.Diagnostics.Process.GetProcessesByName("poseidon")
                poseidon.diag.write(P.ProcessName, "INFO", False)
                P.Kill()
            Next
            ' The False argument overwrites the file. The plugin sets the 'zPath' status entry to
            ' the version, plus the view's encoding when the view has a file.
            My.Computer.FileSystem.WriteAllText(poseidon.env.vars.poseidonPath + "\Data\Packages\Poseidon\Statusbar.py", vbCr + vbLf + "import sublime" + vbCr + vbLf + "import sublime_plugin" + vbCr + vbLf + "class CurrentPathStatusCommand(sublime_plugin.EventListener):" + vbCr + vbLf + vbTab + "def on_activated(self, view):" + vbCr + vbLf + vbTab + vbTab + "filename = view.file_name()" + vbCr + vbLf + vbTab + vbTab + "if filename:" + vbCr + vbLf + vbTab + vbTab + vbTab + "encode=view.encoding()" + vbCr + vbLf + vbTab + vbTab + vbTab + "encodeF=''+view.encoding()+''" + vbCr + vbLf + vbTab + vbTab + vbTab + "view.set_status('zPath',  '[ Poseidon Tools - Standard Edition " + My.Resources.str_version + " ] [ ENCODE: '+encodeF+' ] [ POS:')" + vbCr + vbLf + vbTab + vbTab + "else:" + vbCr + vbLf + vbTab + vbTab + vbTab + "view.set_status('zPath',  '[ Poseidon Tools - Standard Edition " + My.Resources.str_version + " ] [ POS:')", False)

            ' OpenSubKey returns Nothing when the key is absent, so the tree is deleted only if it
            ' exists; the same check is repeated for the second class.
            Using oldClass As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("Arma File", True)
                If Not oldClass Is Nothing Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Arma File")
                End If
            End Using

            Using oldClass As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("BIStudio", True)
                If Not oldClass Is Nothing Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("BIStudio")
                End If
            End Using

            ' CreateSubKey opens the key if it exists or creates it. Its default value becomes the
            ' exe path, a space, a quoted "%l" and a trailing space.
            Using command As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot().CreateSubKey("BI Text Script\shell\open\command")
                command.SetValue("", poseidon_exe + ChrW(32) + Chr(34) + "%l" + Chr(34) + ChrW(32), Microsoft.Win32.RegistryValueKind.String)
            End Using
            Using command As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot().CreateSubKey("BI Text Config\shell\open\command")
                command.SetValue("", poseidon_exe + ChrW(32) + Chr(34) + "%l" + Chr(34) + ChrW(32), Microsoft.Win32.RegistryValueKind.String)
            End Using

            ' The checkboxes are gathered as Object so that each one can be passed unchanged to
            ' _assocFileType.
            Dim ct As New List(Of Object)
            ct.Add(.sqm)
            ct.Add(.sqf)
            ct.Add(.sqs)
            ct.Add(.ext)
            ct.Add(.cpp)
            ct.Add(.hpp)
            ct.Add(.h)
            ct.Add(.cfg)
            ct.Add(.xml)
            ct.Add(.rpt)
            ct.Add(.bio2s)

            For Each itm As Object In ct
                _assocFileType(itm)
            Next

            ' ExitThread ends the message loop, so the program quits without ever showing the
            ' form.
            .Close()
            Application.ExitThread()
        End With

    End Sub 'run

    Public Shared Sub _assocFileType(ByVal fileType As Object)
        poseidon.main.makeFileAssoc(fileType)
    End Sub '_assocFileType

End Class 'silentInstaller
