''' <summary>
''' Shows a message dialog built from shared settings. On load it appends settings.dialogTitle to
''' the title label, fills the text box with dialogContent, and sets the Critical or Exclamation
''' icon. Once shown it hides Splash. OK sets the result and calls appSys.closeAll.
''' </summary>
Public Class Dialog_debug

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        appSys.closeAll()
    End Sub

    Private Sub Dialog_debug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_title.Text = l_title.Text & settings.dialogTitle
        rtb_content.Text = settings.dialogContent
        If settings.dialogType = MsgBoxStyle.Critical Then
            l_state.Image = My.Resources.taskFailed_ca
        End If
        If settings.dialogType = MsgBoxStyle.Exclamation Then
            l_state.Image = My.Resources.taskCanceled_ca
        End If

    End Sub

    Private Sub Dialog_debug_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Splash.Visible = False
    End Sub
End Class
