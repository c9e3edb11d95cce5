<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfirmPay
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
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextCash = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextCredit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextFree = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextTransfer = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextWeb = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(15, 15) : .Name = "Label1" : .Text = "ยอดชำระ" : End With
        With Me.LabelTotal : .AutoSize = True : .Location = New System.Drawing.Point(130, 15) : .Name = "LabelTotal" : .Text = "0.00" : End With
        With Me.Label2 : .AutoSize = True : .Location = New System.Drawing.Point(15, 48) : .Name = "Label2" : .Text = "เงินสด" : End With
        With Me.TextCash : .Location = New System.Drawing.Point(130, 45) : .Name = "TextCash" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.Label3 : .AutoSize = True : .Location = New System.Drawing.Point(15, 78) : .Name = "Label3" : .Text = "บัตรเครดิต" : End With
        With Me.TextCredit : .Location = New System.Drawing.Point(130, 75) : .Name = "TextCredit" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.Label4 : .AutoSize = True : .Location = New System.Drawing.Point(15, 108) : .Name = "Label4" : .Text = "ฟรี" : End With
        With Me.TextFree : .Location = New System.Drawing.Point(130, 105) : .Name = "TextFree" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.Label5 : .AutoSize = True : .Location = New System.Drawing.Point(15, 138) : .Name = "Label5" : .Text = "โอนเงิน" : End With
        With Me.TextTransfer : .Location = New System.Drawing.Point(130, 135) : .Name = "TextTransfer" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.Label6 : .AutoSize = True : .Location = New System.Drawing.Point(15, 168) : .Name = "Label6" : .Text = "เว็บ" : End With
        With Me.TextWeb : .Location = New System.Drawing.Point(130, 165) : .Name = "TextWeb" : .Size = New System.Drawing.Size(180, 23) : End With
        With Me.ButtonOK : .Location = New System.Drawing.Point(130, 205) : .Name = "ButtonOK" : .Size = New System.Drawing.Size(85, 30) : .Text = "ตกลง" : End With
        With Me.ButtonCancel : .Location = New System.Drawing.Point(225, 205) : .Name = "ButtonCancel" : .Size = New System.Drawing.Size(85, 30) : .Text = "ยกเลิก" : End With
        Me.ClientSize = New System.Drawing.Size(330, 250)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.LabelTotal, Me.Label2, Me.TextCash, Me.Label3, Me.TextCredit, Me.Label4, Me.TextFree, Me.Label5, Me.TextTransfer, Me.Label6, Me.TextWeb, Me.ButtonOK, Me.ButtonCancel})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormConfirmPay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ยืนยันการชำระเงิน"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextCash As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextFree As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextTransfer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextWeb As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
