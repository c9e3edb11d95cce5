<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddSaveImage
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
        Me.Tname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextFile = New System.Windows.Forms.TextBox()
        Me.ButtonFile = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(15, 15) : .Name = "Label1" : .Text = "เลขที่เอกสาร" : End With
        With Me.Tname : .Location = New System.Drawing.Point(130, 12) : .Name = "Tname" : .Size = New System.Drawing.Size(270, 23) : End With
        With Me.Label2 : .AutoSize = True : .Location = New System.Drawing.Point(15, 45) : .Name = "Label2" : .Text = "ประเภท" : End With
        With Me.ComboBox1 : .Location = New System.Drawing.Point(130, 42) : .Name = "ComboBox1" : .Size = New System.Drawing.Size(180, 23) : .Items.AddRange(New Object() {"บัตรประชาชน", "ใบขับขี่", "passport"}) : End With
        With Me.Label3 : .AutoSize = True : .Location = New System.Drawing.Point(15, 75) : .Name = "Label3" : .Text = "ไฟล์" : End With
        With Me.TextFile : .Location = New System.Drawing.Point(130, 72) : .Name = "TextFile" : .Size = New System.Drawing.Size(200, 23) : End With
        With Me.ButtonFile : .Location = New System.Drawing.Point(335, 71) : .Name = "ButtonFile" : .Size = New System.Drawing.Size(65, 25) : .Text = "..." : End With
        With Me.ButtonSave : .Location = New System.Drawing.Point(220, 120) : .Name = "ButtonSave" : .Size = New System.Drawing.Size(85, 30) : .Text = "บันทึก" : End With
        With Me.ButtonClose : .Location = New System.Drawing.Point(315, 120) : .Name = "ButtonClose" : .Size = New System.Drawing.Size(85, 30) : .Text = "ปิด" : End With
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Tname, Me.Label2, Me.ComboBox1, Me.Label3, Me.TextFile, Me.ButtonFile, Me.ButtonSave, Me.ButtonClose})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FrmAddSaveImage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกเอกสาร"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFile As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
