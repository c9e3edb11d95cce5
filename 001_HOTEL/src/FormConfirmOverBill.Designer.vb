<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfirmOverBill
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
        Me.LabelName = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(15, 20) : .Name = "Label1" : .Text = "ยอดชำระเกิน" : End With
        With Me.LabelName : .AutoSize = True : .Location = New System.Drawing.Point(130, 20) : .Name = "LabelName" : .Text = "0.00" : End With
        With Me.ButtonOK : .Location = New System.Drawing.Point(130, 70) : .Name = "ButtonOK" : .Size = New System.Drawing.Size(85, 30) : .Text = "ตกลง" : End With
        With Me.ButtonCancel : .Location = New System.Drawing.Point(225, 70) : .Name = "ButtonCancel" : .Size = New System.Drawing.Size(85, 30) : .Text = "ยกเลิก" : End With
        Me.ClientSize = New System.Drawing.Size(330, 120)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.LabelName, Me.ButtonOK, Me.ButtonCancel})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormConfirmOverBill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ยืนยันยอดชำระเกิน"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
