Namespace My
    ' The application framework's events: once the program has started, an error left unhandled is
    ' shown and the program goes on, as on Windows (whose framework catches them from its start only).
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler UnhandledException, AddressOf ShowError
        End Sub

        Private Sub ShowError(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs)
            MessageBox.Show(e.Exception.Message, e.Exception.GetType().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
