''' <summary>
''' poseidon.exe (001_PoseidonEntryPoint).
''' </summary>
Public Class PoseidonTests

    <Fact>
    Sub OpensTheFilesInTheEditorAndLogsIt()
        Using inst As New Install
            ' Mixed-case names go in and must come out lowercased in both st2_bipte.args and
            ' poseidon.log, and the quoted name with a space must arrive as one argument.
            Assert.True(inst.Run("poseidon.exe", "Foo.TXT ""My File.sqf""").WaitForExit(30000))
            Assert.Equal({"foo.txt", "my file.sqf"}, File.ReadAllLines(inst.At("st2_bipte.args")))
            Assert.Contains("Arguments: ""foo.txt"" ""my file.sqf"" ", File.ReadAllText(inst.At("poseidon.log")))
        End Using
    End Sub

    ''' <summary>
    ''' Each case gives the arguments, the title after "Poseidon Tools: ", the message-box style
    ''' expected in poseidon.log, and whether st2_bipte.exe is deleted first so starting the editor
    ''' fails.
    ''' </summary>
    <Theory>
    <InlineData("/debug /HeLpMe", "Help", "Information", False)>
    <InlineData("/Settings a.sqf", "Startup options", "Exclamation", False)>
    <InlineData("a.sqf", "Error", "Critical", True)>
    Sub ShowsTheDialogOverTheSplashUntilEnterClosesIt(ByVal args As String, ByVal title As String, ByVal style As String, ByVal noEditor As Boolean)
        Using inst As New Install
            If noEditor Then File.Delete(inst.At("st2_bipte.exe"))
            Dim poseidon As Process = inst.Run("poseidon.exe", args)
            Install.WaitFor(Function() Install.Shows("Poseidon Tools: " & title))
            Assert.Contains(style, File.ReadAllText(inst.At("poseidon.log")))
            Dim copyright As String = GetType(settings).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyCopyrightAttribute), False)(0).Copyright
            Assert.True(Install.Shows(copyright, visibleOnly:=False))
            Assert.False(Install.Shows(copyright))
            Install.Press("Return")
            Assert.True(poseidon.WaitForExit(30000))
            ' The args file is absent, so the editor was not started in the case just run.
            Assert.False(File.Exists(inst.At("st2_bipte.args")))
        End Using
    End Sub

    <Theory>
    <InlineData(MsgBoxStyle.Critical, "taskFailed_ca")>
    <InlineData(MsgBoxStyle.Exclamation, "taskCanceled_ca")>
    <InlineData(MsgBoxStyle.Information, "taskAssigned_ca")>
    Sub PopDialogShowsTheTypesStateImageUntilClosed(ByVal type As MsgBoxStyle, ByVal image As String)
        ' These are set by the timer handler on the other thread and read only after OnNewThread
        ' has joined it, so the asserts see the final values.
        Dim title As String = "", state As Color
        Install.OnNewThread(Sub()
                                ' The timer is armed before popDialog so that its first tick,
                                ' about 100 ms later, finds the open dialog, records its title and
                                ' state image, and clicks OK; Stop keeps it from firing again.
                                Dim closer As New Timer With {.Interval = 100, .Enabled = True}
                                AddHandler closer.Tick, Sub()
                                                            closer.Stop()
                                                            Dim dialog As Dialog_debug = Application.OpenForms.OfType(Of Dialog_debug).Single()
                                                            title = dialog.l_title.Text
                                                            state = CType(dialog.l_state.Image, Bitmap).GetPixel(0, 0)
                                                            dialog.OK_Button.PerformClick()
                                                        End Sub
                                appSys.popDialog("Error", "a.sqf", type)
                            End Sub)
        Assert.Equal("Poseidon Tools: Error", title)
        ' Only the top-left pixel is compared, enough to tell which of the three resource images
        ' the dialog shows.
        Assert.Equal(CType(PoseidonEntryPoint.My.Resources.ResourceManager.GetObject(image), Bitmap).GetPixel(0, 0), state)
        Assert.Empty(Application.OpenForms.OfType(Of Dialog_debug))
    End Sub

    <Fact>
    Sub HelpModeOpensTheShortcutsAndAnotherModeClosesTheApplication()
        ' The current directory is saved because the test points it at the install folder, and the
        ' test process is shared with other tests.
        Dim folder As String = Environment.CurrentDirectory
        Using inst As New Install, open As New dummy
            settings.instDir = inst.Dir
            Environment.CurrentDirectory = inst.Dir
            open.Show()
            ' about is a mode other than help, so it is expected to close the open form and start
            ' no editor.
            Call New bipte().preareAsSpecial("about")
            Assert.True(open.IsDisposed)
            Assert.False(File.Exists(inst.At("st2_bipte.args")))
            Call New bipte().preareAsSpecial("help")
            Install.WaitFor(Function() File.Exists(inst.At("st2_bipte.args")))
            ' The help mode must pass the shortcuts file, joined to the install folder with
            ' Windows backslashes, as the editor's only argument.
            Assert.Equal(inst.Dir & "\Data\Packages\Poseidon\Shortcuts.txt", File.ReadAllLines(inst.At("st2_bipte.args")).Single())
            Environment.CurrentDirectory = folder
        End Using
    End Sub

    <Fact>
    Sub QuickCheckInstallWantsEveryFileAndFolder()
        Using inst As New Install
            settings.instDir = inst.Dir
            Directory.CreateDirectory(inst.At("Docs & Licences"))
            Directory.CreateDirectory(inst.At("Extra"))
            ' With both folders present the check passes; deleting either Extra or
            ' restoreDefault.exe must make it fail.
            Assert.True(initialize.quickCheckInstall())
            Directory.Delete(inst.At("Extra"))
            Assert.False(initialize.quickCheckInstall())
            Directory.CreateDirectory(inst.At("Extra"))
            File.Delete(inst.At("restoreDefault.exe"))
            Assert.False(initialize.quickCheckInstall())
        End Using
    End Sub

    <Fact>
    Sub EverySetRaisesVariableChanged()
        Dim raised As New List(Of Boolean)
        Dim status As New boolChangeEvent
        AddHandler status.VariableChanged, Sub(value) raised.Add(value)
        status.Variable = True
        status.Variable = True
        status.Variable = False
        ' Two sets of True yield two events, so the event fires on every set, not only when the
        ' value changes.
        Assert.Equal({True, True, False}, raised)
    End Sub

    <Fact>
    Sub FormMainOpensWithItsHeaderAndExitClosesIt()
        Dim form As New form_main
        form.Show()
        Assert.Equal(New Size(499, 58), form.Panel2.BackgroundImage.Size)
        form.OK_Button.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
