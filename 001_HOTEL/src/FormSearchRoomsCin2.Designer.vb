<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSearchRoomsCin2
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
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.LabelDays = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        With Me.DateTimePicker1 : .Location = New System.Drawing.Point(15, 12) : .Name = "DateTimePicker1" : .Size = New System.Drawing.Size(120, 23) : .Format = System.Windows.Forms.DateTimePickerFormat.Short : End With
        With Me.DateTimePicker2 : .Location = New System.Drawing.Point(145, 12) : .Name = "DateTimePicker2" : .Size = New System.Drawing.Size(120, 23) : .Format = System.Windows.Forms.DateTimePickerFormat.Short : End With
        With Me.LabelDays : .AutoSize = True : .Location = New System.Drawing.Point(280, 15) : .Name = "LabelDays" : .Text = "" : End With
        With Me.ListView1 : .Location = New System.Drawing.Point(15, 45) : .Name = "ListView1" : .Size = New System.Drawing.Size(390, 330) : .Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2}) : .FullRowSelect = True : .HideSelection = False : .View = System.Windows.Forms.View.Details : End With
        Me.ColumnHeader1.Text = "ห้อง" : Me.ColumnHeader1.Width = 120
        Me.ColumnHeader2.Text = "ประเภทห้อง" : Me.ColumnHeader2.Width = 150
        With Me.ButtonOK : .Location = New System.Drawing.Point(225, 388) : .Name = "ButtonOK" : .Size = New System.Drawing.Size(85, 30) : .Text = "เลือก" : End With
        With Me.Button4 : .Location = New System.Drawing.Point(320, 388) : .Name = "Button4" : .Size = New System.Drawing.Size(85, 30) : .Text = "ปิด" : End With
        Me.ClientSize = New System.Drawing.Size(420, 430)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DateTimePicker1, Me.DateTimePicker2, Me.LabelDays, Me.ListView1, Me.ButtonOK, Me.Button4})
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Name = "FormSearchRoomsCin2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกห้องว่าง"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDays As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
