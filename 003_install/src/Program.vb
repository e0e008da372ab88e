''' <summary>
''' install.exe: its only job is the silent install.
''' </summary>
Module Program
    Sub Main()
        silentInstaller.run()
    End Sub
End Module
