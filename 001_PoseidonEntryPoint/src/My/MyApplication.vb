' On application startup, control passes straight to PoseidonEntryPoint.initialize.run.
Namespace My

    Partial Friend Class MyApplication

        Private Sub StartupSub(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Startup
            PoseidonEntryPoint.initialize.run()
        End Sub

    End Class

End Namespace
