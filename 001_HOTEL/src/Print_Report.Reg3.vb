' Builds an invoice statement for one tb_settems id and shows it in a Crystal Reports viewer. It
' reads the customer and billing contact, the customer's open room stays from tb_Temp and open
' debts from tb_debt. It then fills the localdata tables Bill_H (company header and logo) and
' Report_Debt_INV (one line per stay or debt). Totals and line numbers run across both loops, so
' every row carries the cumulative figures up to that row. Finally it loads a report file bound to
' localdata.
Imports System.IO

Partial Module Print_Report


    Public Sub Print_Reg3(ByVal id As String, ByVal preview As Boolean)
        preview = True
        Dim cash As Decimal
        Dim total_price As Decimal
        total_price = 0
        cash = 0

        ' Only row 0 of this join is read later, so if several tb_settems_item rows match, the
        ' first one supplies the contact name, address and tax id. Single quotes in id are doubled
        ' before concatenation.
        Dim data As DataSet = connect("SELECT tb_customer.customer_id,tb_customer.customer_name,tb_customer.customer_surname,tb_customer.customer_group,tb_customer.customer_member,tb_customer.customer_address,tb_customer.customer_tax,tb_customer.customer_email,tb_settems_item.settems_item_address,tb_settems_item.settems_item_address_cc,tb_settems_item.settems_item_name , tb_settems_item.settems_item_email,tb_settems_item.settems_item_tax FROM tb_customer INNER JOIN  tb_settems_item ON tb_customer.customer_id=tb_settems_item.settem_customer_id  Where tb_settems_item.settem_id='" & id.Replace("'", "''") & "'")

        ' When nothing matches, the method returns before clearing localdata, so any earlier
        ' report data is left as it was.
        If data.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        Dim Bill_DayA As DataSet
        Dim Bill_DayB As DataSet
        Dim settem As DataSet
        Dim ckvat As DataSet
        Dim bimage As Byte()
        Dim datetext As String = ""

        ' Open stays (temp_status=0) are grouped to one row per room, and balance is summed cash
        ' minus summed total_price. The ascending start_date order makes row 0 the earliest stay.
        Bill_DayA = connect("SELECT tb_Temp.temp_id,tb_Temp.room_id,tb_Temp.item,tb_Temp.temp_excerpt ,tb_Temp.total_price,tb_Temp.cash,tb_Temp.temp_price_bf , tb_Temp.start_date,tb_Temp.end_date, SUM(tb_Temp.cash)-SUM(tb_Temp.total_price) as balance FROM tb_Temp  Where tb_Temp.item=" & data.Tables(0).Rows(0).Item("customer_id") & " AND tb_Temp.temp_status=0 GROUP BY tb_Temp.room_id ORDER BY tb_Temp.start_date ASC ")
        ' Open debts are grouped per invoice_no, and balance is summed amount minus summed
        ' discount.
        Bill_DayB = connect("SELECT tb_debt.invoice_id,tb_debt.invoice_no,tb_debt.invoice_time,tb_debt.room_id,tb_debt.price,tb_debt.amount,tb_debt.discount,SUM(tb_debt.amount)-SUM(tb_debt.discount)  as balance,tb_debt.description FROM tb_debt  Where tb_debt.customer_id=" & data.Tables(0).Rows(0).Item("customer_id") & "  AND  tb_debt.debt_status='0'  GROUP BY tb_debt.invoice_no")

        Dim docNo As String = ""
        ' docNo stays empty when no tb_settems row exists.
        settem = connect("SELECT * FROM tb_settems WHERE settem_id='" & id.Replace("'", "''") & "'")
        If settem.Tables(0).Rows.Count <> 0 Then
            docNo = settem.Tables(0).Rows(0).Item("settem_no").ToString
        End If

        ' Only the first tb_vat row is used, for the company header and the VAT rate; an empty
        ' table would fail at Rows(0).
        ckvat = connect("SELECT * FROM tb_vat ")

        ' The logo is written to PathF & "ok.jpg" and read back as bytes for the Bill_H image
        ' column.
        login.ReflectionImage1.Image.Save(PathF & "ok.jpg")
        Dim fs As New FileStream(PathF & "ok.jpg", FileMode.Open)
        Dim br As Object = New BinaryReader(fs)
        bimage = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()
        ' Both tables are cleared so that lines from a previous print are not carried into this
        ' report.
        localdata.Report_Debt_INV.Rows.Clear()
        localdata.Bill_H.Rows.Clear()

        localdata.Bill_H.AddBill_HRow(ckvat.Tables(0).Rows(0).Item("company_name").ToString, ckvat.Tables(0).Rows(0).Item("company_name_eng").ToString, ckvat.Tables(0).Rows(0).Item("company_address").ToString, ckvat.Tables(0).Rows(0).Item("company_number").ToString, ckvat.Tables(0).Rows(0).Item("company_email").ToString, bimage)

        Dim vatnum As Decimal = ckvat.Tables(0).Rows(0).Item("vat_item")

        ' VAT is the running line number shared by both loops, so the first line is 1 and debt
        ' lines continue after the stays.
        Dim VAT As Integer = 0
        Dim licens2 As String = ""
        Dim licens As String = ""
        Dim names As Object = ""
        Dim address As Object = ""
        Dim taxAll As Object = ""
        For i As Integer = 0 To Bill_DayA.Tables(0).Rows.Count - 1
            ' Both dates come from row 0, not row i, so every stay line shows the first stay's
            ' period.
            licens = Format(Bill_DayA.Tables(0).Rows(0).Item("start_date"), "dd/MM/yyyy")
            licens2 = Format(Bill_DayA.Tables(0).Rows(0).Item("end_date"), "dd/MM/yyyy")

            VAT = VAT + 1
            Dim justText As String = "ภาษีขาย"

            ' customer_group picks the tax label; a group other than 1 or 2 keeps the default
            ' label. Group 2 also builds a rental-period text that ends on the last day of
            ' end_date's month.
            If data.Tables(0).Rows(0).Item("customer_group") = 1 Then
                justText = "ภาษีมูลค่าเพิ่ม"
            ElseIf data.Tables(0).Rows(0).Item("customer_group") = 2 Then
                justText = "ภาษีหัก ณ ที่จ่าย"
                Dim dte As Date = Bill_DayA.Tables(0).Rows(0).Item("end_date")

                ' For example, an end_date in February of a leap year gives "29/02/yyyy" as the
                ' period end, whatever the actual day was.
                datetext = "ค่าเช่าอาคาร " & Format(Bill_DayA.Tables(0).Rows(0).Item("start_date"), "dd/MM/yyyy") & "-" & Format(DateTime.DaysInMonth(dte.Year, dte.Month), "00") & Format(Bill_DayA.Tables(0).Rows(0).Item("end_date"), "/MM/yyyy")
                licens = Format(Bill_DayA.Tables(0).Rows(0).Item("start_date"), "dd/MM/yyyy")
                licens2 = Format(DateTime.DaysInMonth(dte.Year, dte.Month), "00") & Format(Bill_DayA.Tables(0).Rows(0).Item("end_date"), "/MM/yyyy")

            End If

            ' Running totals include all earlier lines, so each row's outstanding figure
            ' (total_price - cash) is cumulative.
            total_price = total_price + Bill_DayA.Tables(0).Rows(i).Item("total_price")
            cash = cash + Bill_DayA.Tables(0).Rows(i).Item("cash")

            names = data.Tables(0).Rows(0).Item("customer_name").ToString
            ' The customer's own details are the default; a non-empty settems_item name replaces
            ' both the name and the address (taken from address_cc), and a non-empty settems_item
            ' tax replaces the tax id independently.
            address = Address_Rcplace(data.Tables(0).Rows(0).Item("customer_address").ToString)
            taxAll = data.Tables(0).Rows(0).Item("customer_tax").ToString

            If data.Tables(0).Rows(0).Item("settems_item_name").ToString <> "" Then
                names = data.Tables(0).Rows(0).Item("settems_item_name").ToString

                address = Address_Rcplace(data.Tables(0).Rows(0).Item("settems_item_address_cc").ToString)
            End If

            If data.Tables(0).Rows(0).Item("settems_item_tax").ToString <> "" Then
                taxAll = data.Tables(0).Rows(0).Item("settems_item_tax").ToString
            End If

            ' The last computed fields split the cumulative total_price at rate vatnum. With a
            ' total of 107 and vatnum 7, the pre-VAT base is 107*100/107 = 100, so the first field
            ' is 7 (the VAT) and the second is 100 (the base). The amount in words is the
            ' outstanding balance.
            localdata.Report_Debt_INV.AddReport_Debt_INVRow(data.Tables(0).Rows(0).Item("customer_id"), licens, data.Tables(0).Rows(0).Item("customer_email").ToString, names, address, taxAll, VAT, _
                                                         "ห้อง " & Bill_DayA.Tables(0).Rows(i).Item("room_id") & " " & datetext, _
                                                            Bill_DayA.Tables(0).Rows(i).Item("temp_excerpt"), _
                                                            justText, _
                                                              Format(Bill_DayA.Tables(0).Rows(i).Item("balance"), "##,##0.00"), _
                                                              Format(Bill_DayA.Tables(0).Rows(i).Item("cash"), "##,##0.00"), _
                                                              Format(Bill_DayA.Tables(0).Rows(i).Item("total_price"), "##,##0.00"), _
                                                             Format(Bill_DayA.Tables(0).Rows(i).Item("cash") - Bill_DayA.Tables(0).Rows(i).Item("total_price"), "##,##0.00"), _
                                                                   Format(total_price - cash, "##,##0.00"), Format(total_price, "##,##0.00"), Format(cash, "##,##0.00"), docNo, DecimalToText_TH.ThaiBahtText(CDbl(total_price - cash)), licens2, CStr(vatnum), Format(total_price - (total_price * 100) / (100 + vatnum), "###,##0.00"), Format(total_price - (total_price - ((total_price * 100) / (100 + vatnum))), "##,##0.00"), "", "")


        Next

        ' Debt lines reuse the date, name, address and tax values left by the stay loop; if there
        ' were no stays, these remain empty strings.
        For i As Integer = 0 To Bill_DayB.Tables(0).Rows.Count - 1
            VAT = VAT + 1
            total_price = total_price + Bill_DayB.Tables(0).Rows(i).Item("amount")
            ' Discount is added to cash, so it lowers the outstanding balance in the same way a
            ' payment does.
            cash = cash + Bill_DayB.Tables(0).Rows(i).Item("discount")
            localdata.Report_Debt_INV.AddReport_Debt_INVRow(data.Tables(0).Rows(0).Item("customer_id"), licens, data.Tables(0).Rows(0).Item("customer_email").ToString, names, address, taxAll, VAT, _
                                                               Bill_DayB.Tables(0).Rows(i).Item("invoice_no") & " ห้อง " & Bill_DayB.Tables(0).Rows(i).Item("room_id") & " ", _
                                                                  Bill_DayB.Tables(0).Rows(i).Item("invoice_time"), Bill_DayB.Tables(0).Rows(i).Item("description").ToString.Replace("อาบน้ำ+ของกิน-", ""), _
                                                                 Format(Bill_DayB.Tables(0).Rows(i).Item("price"), "##,##0.00"), Format(Bill_DayB.Tables(0).Rows(i).Item("amount"), "##,##0.00"), Format(Bill_DayB.Tables(0).Rows(i).Item("discount"), "##,##0.00"), Format(Bill_DayB.Tables(0).Rows(i).Item("amount") - Bill_DayB.Tables(0).Rows(i).Item("discount"), "##,##0.00"), Format(total_price - cash, "##,##0.00"), Format(total_price, "##,##0.00"), Format(cash, "##,##0.00"), docNo, DecimalToText_TH.ThaiBahtText(CDbl(total_price - cash)), licens2, CStr(vatnum), Format(total_price - (total_price * 100) / (100 + vatnum), "###,##0.00"), Format(total_price - (total_price - ((total_price * 100) / (100 + vatnum))), "##,##0.00"), "", "")


        Next

        ' Closing and reopening the form gives the viewer a fresh instance for the new report.
        FrmPrint.Close()
        FrmPrint.Show()

        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Invoice_.rpt is used when it exists; otherwise Invoice_1.rpt is loaded.
        If File.Exists(Path_Program & "\Report\Inv\Invoice_.rpt") Then
            rpt.Load(Path_Program & "\Report\Inv\Invoice_.rpt")
        Else
            rpt.Load(Path_Program & "\Report\Inv\Invoice_1.rpt")
        End If

        ' The whole localdata dataset is the data source, so the tables filled above feed the
        ' report directly.
        rpt.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()

    End Sub


End Module
