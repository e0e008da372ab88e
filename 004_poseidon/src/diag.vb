''' <summary>
''' The diagnostic log: diag.log in the install folder.
''' </summary>
Public Module diag

    Private log As IO.StreamWriter

    ''' <summary>
    ''' Opens the log to append to.
    ''' </summary>
    Public Sub Load()
        log = New IO.StreamWriter(IO.Path.Combine(env.vars.poseidonPath, "diag.log"), True) With {.AutoFlush = True}
    End Sub

    ''' <summary>
    ''' Appends a line with the level and the text; show also puts it in a message box.
    ''' </summary>
    Public Sub write(ByVal text As String, ByVal level As String, ByVal show As Boolean)
        log.WriteLine(Now.ToString("s") & " " & level & " " & text)
        If show Then MsgBox(text, MsgBoxStyle.Information, level)
    End Sub

End Module
