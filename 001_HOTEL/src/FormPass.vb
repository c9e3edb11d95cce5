' Asks for a password; TextBox1 holds what was typed, "" when the dialog was cancelled.
Public Class FormPass
    Private Sub FormPass_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then TextBox1.Text = ""
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        TextBox1.Text = ""
        Me.Close()
    End Sub
End Class
