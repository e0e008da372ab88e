Public NotInheritable Class Splash

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        settings.logger.Debug("")

        ' Copyright info
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
