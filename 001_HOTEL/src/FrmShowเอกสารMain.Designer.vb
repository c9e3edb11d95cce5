<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShowเอกสารMain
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
        Me.LabelDoc = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.LabelDoc : .AutoSize = True : .Location = New System.Drawing.Point(15, 12) : .Name = "LabelDoc" : .Text = "" : End With
        With Me.PictureBox1 : .Location = New System.Drawing.Point(15, 40) : .Name = "PictureBox1" : .Size = New System.Drawing.Size(490, 390) : .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom : End With
        With Me.ButtonClose : .Location = New System.Drawing.Point(420, 440) : .Name = "ButtonClose" : .Size = New System.Drawing.Size(85, 30) : .Text = "ปิด" : End With
        Me.ClientSize = New System.Drawing.Size(520, 480)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelDoc, Me.PictureBox1, Me.ButtonClose})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FrmShowเอกสารMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เอกสาร"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDoc As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
