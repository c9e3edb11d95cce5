''' <summary>
''' Handles its own Load event with a handler that runs no statements.
''' </summary>
Public Class FormART

    Private Sub FormART_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
