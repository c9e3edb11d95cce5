<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSETelec
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(15, 15) : .Name = "Label1" : .Text = "เลขเริ่มต้น" : End With
        With Me.TextBox1 : .Location = New System.Drawing.Point(130, 12) : .Name = "TextBox1" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.Label2 : .AutoSize = True : .Location = New System.Drawing.Point(15, 45) : .Name = "Label2" : .Text = "เลขสิ้นสุด" : End With
        With Me.TextBox2 : .Location = New System.Drawing.Point(130, 42) : .Name = "TextBox2" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.ButtonOK : .Location = New System.Drawing.Point(130, 85) : .Name = "ButtonOK" : .Size = New System.Drawing.Size(85, 30) : .Text = "ตกลง" : End With
        With Me.ButtonCancel : .Location = New System.Drawing.Point(225, 85) : .Name = "ButtonCancel" : .Size = New System.Drawing.Size(85, 30) : .Text = "ยกเลิก" : End With
        Me.ClientSize = New System.Drawing.Size(330, 130)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TextBox1, Me.Label2, Me.TextBox2, Me.ButtonOK, Me.ButtonCancel})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormSETelec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลขมิเตอร์ไฟฟ้า"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
