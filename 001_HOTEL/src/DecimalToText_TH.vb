' An amount of money in Thai words, as printed on receipts and invoices:
' 1250.50 -> "หนึ่งพันสองร้อยห้าสิบบาทห้าสิบสตางค์", 100 -> "หนึ่งร้อยบาทถ้วน".
Module DecimalToText_TH
    Private ReadOnly Digits() As String = {"ศูนย์", "หนึ่ง", "สอง", "สาม", "สี่", "ห้า", "หก", "เจ็ด", "แปด", "เก้า"}
    Private ReadOnly Places() As String = {"", "สิบ", "ร้อย", "พัน", "หมื่น", "แสน"}

    Public Function ThaiBahtText(ByVal amount As Decimal) As String
        Dim sign As String = If(amount < 0, "ลบ", "")
        ' Rounds half away from zero to whole satang before splitting, e.g. 12.345 becomes 12.35;
        ' the sign was taken first, so Words only ever gets non-negative values.
        amount = Math.Round(Math.Abs(amount), 2, MidpointRounding.AwayFromZero)
        Dim baht As Decimal = Math.Truncate(amount)
        ' Two decimals keep satang within 0 to 99, e.g. 1250.50 gives baht 1250 and satang 50.
        Dim satang As Integer = CInt((amount - baht) * 100)
        If baht = 0 And satang = 0 Then Return "ศูนย์บาทถ้วน"
        Dim text As String = sign
        ' With no baht, e.g. 0.25, only the satang words follow the sign.
        If baht > 0 Then text &= Words(baht) & "บาท"
        If satang = 0 Then Return text & "ถ้วน"
        Return text & Words(satang) & "สตางค์"
    End Function

    ' The number in words, read in groups of six digits joined by "ล้าน".
    Private Function Words(ByVal number As Decimal) As String
        Dim millions As Decimal = Math.Truncate(number / 1000000D)
        ' Splitting off millions keeps rest below 1,000,000, so place never passes the last entry
        ' of Places, e.g. 1,234,567 gives millions 1 and rest 234567.
        Dim rest As Integer = CInt(number - millions * 1000000D)
        Dim text As String = If(millions > 0, Words(millions) & "ล้าน", "")
        Dim s As String = rest.ToString()
        For i As Integer = 0 To s.Length - 1
            Dim d As Integer = AscW(s(i)) - AscW("0"c)
            Dim place As Integer = s.Length - 1 - i
            If d = 0 Then Continue For
            If place = 1 And d = 1 Then
                text &= "สิบ"
            ElseIf place = 1 And d = 2 Then
                text &= "ยี่สิบ"
            ElseIf place = 0 And d = 1 And (s.Length > 1 Or millions > 0) Then
                text &= "เอ็ด"
            Else
                text &= Digits(d) & Places(place)
            End If
        Next
        Return text
    End Function
End Module
