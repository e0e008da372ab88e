''' <summary>
''' A form whose Load handler is empty and does nothing.
''' </summary>
Public Class dummy

    Private Sub dummy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
