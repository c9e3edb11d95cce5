' Builds and outputs the receipt-voucher report for one receipt id. It loads the receipt header,
' its payment row, and its detail and credit-note lines from the database. When there are no lines
' at all, it hands off to Print_สำคัญรับ_HHOTEL2. Otherwise it refills the shared localdata tables
' Bill_H (company header plus logo) and Report_Debt_INV (one row per line carrying running
' totals). It then binds localdata to a Crystal Reports layout and either shows it in FrmPrint or
' prints it, depending on the Receipt_preview global.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Partial Module Print_Report

    Sub Print_สำคัญรับ_WELLERIO(ByVal id As String, ByVal preview As Boolean)
        ' The argument is overwritten here, so the hand-off to Print_สำคัญรับ_HHOTEL2 always
        ' passes True, and preview versus print below is decided by Receipt_preview instead.
        preview = True
        ' Running totals kept across both line loops: t_then sums the VAT-inclusive line prices
        ' and t_then2 sums their VAT amounts.
        Dim t_then As Decimal = 0
        Dim t_then2 As Decimal = 0

        ' Single quotes in the id are doubled so the id stays inside one SQL string literal.
        Dim ds As DataSet = connect("SELECT id_receipt,id_invno,receipt_moneyno,receipt_taxrec,receipt_taxrun,receipt_date,receipt_discount,receipt_asperd,receipt_address,receipt_department FROM tbreceipt WHERE id_receipt = '" & Replace(id, "'", "''") & "'")
        ' With no receipt header the routine returns quietly, and nothing is shown or printed.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        Dim ds2 As DataSet = connect("SELECT typecartid,typepaymentcartid ,typecash,refno,expirecard,bank,typecardid FROM tbpayment WHERE receipt_id = '" & ds.Tables(0).Rows(0).Item("id_receipt") & "'")
        ' The payment row is required too, since customer fields and the card type are read from
        ' it below.
        If ds2.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        Dim year_date As String = ""
        Dim date_select As String = ""

        Dim ds4 As DataSet = connect("SELECT * FROM tbreceipt_d WHERE id_receipt='" & ds2.Tables(0).Rows(0).Item("id_receipt") & "'")
        Dim ds5 As DataSet = connect("SELECT * FROM tbreceipt_d_cn WHERE id_receipt='" & ds2.Tables(0).Rows(0).Item("id_receipt") & "'")

        ' The fallback runs only when both the detail table and the credit-note table are empty
        ' for this receipt.
        If ds4.Tables(0).Rows.Count = 0 And ds5.Tables(0).Rows.Count = 0 Then
            Print_สำคัญรับ_HHOTEL2(id, preview)
        Else
            Dim ds7 As DataSet = connect("SELECT * FROM tbprefix_company ")

            ' The logo image is written to logo.jpg under PathF, overwriting any earlier copy, and
            ' read back as bytes for the report's image column.
            login.ReflectionImage1.Image.Save(PathF & "logo.jpg")
            Dim fs As New FileStream(PathF & "logo.jpg", FileMode.Open)
            Dim br As Object = New BinaryReader(fs)
            Dim imgBytes As Byte() = br.readbytes(CInt(br.BaseStream.Length))
            fs.Close()

            ' Both report tables are cleared first so rows from an earlier print don't carry into
            ' this report.
            localdata.Report_Debt_INV.Rows.Clear()

            localdata.Bill_H.Rows.Clear()
            localdata.Bill_H.AddBill_HRow(ds7.Tables(0).Rows(0).Item("prefix_comp").ToString, ds7.Tables(0).Rows(0).Item("fax_comp").ToString, ds7.Tables(0).Rows(0).Item("address_comp").ToString, ds7.Tables(0).Rows(0).Item("phone_comp").ToString, ds7.Tables(0).Rows(0).Item("taxid_comp").ToString, imgBytes)

            ' This company value is used as the VAT percentage in the tax split below.
            Dim vat_show As Decimal = ds7.Tables(0).Rows(0).Item("invno_deposit")
            Dim count_list As Integer = 0
            Dim pay As String = ""
            Dim paydate As String = ""

            ' Example: discount 50 and service 20 with the other two at zero gives t_dis = 70.
            Dim t_dis As Decimal = ds.Tables(0).Rows(0).Item("receipt_discount") + ds.Tables(0).Rows(0).Item("receipt_asperd") + ds.Tables(0).Rows(0).Item("typecartid") + ds.Tables(0).Rows(0).Item("typepaymentcartid")
            Dim item_dis As String = ""

            ' Labels for each non-zero charge are joined with " , ", so discount plus service
            ' yields "ส่วนลด , เซอร์วิส".
            If (ds.Tables(0).Rows(0).Item("receipt_discount") <> 0) Then
                If (item_dis <> "") Then
                    item_dis = item_dis & " , "
                End If
                item_dis = item_dis & "ส่วนลด"
            End If
            If (ds.Tables(0).Rows(0).Item("receipt_asperd") <> 0) Then
                If (item_dis <> "") Then
                    item_dis = item_dis & " , "
                End If
                item_dis = item_dis & "เซอร์วิส"
            End If
            If (ds.Tables(0).Rows(0).Item("typecartid") <> 0) Then
                If (item_dis <> "") Then
                    item_dis = item_dis & " , "
                End If
                item_dis = item_dis & "ค่าธรรมเนียมบัตร"
            End If
            If (ds.Tables(0).Rows(0).Item("typepaymentcartid") <> 0) Then
                If (item_dis <> "") Then
                    item_dis = item_dis & " , "
                End If
                item_dis = item_dis & "ชำระคืน"
            End If

            ' Each detail row adds one report row, and every row carries the cumulative totals so
            ' far, so the last row holds the grand totals.
            For row_i = 0 To ds4.Tables(0).Rows.Count - 1
                paydate = Format(ds4.Tables(0).Rows(0).Item("receipt_date"), "dd/MM/yyyy")
                pay = Format(ds4.Tables(0).Rows(0).Item("invno_date"), "dd/MM/yyyy")
                count_list = count_list + 1

                Dim statustext As String = "เงินสด"
                ' typecardid 1 selects the credit-card label and 2 the cheque label with a rebuilt
                ' date text; any other value keeps the cash label.
                If (ds2.Tables(0).Rows(0).Item("typecardid") = 1) Then
                    statustext = "บัตรเครดิต"
                ElseIf (ds2.Tables(0).Rows(0).Item("typecardid") = 2) Then
                    statustext = "เช็ค/ธนาณัติ"
                    Dim d As Date = ds4.Tables(0).Rows(0).Item("invno_date")
                    year_date = "วันที่ " & Format(ds4.Tables(0).Rows(0).Item("receipt_date"), "dd") & " เดือน " & Format(Date.DaysInMonth(d.Year, d.Month), "") & Format(ds4.Tables(0).Rows(0).Item("invno_date"), "yyyy")
                    paydate = Format(ds4.Tables(0).Rows(0).Item("receipt_date"), "dd")
                    pay = Format(Date.DaysInMonth(d.Year, d.Month), "") & Format(ds4.Tables(0).Rows(0).Item("invno_date"), "yyyy")
                End If
                t_then = t_then + ds4.Tables(0).Rows(row_i).Item("PriceReceipt_list")
                t_then2 = t_then2 + ds4.Tables(0).Rows(row_i).Item("VatPriceReceipt")
                ' The VAT split treats t_then as VAT-inclusive. With vat_show = 7 and t_then =
                ' 107, 107*100/107 = 100, so the VAT column is 7 and the net column is 100. The
                ' amount in words is ThaiBahtText of t_then - t_then2.
                localdata.Report_Debt_INV.AddReport_Debt_INVRow(CStr(ds2.Tables(0).Rows(0).Item("id_receipt") & "" & id), paydate, Format(ds.Tables(0).Rows(0).Item("receipt_date"), "dd/MM/yyyy"), ds2.Tables(0).Rows(0).Item("invno_idcustomer").ToString, ds2.Tables(0).Rows(0).Item("name_customer").ToString, ds2.Tables(0).Rows(0).Item("address_customer").ToString, count_list, CStr("" & ds4.Tables(0).Rows(row_i).Item("idrec_d") & " # " & year_date), CStr(ds4.Tables(0).Rows(row_i).Item("Invoice_No")), statustext, Format(ds4.Tables(0).Rows(row_i).Item("TotalReceipt_list"), "#,##0.00"), Format(ds4.Tables(0).Rows(row_i).Item("PriceReceipt_list"), "#,##0.00"), Format(ds4.Tables(0).Rows(row_i).Item("VatPriceReceipt"), "#,##0.00"), Format(ds4.Tables(0).Rows(row_i).Item("PriceReceipt_list") - ds4.Tables(0).Rows(row_i).Item("VatPriceReceipt"), "#,##0.00"), Format(t_then - t_then2, "#,##0.00"), Format(t_then, "#,##0.00"), Format(t_then2, "#,##0.00"), "", DecimalToText_TH.ThaiBahtText(Convert.ToDouble((t_then - t_then2))), pay, CDec(vat_show), Format(CDec(t_then - ((t_then * 100) / (100 + vat_show))), "#,##0.00"), Format(CDec(t_then - (CDec(t_then - ((t_then * 100) / (100 + vat_show))))), "#,##0.00"), item_dis, Format(t_dis, "#,##0.00"))
            Next

            ' Credit-note rows continue the same numbering and running totals after the detail
            ' rows. paydate and pay keep the values the detail loop last set, or "" when there
            ' were no detail rows.
            For row_i = 0 To ds5.Tables(0).Rows.Count - 1
                count_list = count_list + 1
                t_then = t_then + ds5.Tables(0).Rows(row_i).Item("SumPriceCN_list")
                t_then2 = t_then2 + ds5.Tables(0).Rows(row_i).Item("sumVatCn")
                localdata.Report_Debt_INV.AddReport_Debt_INVRow(CStr(ds2.Tables(0).Rows(0).Item("id_receipt") & "" & id), paydate, Format(ds.Tables(0).Rows(0).Item("receipt_date"), "dd/MM/yyyy"), ds2.Tables(0).Rows(0).Item("invno_idcustomer").ToString, ds2.Tables(0).Rows(0).Item("name_customer").ToString, ds2.Tables(0).Rows(0).Item("address_customer").ToString, count_list, CStr(ds5.Tables(0).Rows(row_i).Item("listcnno") & " # " & ds5.Tables(0).Rows(row_i).Item("idrec_d") & " # "), CStr(ds5.Tables(0).Rows(row_i).Item("cn_date")), ds5.Tables(0).Rows(row_i).Item("cn_list").ToString.Replace("<br>", vbCrLf), Format(ds5.Tables(0).Rows(row_i).Item("listcn_TotalCn"), "#,##0.00"), Format(ds5.Tables(0).Rows(row_i).Item("SumPriceCN_list"), "#,##0.00"), Format(ds5.Tables(0).Rows(row_i).Item("sumVatCn"), "#,##0.00"), Format(ds5.Tables(0).Rows(row_i).Item("SumPriceCN_list") - ds5.Tables(0).Rows(row_i).Item("sumVatCn"), "#,##0.00"), Format(t_then - t_then2, "#,##0.00"), Format(t_then, "#,##0.00"), Format(t_then2, "#,##0.00"), "", DecimalToText_TH.ThaiBahtText(Convert.ToDouble((t_then - t_then2))), pay, CDec(vat_show), Format(CDec(t_then - ((t_then * 100) / (100 + vat_show))), "#,##0.00"), Format(CDec(t_then - (CDec(t_then - ((t_then * 100) / (100 + vat_show))))), "#,##0.00"), item_dis, Format(t_dis, "#,##0.00"))
            Next

            ' Only the exact text "ตัวอย่าง" in Receipt_preview leads to on-screen preview; any
            ' other value prints.
            If Receipt_preview = "ตัวอย่าง" Then
                ' Closing before showing makes the viewer form start fresh for each preview.
                FrmPrint.Close()
                FrmPrint.Show()

                Dim crReportDocument As New ReportDocument()
                ' The ใบสำคัญรับ.rpt layout is used when it exists, otherwise the _WELLERIO
                ' layout.
                If (System.IO.File.Exists(Path_Program & "\Report\ใบสำคัญรับ.rpt")) Then
                    crReportDocument.Load(Path_Program & "\Report\ใบสำคัญรับ.rpt")
                Else
                    crReportDocument.Load(Path_Program & "\Report\ใบสำคัญรับ_WELLERIO.rpt")
                End If
                ' localdata must already hold the Bill_H and Report_Debt_INV rows when it is
                ' bound, which is why the tables are filled before this point.
                crReportDocument.SetDataSource(localdata)
                ' The document is not disposed in the preview path because the viewer keeps using
                ' it as its report source.
                FrmPrint.CrystalReportViewer1.ReportSource = crReportDocument
                FrmPrint.CrystalReportViewer1.RefreshReport()

            Else

                Dim crReportDocument As New ReportDocument()
                If (System.IO.File.Exists(Path_Program & "\Report\ใบสำคัญรับ.rpt")) Then
                    crReportDocument.Load(Path_Program & "\Report\ใบสำคัญรับ.rpt")
                Else
                    crReportDocument.Load(Path_Program & "\Report\ใบสำคัญรับ_WELLERIO.rpt")
                End If
                crReportDocument.SetDataSource(localdata)

                ' When the setting reads "เลือกเครื่องพิมพ์", the user picks a printer through
                ' ShowPrinter. Cancelling that dialog ends the routine without printing.
                If FrmSettings.Print1.Text = "เลือกเครื่องพิมพ์" Then
                    If ShowPrinter() Then
                        crReportDocument.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ' The job prints copy_ใบสำคัญรับ collated copies over the page range held
                        ' in PrintSet.
                        crReportDocument.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    Else
                        Exit Sub
                    End If
                Else

                    ' Any other setting text is used directly as the printer name.
                    crReportDocument.PrintOptions.PrinterName = FrmSettings.Print1.Text
                    crReportDocument.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                End If

                ' The document is released once the print job has been sent.
                crReportDocument.Dispose()

            End If
        End If
    End Sub
End Module
