Imports System.Drawing.Printing

' The rest of Module1: the report buffer, the print settings and the helpers the printing code uses.
Partial Module Module1
    ' The typed DataSet every report is filled into before it goes to Crystal.
    Public localdata As New Datalocal

    ' Header query and its column names for folio 2 and the booking print, and the folio 2 layout.
    Public Class HeaderSettings
        Public hof, p1, enp1, enp2, enp3, fax, tax_no, vatRate As String
    End Class
    Public B_name As New HeaderSettings
    Public Class FolioSettings
        Public report2 As String = ""
    End Class
    Public report_folio As New FolioSettings

    ' Print settings: the layout of each document, whether it is previewed (shipped: the saves'
    ' prints go to the viewer), and the copies printed.
    Public Receipt_Report As String = "บิลเงินสด"
    Public POS_Report As String = ""
    Public Deposit_Report As String = ""
    Public Cupon_แบบ As String = "ใบเสร็จ 8 ซม."
    Public Receipt_preview As String = "กรุณาระบุ"
    Public Cupon_preview As String = "ตัวอย่าง"
    Public Deposit_preview As String = "enable"
    Public Tax_preview As String = ""
    Public inv_preview As String = ""
    Public POS_preview As String = ""
    Public Cin_preview As String = "Preview"
    Public copy_ใบสำคัญรับ As Integer = 1
    Public copy_ใบมัดจำ As Integer = 1
    Public copy_คูปองอาหาร As Integer = 1
    Public copy_POS As Integer = 1
    Public copy_ใบฝากเก็บ As Integer = 1
    Public copy_ใบลงทะเบียน As Integer = 1
    Public copy_ใบกำกับภาษี As Integer = 1
    Public copy_ใบกำกับภาษี_อย่างย่อ As Integer = 1
    Public copy_ใบกำกับภาษี_เงินสด As Integer = 1
    Public Paper_print As String = ""
    Public Paper_receipt As String = ""
    Public Printer_Cu As String = ""
    Public Date_sent As String = "dd/MM/yyyy"
    Public Numformat As String = "#,##0.00"
    Public vat_no As String = "#,##0.00"

    ' The printer's paper of that name as a Crystal paper size; the default size when the printer
    ' is not installed or has no such paper.
    Public Function getPaperSize(ByVal paperName As String, ByVal printerName As String) As CrystalDecisions.Shared.PaperSize
        If PrinterSettings.InstalledPrinters.Cast(Of String).Contains(printerName) Then
            Dim ps As New PrinterSettings With {.PrinterName = printerName}
            For Each p As PaperSize In ps.PaperSizes
                If p.PaperName = paperName Then Return CType(p.RawKind, CrystalDecisions.Shared.PaperSize)
            Next
        End If
        Return CrystalDecisions.Shared.PaperSize.DefaultPaperSize
    End Function

    ' Minutes as hours:minutes, e.g. 150 gives "2:30".
    Public Function Convert_Minites_TO_Hour(ByVal minutes As Integer) As String
        Return (minutes \ 60) & ":" & Format(minutes Mod 60, "00")
    End Function

    ' The address on one line.
    Public Function Address_Rcplace(ByVal address As String) As String
        Return address.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    ' The printed width of a text: its characters less the Thai vowel and tone marks written above
    ' or below the line.
    Public Function นับสระ(ByVal text As String) As Integer
        Return text.Count(Function(c) Not (c = ChrW(&HE31) Or (c >= ChrW(&HE34) And c <= ChrW(&HE3A)) Or (c >= ChrW(&HE47) And c <= ChrW(&HE4E))))
    End Function

    ' The image turned by angle degrees (clockwise) on a canvas that holds all of it.
    Public Function RotateImg(ByVal bmp As Bitmap, ByVal angle As Single) As Bitmap
        Dim r As Double = angle * Math.PI / 180
        Dim w As Integer = CInt(Math.Round(Math.Abs(bmp.Width * Math.Cos(r)) + Math.Abs(bmp.Height * Math.Sin(r))))
        Dim h As Integer = CInt(Math.Round(Math.Abs(bmp.Width * Math.Sin(r)) + Math.Abs(bmp.Height * Math.Cos(r))))
        Dim result As New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(result)
            g.TranslateTransform(w / 2.0F, h / 2.0F)
            g.RotateTransform(angle)
            g.DrawImage(bmp, -bmp.Width / 2.0F, -bmp.Height / 2.0F, bmp.Width, bmp.Height)
        End Using
        Return result
    End Function
End Module
