''' <summary>
''' Class related to application itself
''' </summary>
Public Class appSys

    Public Shared Sub popDialog(ByVal title As String, ByVal content As String, Optional ByVal type As MsgBoxStyle = MsgBoxStyle.Information)
        settings.logger.Debug(title)
        settings.logger.Debug(content)
        settings.logger.Debug(type.ToString)
        ' An empty title or content reuses the last value stored in settings, and a non-empty one
        ' replaces it for later calls.
        If title = "" Then
            title = settings.dialogTitle
        Else
            settings.dialogTitle = title
        End If
        If content = "" Then
            content = settings.dialogContent
        Else
            settings.dialogContent = content
        End If
        settings.dialogType = type
        ' The dialog is shown modally after the three settings are written, so this call blocks
        ' until it closes.
        Dialog_debug.ShowDialog()
    End Sub

    Public Shared Sub closeAll()
        settings.logger.Info("Closing")
        Application.Exit()
        Application.ExitThread()
    End Sub
End Class
