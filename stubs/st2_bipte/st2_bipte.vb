''' <summary>
''' Stand-in for st2_bipte.exe, the text editor that poseidon.exe starts: a host program that is not
''' rebuilt here. It only records the arguments it was started with, one a line, in st2_bipte.args
''' beside itself.
''' </summary>
Module st2_bipte
    Sub Main(ByVal args As String())
        IO.File.WriteAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "st2_bipte.args"), args)
    End Sub
End Module
