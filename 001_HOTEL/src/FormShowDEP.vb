' Shows the deposit a save collects (the caller sets DEPPRICE) and asks whether to print the
' deposit slip: ISPRINT is True only after the print button.
Public Class FormShowDEP
    Public ISPRINT As Boolean = False

    Private Sub FormShowDEP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISPRINT = False
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        ISPRINT = True
        Me.Close()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
