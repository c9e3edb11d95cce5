Partial Class FrmAddBook2
    Inherits FrmAddBook

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name = "FrmAddBook2"
    End Sub
End Class
