''' <summary>
''' install.exe (003_install) on poseidon.dll.
''' </summary>
Public Class InstallTests

    ''' <summary>
    ''' The test expects a bare install.exe to end a running poseidon process, write diag.log and
    ''' Statusbar.py, remove the arma file and bistudio keys, and register both classes and their
    ''' extensions.
    ''' </summary>
    <Fact>
    Sub InstallsTheFileAssociations()
        Using inst As New Install
            ' Mono's registry keeps each key of HKEY_CLASSES_ROOT as a lowercase folder.
            Dim classes As String = inst.At("registry", "ClassesRoot")
            Dim value As Func(Of String, String) = Function(key) File.ReadAllText(Path.Combine(classes, key, "values.xml"))
            ' These keys are created beforehand so the later checks show that install.exe removes
            ' them, not that they never existed.
            Directory.CreateDirectory(Path.Combine(classes, "arma file", "shell"))
            Directory.CreateDirectory(Path.Combine(classes, "bistudio"))
            ' install.exe is expected to kill this process, so it exits well before its 60-second
            ' sleep ends.
            Dim running As Process = inst.RunNamedPoseidon()
            Assert.True(inst.Run("install.exe").WaitForExit(30000))
            Assert.True(running.WaitForExit(10000))
            Assert.Contains("INFO poseidon", File.ReadAllText(inst.At("diag.log")))
            Assert.Contains("[ Poseidon Tools - Standard Edition 1.0.0 ]", File.ReadAllText(inst.At("Data", "Packages", "Poseidon", "Statusbar.py")))
            Assert.False(Directory.Exists(Path.Combine(classes, "arma file")))
            Assert.False(Directory.Exists(Path.Combine(classes, "bistudio")))
            For Each fileClass As String In {"bi text script", "bi text config"}
                ' Mono writes each value into values.xml with its quotes escaped as &quot;, so
                ' this matches poseidon.exe followed by the quoted %l argument.
                Assert.Contains(">" & inst.At("poseidon.exe") & " &quot;%l&quot; <", value(Path.Combine(fileClass, "shell", "open", "command")))
            Next
            For Each extension As String In {"sqm", "ext", "cpp", "hpp", "h", "cfg", "xml", "rpt"}
                Assert.Contains(">BI Text Config<", value("." & extension))
            Next
            For Each extension As String In {"sqf", "sqs", "bio2s"}
                Assert.Contains(">BI Text Script<", value("." & extension))
            Next
        End Using
    End Sub

End Class
