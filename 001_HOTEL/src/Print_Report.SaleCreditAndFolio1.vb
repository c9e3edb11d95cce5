' Fills the shared localdata dataset with a property header and line-item tables, then hands it to
' Crystal Reports. The header holds the property name, tax number and contact details, plus the
' login form's logo as bytes. Print_SaleCredit builds a credit sale bill from Debit and Debit_log,
' then either previews it in FrmPrint or prints it. PrintFolio1 builds a guest folio from Roomno
' and Roomservices and always previews it. Both clear the localdata tables they fill before adding
' rows, so each call replaces the previous report's data. Both pad with blank rows to give the
' form a fixed length.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Module Print_Report
    ''' <summary>
    ''' Needs at least one header row and one Debit row for id. Rows(0) is read in both loops, so an
    ''' unknown code raises an error instead of printing an empty bill.
    ''' </summary>
    Public Sub Print_SaleCredit(ByVal id As String, ByVal preview As Boolean)
        Dim dt_bill As DataSet = connect("SELECT Service_charge, name_property, tax_number, address,tel,fax FROM Setting_charge_vat, property")
        ' The logo is written to PathF and read back so its encoded bytes can fill the image
        ' column of the Bill_H row. The file is overwritten on every call.
        My.Forms.login.ReflectionImage1.Image.Save(PathF & "logo.jpg")
        Dim fs As FileStream = New FileStream(PathF & "logo.jpg", FileMode.Open)
        Dim br As Object = New BinaryReader(fs)
        Dim binData As Byte() = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()

        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(dt_bill.Tables(0).Rows(0)("name_property").ToString, _
dt_bill.Tables(0).Rows(0)("tax_number").ToString, dt_bill.Tables(0).Rows(0)("address").ToString, dt_bill.Tables(0).Rows(0)("tel").ToString, _
dt_bill.Tables(0).Rows(0)("fax").ToString, binData)

        localdata.ReportBillCredit.Rows.Clear()
        ' Single quotes are doubled so id stays inside one SQL string literal.
        Dim dt As DataSet = connect("SELECT * FROM Debit WHERE code ='" & Replace(id, "'", "''") & "'")
        Dim dt_log As DataSet = connect("SELECT * FROM Debit_log WHERE code ='" & Replace(id, "'", "''") & "'")
        Dim total As Decimal = 0, x As Integer = 0
        ' total accumulates total_price, so each line carries the running sum up to and including
        ' itself. The per-bill fields from Debit are repeated on every line.
        For i As Integer = 0 To dt_log.Tables(0).Rows.Count - 1

            total += dt_log.Tables(0).Rows(i).Item("total_price")
            localdata.ReportBillCredit.AddReportBillCreditRow(dt.Tables(0).Rows(0).Item("name").ToString, _
            Format(dt.Tables(0).Rows(0).Item("date"), Date_sent), _
            dt.Tables(0).Rows(0).Item("room").ToString, dt.Tables(0).Rows(0).Item("pay").ToString, _
            dt.Tables(0).Rows(0).Item("pay_detail").ToString, dt.Tables(0).Rows(0).Item("cheque").ToString, _
            dt.Tables(0).Rows(0).Item("bank").ToString, (i + 1), _
            dt_log.Tables(0).Rows(i).Item("total").ToString, _
            dt_log.Tables(0).Rows(i).Item("roomno").ToString, dt_log.Tables(0).Rows(i).Item("detail_sale").ToString, _
            dt_log.Tables(0).Rows(i).Item("total_price"), _
            Format(dt_log.Tables(0).Rows(i).Item("price"), Numformat), Format(dt_log.Tables(0).Rows(i).Item("price_discount"), Numformat), _
            Format(dt.Tables(0).Rows(0).Item("total_all"), Numformat), ThaiBahtText(dt.Tables(0).Rows(0).Item("total_all")), total)
            x += 1
        Next
        ' Pads the bill to six lines (indices up to 5). Example: two log rows leave x = 2, so four
        ' blank lines are added; with six or more real lines nothing is added. Blank lines still
        ' carry the bill header, grand total and final running total.
        For i As Integer = x To 5
            localdata.ReportBillCredit.AddReportBillCreditRow(dt.Tables(0).Rows(0).Item("name").ToString, _
 Format(dt.Tables(0).Rows(0).Item("date"), Date_sent), _
 dt.Tables(0).Rows(0).Item("room").ToString, dt.Tables(0).Rows(0).Item("pay").ToString, _
 dt.Tables(0).Rows(0).Item("pay_detail").ToString, dt.Tables(0).Rows(0).Item("cheque").ToString, _
 dt.Tables(0).Rows(0).Item("bank").ToString, "", "", "", "", "", "", "", _
 Format(dt.Tables(0).Rows(0).Item("total_all"), Numformat), ThaiBahtText(dt.Tables(0).Rows(0).Item("total_all")), total)
            x += 1
        Next
        ' The global inv_preview setting, not the preview argument, chooses between showing the
        ' viewer and printing.
        If inv_preview = "1" Then
            ' Closing first makes Show open a fresh viewer rather than reuse one already on
            ' screen.
            FrmPrint.Close()

            FrmPrint.Show()
            Dim report As New sale_credit
            report.SetDataSource(localdata)
            FrmPrint.CrystalReportViewer1.ReportSource = report
            FrmPrint.CrystalReportViewer1.RefreshReport()
        Else
            ' "All printer" routes through ShowPrinter, and printing happens only when it returns
            ' True. The printer name and page range then come from PrintSet.
            If FrmSettings.print6.Text = "All printer" Then
                If ShowPrinter() Then
                    Dim report As New sale_credit

                    report.SetDataSource(localdata)
                    report.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    report.PrintOptions.PaperSize = getPaperSize(Paper_receipt, PrintSet.PrinterSettings.PrinterName)
                    report.PrintToPrinter(copy_ใบฝากเก็บ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    report.Dispose()
                End If
            Else
                Dim report As New sale_credit
                report.SetDataSource(localdata)
                report.PrintOptions.PrinterName = FrmSettings.print6.Text
                report.PrintOptions.PaperSize = getPaperSize(Paper_receipt, FrmSettings.print6.Text)
                ' A start and end page of 0 print the whole report.
                report.PrintToPrinter(copy_ใบฝากเก็บ, True, 0, 0)
                report.Dispose()
            End If


        End If
    End Sub


    Public Sub PrintFolio1(ByVal CIN_NO As String)
        Dim dt_bill As DataSet = connect("SELECT Service_charge, name_property, tax_number, address,tel,fax FROM Setting_charge_vat, property")
        My.Forms.login.ReflectionImage1.Image.Save(PathF & "logo.jpg")
        Dim fs As FileStream = New FileStream(PathF & "logo.jpg", FileMode.Open)
        Dim br As Object = New BinaryReader(fs)
        Dim binData As Byte() = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()

        localdata.ReportFolio1.Rows.Clear()
        localdata.ReportFolio1_2.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(dt_bill.Tables(0).Rows(0)("name_property").ToString, _
dt_bill.Tables(0).Rows(0)("tax_number").ToString, dt_bill.Tables(0).Rows(0)("address").ToString, dt_bill.Tables(0).Rows(0)("tel").ToString, _
dt_bill.Tables(0).Rows(0)("fax").ToString, binData)
        Dim sum_roomno As Decimal = 0
        Dim dt As DataSet = connect("SELECT * FROM Roomservices WHERE No_Form_In ='" & Replace(CIN_NO, "'", "''") & "'")
        Dim dt_roomno As DataSet = connect("SELECT * FROM Roomno WHERE No_Form_In ='" & Replace(CIN_NO, "'", "''") & "'")

        ' sum_roomno starts with the Roomno charges. The Roomservices prices are added on top in
        ' the next loop, so the folio total covers both.
        For i As Integer = 0 To dt_roomno.Tables(0).Rows.Count - 1
            sum_roomno += dt_roomno.Tables(0).Rows(i).Item("total_price")
            localdata.ReportFolio1_2.AddReportFolio1_2Row(dt_roomno.Tables(0).Rows(i).Item("detail_sale").ToString, _
            dt_roomno.Tables(0).Rows(i).Item("roomno").ToString, Format(dt_roomno.Tables(0).Rows(i).Item("price"), Numformat), _
            Format(dt_roomno.Tables(0).Rows(i).Item("total_price"), Numformat))

        Next

        ' A placeholder row keeps the room section from being empty.
        If localdata.ReportFolio1_2.Rows.Count = 0 Then
            localdata.ReportFolio1_2.AddReportFolio1_2Row("ไม่มีรายการ", "", "", "")
        End If

        ' The setting acts as a percentage already included in prices; vat below is the share of
        ' sum_roomno above its base.
        Dim Service_charge As Decimal = dt_bill.Tables(0).Rows(0).Item("Service_charge")
        Dim vat As Decimal
        Dim roomno As Decimal


        For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
            sum_roomno += dt.Tables(0).Rows(i).Item("price")

            ' Example: sum_roomno 1070 and a rate of 7 give 1070*100/107 = 1000, so vat is 70 and
            ' roomno is 1000. The value is rounded through Format with vat_no and converted back
            ' to Decimal. Each line shows the running figures, so the last real line holds the
            ' totals.
            vat = Format(sum_roomno - (sum_roomno * 100 / (100 + Service_charge)), vat_no)
            roomno = sum_roomno - vat

            localdata.ReportFolio1.AddReportFolio1Row(dt.Tables(0).Rows(i).Item("date_folio").ToString, "", "", "", dt.Tables(0).Rows(i).Item("RoomNo").ToString, _
Format(dt.Tables(0).Rows(i).Item("In_Date"), Date_sent), Format(dt.Tables(0).Rows(i).Item("Out_Date"), Date_sent), dt.Tables(0).Rows(i).Item("timber").ToString, _
Format(dt.Tables(0).Rows(i).Item("price_discount"), Numformat), Format(dt.Tables(0).Rows(i).Item("price"), Numformat), Format(sum_roomno, Numformat), dt.Tables(0).Rows(i).Item("detail").ToString, _
Service_charge, Format(vat, Numformat), Format(roomno, Numformat), ThaiBahtText(CDbl(sum_roomno)))
        Next

        ' Pads the combined rows of both sections to 20. Example: 5 service lines and 3 room lines
        ' give 8, so 12 blank rows are added. Blank rows reuse the last vat and roomno, which stay
        ' 0 when there are no service lines.
        If localdata.ReportFolio1.Rows.Count + localdata.ReportFolio1_2.Rows.Count <= 20 Then
            For i As Integer = localdata.ReportFolio1.Rows.Count + localdata.ReportFolio1_2.Rows.Count To 19

                localdata.ReportFolio1.AddReportFolio1Row(If(dt.Tables(0).Rows.Count > 0, dt.Tables(0).Rows(0).Item("date_folio").ToString, ""), "", "", "", "", "", "", "", "", "", Format(sum_roomno, Numformat), "", _
Service_charge, Format(vat, Numformat), Format(roomno, Numformat), ThaiBahtText(CDbl(sum_roomno)))
            Next
        End If

        Dim report As New ReportDocument
        FrmPrint.Close()
        FrmPrint.Show()
        ' A folio.rpt in the program folder takes precedence over the one under factory.
        If System.IO.File.Exists(Path_Program & "folio.rpt") Then
            report.Load(Path_Program & "folio.rpt")
        Else
            report.Load(Path_Program & "factory\folio.rpt")
        End If
        report.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
    End Sub
End Module
