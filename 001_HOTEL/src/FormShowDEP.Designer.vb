<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormShowDEP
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
        Me.DEPPRICE = New System.Windows.Forms.Label()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(15, 20) : .Name = "Label1" : .Text = "เงินมัดจำ" : End With
        With Me.DEPPRICE : .AutoSize = True : .Location = New System.Drawing.Point(130, 20) : .Name = "DEPPRICE" : .Text = "0.00" : End With
        With Me.ButtonPrint : .Location = New System.Drawing.Point(100, 70) : .Name = "ButtonPrint" : .Size = New System.Drawing.Size(115, 30) : .Text = "พิมพ์ใบมัดจำ" : End With
        With Me.ButtonClose : .Location = New System.Drawing.Point(225, 70) : .Name = "ButtonClose" : .Size = New System.Drawing.Size(85, 30) : .Text = "ปิด" : End With
        Me.ClientSize = New System.Drawing.Size(330, 120)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.DEPPRICE, Me.ButtonPrint, Me.ButtonClose})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormShowDEP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เงินมัดจำ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DEPPRICE As System.Windows.Forms.Label
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
