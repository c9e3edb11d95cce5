<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShowPreviewSmartCard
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuspendLayout()
        With Me.PictureBox1 : .Location = New System.Drawing.Point(15, 12) : .Name = "PictureBox1" : .Size = New System.Drawing.Size(270, 270) : .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom : End With
        With Me.ProgressBarX1 : .Location = New System.Drawing.Point(15, 292) : .Name = "ProgressBarX1" : .Size = New System.Drawing.Size(270, 23) : End With
        Me.ClientSize = New System.Drawing.Size(300, 330)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.ProgressBarX1})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FrmShowPreviewSmartCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บัตรประชาชน"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
