' The printer of each document, read by the print routines: a printer name or a mode word such as
' "True", "manual" or "เลือกเครื่องพิมพ์" (ask for a printer). Empty means the default printer.
Public Class FrmSettings
    Inherits System.Windows.Forms.Form
    Friend Print1 As New TextBox, Print2 As New TextBox, Print3 As New TextBox, Print4 As New TextBox
    Friend print5 As New TextBox, print6 As New TextBox, print7 As New TextBox, print8 As New TextBox, print9 As New TextBox

    Public Sub New()
        Dim names() As String = {"ใบสำคัญรับ", "ใบมัดจำ", "ใบกำกับภาษี", "ใบลงทะเบียน", "คูปองอาหาร", "ใบฝากเก็บ", "POS", "ใบกำกับภาษีอย่างย่อ", "ใบกำกับภาษีเงินสด"}
        Dim boxes() As TextBox = {Print1, Print2, Print3, Print4, print5, print6, print7, print8, print9}
        For i As Integer = 0 To boxes.Length - 1
            Controls.Add(New Label With {.Text = names(i), .Location = New Point(12, 15 + i * 28), .AutoSize = True})
            boxes(i).Name = If(i < 4, "Print", "print") & (i + 1)
            boxes(i).SetBounds(160, 12 + i * 28, 260, 20)
            Controls.Add(boxes(i))
        Next
        Name = "FrmSettings"
        Text = "ตั้งค่าเครื่องพิมพ์"
        ClientSize = New Size(432, 12 + boxes.Length * 28)
    End Sub
End Class
