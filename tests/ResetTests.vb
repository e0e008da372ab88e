''' <summary>
''' restoreDefault.exe (002_reset) on poseidon.dll.
''' </summary>
Public Class ResetTests

    ''' <summary>
    ''' Creates both user-data folders and an empty install.lst, so each test can see what
    ''' restoreDefault.exe deletes and what it keeps.
    ''' </summary>
    Private Shared Function WithUserData() As Install
        Dim inst As New Install
        Directory.CreateDirectory(inst.At("Data", "Settings"))
        Directory.CreateDirectory(inst.At("Data", "Packages", "User"))
        File.WriteAllText(inst.At("install.lst"), "")
        Return inst
    End Function

    <Fact>
    Sub ForcedEndsPoseidonPurgesTheUserDataAndStartsPoseidon()
        Using inst As Install = WithUserData()
            Dim running As Process = inst.RunNamedPoseidon()
            ' With forced the reset runs without asking; its console output must mention forced
            ' and end with [OK].
            Dim reset As Process = inst.Run("restoreDefault.exe", "forced")
            ' The output is read to its end before WaitForExit, so the child cannot block on a
            ' full stdout pipe.
            Dim output As String = reset.StandardOutput.ReadToEnd()
            Assert.True(reset.WaitForExit(30000))
            Assert.Contains("forced", output)
            Assert.EndsWith("[OK]", output)
            ' The reset must kill the sleeping poseidon process, so it exits long before its 60
            ' seconds.
            Assert.True(running.WaitForExit(10000))
            Assert.False(Directory.Exists(inst.At("Data", "Settings")))
            Assert.False(Directory.Exists(inst.At("Data", "Packages", "User")))
            ' Data\Packages\Poseidon comes from dist and must survive the purge, unlike
            ' install.lst and the two user folders.
            Assert.True(File.Exists(inst.At("Data", "Packages", "Poseidon", "Shortcuts.txt")))
            Assert.False(File.Exists(inst.At("install.lst")))
            ' poseidon.exe started, and with no argument it opened the editor.
            Install.WaitFor(Function() File.Exists(inst.At("st2_bipte.args")))
        End Using
    End Sub

    <Fact>
    Sub KeepSettingsKeepsTheUserPackage()
        Using inst As Install = WithUserData()
            ' keepSettings still deletes Data\Settings but spares Data\Packages\User.
            Assert.True(inst.Run("restoreDefault.exe", "forced keepSettings").WaitForExit(30000))
            Assert.False(Directory.Exists(inst.At("Data", "Settings")))
            Assert.True(Directory.Exists(inst.At("Data", "Packages", "User")))
        End Using
    End Sub

    <Fact>
    Sub WithoutForcedAsksAndCancelChangesNothing()
        Using inst As Install = WithUserData()
            ' Without forced, a dialog titled Reset Poseidon asks first: Escape cancels and
            ' changes nothing, Return confirms and purges.
            Dim reset As Process = inst.Run("restoreDefault.exe")
            Install.WaitFor(Function() Install.Shows("Reset Poseidon"))
            Install.Press("Escape")
            Assert.True(reset.WaitForExit(30000))
            Assert.True(Directory.Exists(inst.At("Data", "Settings")))
            Assert.True(File.Exists(inst.At("install.lst")))
            reset = inst.Run("restoreDefault.exe")
            Install.WaitFor(Function() Install.Shows("Reset Poseidon"))
            Install.Press("Return")
            Assert.True(reset.WaitForExit(30000))
            Assert.False(Directory.Exists(inst.At("Data", "Settings")))
            Assert.False(File.Exists(inst.At("install.lst")))
        End Using
    End Sub

    <Fact>
    Sub NotInstalledExitsBeforeTouchingAnything()
        Using inst As Install = WithUserData()
            ' With poseidon.exe gone, the reset must report it on the console and exit before
            ' purging, so the user data stays.
            File.Delete(inst.At("poseidon.exe"))
            Dim reset As Process = inst.Run("restoreDefault.exe", "forced")
            Assert.Contains("poseidon.exe is missing", reset.StandardOutput.ReadToEnd())
            Assert.True(reset.WaitForExit(30000))
            Assert.True(Directory.Exists(inst.At("Data", "Settings")))
            Assert.True(File.Exists(inst.At("install.lst")))
        End Using
    End Sub

End Class
