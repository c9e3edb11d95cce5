''' <summary>
''' The startup form. A user name and password found together in the users table let the user in:
''' loginName is set, this form hides (it stays alive: every print reads the logo from
''' ReflectionImage1) and the main form opens.
''' </summary>
Public Class login

    Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IO.Directory.CreateDirectory(PathF)
        ' The company logo is the file logo.jpg in the program folder; without it a blank image.
        If IO.File.Exists(Path_Program & "logo.jpg") Then
            ReflectionImage1.Image = Image.FromFile(Path_Program & "logo.jpg")
        Else
            ReflectionImage1.Image = New Bitmap(160, 80)
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim ds As DataSet = connect("SELECT user_name FROM users WHERE user_name = @p0 AND password = @p1", TextBoxX1.Text, TextBoxX2.Text)
        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง", "เข้าสู่ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBoxX2.Text = ""
            TextBoxX2.Focus()
            Exit Sub
        End If
        loginName = ds.Tables(0).Rows(0)("user_name")
        TextBoxX2.Text = ""
        Me.Hide()
        ' The busy window stays up while the room map loads.
        FormART.Show()
        FormART.Refresh()
        frmMain1.Show()
        FormART.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
