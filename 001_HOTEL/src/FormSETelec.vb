' Takes the electricity meter readings of a metered charge: TextBox1 the first, TextBox2 the last.
' isOK is True only when OK is pressed with two numbers.
Public Class FormSETelec
    Public isOK As Boolean = False

    Private Sub FormSETelec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isOK = False
        TextBox1.Text = ""
        TextBox2.Text = ""
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        If Not IsNumeric(TextBox1.Text) Or Not IsNumeric(TextBox2.Text) Then
            MessageBox.Show("กรุณาระบุเลขมิเตอร์")
            Exit Sub
        End If
        isOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
