<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSearchChechIn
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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.Label8 : .AutoSize = True : .Location = New System.Drawing.Point(15, 15) : .Name = "Label8" : .Text = "เลขที่" : End With
        With Me.TextBox1 : .Location = New System.Drawing.Point(60, 12) : .Name = "TextBox1" : .Size = New System.Drawing.Size(166, 23) : End With
        With Me.ListView1 : .Location = New System.Drawing.Point(15, 45) : .Name = "ListView1" : .Size = New System.Drawing.Size(590, 330) : .Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4}) : .FullRowSelect = True : .HideSelection = False : .View = System.Windows.Forms.View.Details : End With
        Me.ColumnHeader1.Text = "ลำดับ" : Me.ColumnHeader1.Width = 50
        Me.ColumnHeader2.Text = "เลขที่" : Me.ColumnHeader2.Width = 160
        Me.ColumnHeader3.Text = "ลูกค้า" : Me.ColumnHeader3.Width = 150
        Me.ColumnHeader4.Text = "วันที่" : Me.ColumnHeader4.Width = 150
        With Me.Button4 : .Location = New System.Drawing.Point(520, 388) : .Name = "Button4" : .Size = New System.Drawing.Size(85, 30) : .Text = "ปิด" : End With
        Me.ClientSize = New System.Drawing.Size(620, 430)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.TextBox1, Me.ListView1, Me.Button4})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormSearchChechIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค้นหาการเข้าพัก"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
