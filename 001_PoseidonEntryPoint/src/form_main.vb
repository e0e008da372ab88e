''' <summary>
''' Form whose OK button closes it; it has no other handlers or state.
''' </summary>
Public Class form_main

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
