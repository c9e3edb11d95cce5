' Builds a bill for one sale and sends it to the on-screen viewer or to a printer. Print_SalePOS
' loads the sale rows and hands some layouts to Print_สำคัญรับ_HHOTEL2. Otherwise it fills the
' shared localdata tables: Bill_H gets the hotel header and logo, and ReportBillCash gets one row
' per line item plus filler rows. The module-level settings POS_Report, POS_preview,
' FrmSettings.print7 and copy_POS choose the layout, the destination and the copy count. localdata
' is cleared and refilled on each call, so a report bound to it shows only the latest sale.
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO


Partial Module Print_Report

    Sub Print_SalePOS(ByVal id As String, ByVal preview As Boolean)
        ' The caller's preview value is replaced before any use, so the delegated calls below
        ' always receive True.
        preview = True
        ' max is the number of item rows per page. It is 9 for "sale", "bill-58" and "bill-82" and
        ' 100 for any other POS_Report. Past the checks at 30 and 35, only "sale" (9) or a value
        ' containing "bill-A" (100) reaches the loop.
        Dim max As Integer = 9
        If POS_Report <> "sale" Then
            max = 100
        End If
        If POS_Report = "bill-58" Or POS_Report = "bill-82" Then
            max = 9
        End If


        Dim rowtotal As Object = 0
        Dim p As Integer = 1
        ' Doubles backslashes and single quotes so the id can sit inside the quoted SQL literal,
        ' and turns Nothing into an empty string. For example, 12'3 becomes 12''3.
        Dim safeId As String = If(id, "").Replace("\", "\\").Replace("'", "''")
        ' Each returned row is treated below as one bill line, and the columns of row 0 also serve
        ' as the sale-wide values.
        Dim ds As DataSet = connect("select * from sale INNER JOIN  user_login on user_login.user_login_id = sale.interpreter  where sale_id = '" & safeId & "' ")
        ' A sale with no rows prints nothing and leaves localdata untouched.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If


        ' Only the first row's member_shared_name is checked. The match is case-sensitive.
        If (POS_Report = "bill-58" Or POS_Report = "bill-82" Or POS_Report = "bill-80") And ds.Tables(0).Rows(0)("member_shared_name").ToString.IndexOf("Obtara") <> -1 Then
            Print_สำคัญรับ_HHOTEL2(id, preview)
            Exit Sub
        End If

        ' Any layout other than "sale" that does not contain "bill-A" is printed by the other
        ' routine, so the code below runs only for "sale" or "bill-A" layouts.
        If POS_Report <> "sale" AndAlso POS_Report.IndexOf("bill-A") = -1 Then
            Print_สำคัญรับ_HHOTEL2(id, preview)
            Exit Sub
        End If


        ' Rows(0) of this result feeds the header, so the management table must hold at least one
        ' row.
        Dim hotel_ds As DataSet = connect("select * from management limit 1")
        ' The logo is written to PathF and read back as raw bytes because Bill_H stores the image
        ' as a byte array. The file is overwritten on every call.
        login.ReflectionImage1.Image.Save(PathF & "obtara.png")
        Dim tc As System.IO.FileStream
        tc = New System.IO.FileStream(PathF & "obtara.png", FileMode.Open)

        Dim num As Object
        num = New System.IO.BinaryReader(tc)
        Dim BMPpic() As Byte = num.ReadBytes(CInt(num.BaseStream.Length))
        tc.Close()

        ' Both tables are cleared first so rows from an earlier bill do not carry over into this
        ' report.
        localdata.ReportBillCash.Rows.Clear()

        localdata.Bill_H.Rows.Clear()
        Dim tel As Object = ""
        Dim fax As Object = ""
        localdata.Bill_H.AddBill_HRow(hotel_ds.Tables(0).Rows(0)("hotelname").ToString, hotel_ds.Tables(0).Rows(0)("address").ToString, hotel_ds.Tables(0).Rows(0)("postalcode").ToString, hotel_ds.Tables(0).Rows(0)("tel").ToString, hotel_ds.Tables(0).Rows(0)("email").ToString, BMPpic)

        Dim sum_board As Decimal = 0
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim name2i As String = ""
            ' When name2 is empty, the label becomes "(" followed by name3, so name3 "Suite" gives
            ' "(Suite". Otherwise name2 is used unchanged.
            If ds.Tables(0).Rows(i)("name2") = "" Then
                name2i = (ds.Tables(0).Rows(i)("name2")) & "(" & (ds.Tables(0).Rows(i)("name3"))
            Else
                name2i = ds.Tables(0).Rows(i)("name2")
            End If

            ' Item name1 has fixed Thai phrases and shop suffixes removed. The last amount column
            ' is qty + sugar + vegetable, so 100, 20 and 5 give "125.00", and the same sum is
            ' spelled out as Thai baht text from its four-decimal form.
            localdata.ReportBillCash.AddReportBillCashRow(p, Format(ds.Tables(0).Rows(i)("name_time"), "dd/MM/yyyy HH:mm:ss"), ds.Tables(0).Rows(i)("sale_no"), ds.Tables(0).Rows(i)("interpreter"), _
                                                          ds.Tables(0).Rows(i)("name").ToString, ds.Tables(0).Rows(i)("name1").ToString.Replace("ผลไม้และกลูเท่น", "").Replace("ผลไม้", "").Replace("และกลูเท่น", "").Replace("และไม่สึบเชือก", "").Replace(" (สั่งต้นจาก Obtara.example)", "").Replace(" (สั่งต้นจาก partner-shop.example)", ""), _
                                                          i + 1, name2i, "", "", Format(ds.Tables(0).Rows(i)("amount1"), "#,###,##0.00"), Format(ds.Tables(0).Rows(i)("amount1"), "#,###,##0.00"), Format(ds.Tables(0).Rows(i)("qty") + ds.Tables(0).Rows(i)("sugar") + ds.Tables(0).Rows(i)("vegetable"), "#,###,##0.00"), _
                                                          "", "", Format(ds.Tables(0).Rows(i)("amount1"), "#,###,##0.00"), "THB", "THB", DecimalToText_TH.ThaiBahtText(Format(ds.Tables(0).Rows(i)("qty") + ds.Tables(0).Rows(i)("sugar") + ds.Tables(0).Rows(i)("vegetable"), "#,###,##0.0000")), Nothing, "", "", "", "")
            ' Pages are numbered from 1, and p moves on after every max-th item that is not the last.
            ' With max 9, items 1 to 9 are on page 1 and item 10 is on page 2. With exactly 9 items,
            ' p is still 1 when the loop ends.
            If (i + 1) = (max * p) AndAlso (i + 1) < ds.Tables(0).Rows.Count Then
                p = p + 1
            End If
            ' After the loop, rowtotal equals the number of item rows, which is where the filler
            ' loop starts.
            rowtotal = i + 1


        Next
        If POS_Report = "sale" Or POS_Report = "bill-58" Or POS_Report = "bill-82" Then
            ' Filler rows repeat row 0's header values with blank item columns, so the last page
            ' ends with exactly max rows. With 12 items and max 9, p is 2 and rows 12 to 17 are
            ' added, giving 18. With exactly 9 items, no filler rows are added.
            For p2z As Integer = rowtotal To ((max * p) - 1)

                ' Filler rows also copy row 0's total and baht text, and its name and name1
                ' without the phrase stripping. Their page number is the final p.
                localdata.ReportBillCash.AddReportBillCashRow(p, Format(ds.Tables(0).Rows(0)("name_time"), "dd/MM/yyyy HH:mm:ss"), ds.Tables(0).Rows(0)("sale_no"), ds.Tables(0).Rows(0)("interpreter"), _
                                              ds.Tables(0).Rows(0)("name"), ds.Tables(0).Rows(0)("name1"), _
                                              "", "", "", "", "", "", Format(ds.Tables(0).Rows(0)("qty") + ds.Tables(0).Rows(0)("sugar") + ds.Tables(0).Rows(0)("vegetable"), "#,###,##0.00"), "", "", Format(ds.Tables(0).Rows(0)("amount1"), "#,###,##0.00"), "THB", "THB", DecimalToText_TH.ThaiBahtText(Format(ds.Tables(0).Rows(0)("qty") + ds.Tables(0).Rows(0)("sugar") + ds.Tables(0).Rows(0)("vegetable"), "#,###,##0.0000")), Nothing, "", "", "", "")
                rowtotal = p2z + 1
            Next
        End If
        ' "pos" shows the report in FrmPrint's viewer instead of printing. Closing the form first
        ' makes Show start from a fresh form. Any unmatched layout falls back to the sale report.
        If POS_preview = "pos" Then
            FrmPrint.Close()
            FrmPrint.Show()
            If POS_Report = "sale" Then
                Dim report_bill_pos As New sale
                report_bill_pos.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = report_bill_pos
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf POS_Report = "bill-58" Then
                Dim report_bill_pos58 As New sale2_58
                report_bill_pos58.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = report_bill_pos58
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf POS_Report = "bill-82" Then
                Dim report_bill_pos82 As New sale2_80
                report_bill_pos82.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = report_bill_pos82
                FrmPrint.CrystalReportViewer1.RefreshReport()
            Else
                Dim report_bill_pos As New sale
                report_bill_pos.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = report_bill_pos
                FrmPrint.CrystalReportViewer1.RefreshReport()
            End If

        ElseIf FrmSettings.print7.Text = "เลือกเครื่องพิมพ์" Then
            ' If the dialog is cancelled, nothing is printed.
            If ShowPrinter() Then

                If POS_Report = "sale" Then
                    Dim cryRpt As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "rp\sale.rpt") Then
                        cryRpt.Load(Path_Program & "rp\sale.rpt")
                    Else
                        cryRpt.Load(Path_Program & "rp\sale.rpt")
                    End If
                    cryRpt.SetDataSource(localdata)
                    ''เลือกเครื่องพิมพ์ที่จะสั่ง
                    cryRpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    ''กำหนดขนาดกระดาษ
                    cryRpt.PrintOptions.PaperSize = getPaperSize("A4", PrintSet.PrinterSettings.PrinterName)
                    ''สั่งพิมพ์
                    cryRpt.PrintToPrinter(copy_POS, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    cryRpt.Dispose()
                ElseIf POS_Report = "bill-58" Then
                    Dim cryRpt As New ReportDocument
                    ' The bill layouts load a fallback .rpt file when the named one is missing.
                    ' They keep the report's own paper size instead of forcing A4.
                    If System.IO.File.Exists(Path_Program & "rp\bill-58.rpt") Then
                        cryRpt.Load(Path_Program & "rp\bill-58.rpt")
                    Else
                        cryRpt.Load(Path_Program & "rp\sale2_58.rpt")
                    End If
                    cryRpt.SetDataSource(localdata)
                    cryRpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    cryRpt.PrintToPrinter(copy_POS, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    cryRpt.Dispose()
                ElseIf POS_Report = "bill-82" Then
                    Dim cryRpt As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "rp\bill-82.rpt") Then
                        cryRpt.Load(Path_Program & "rp\bill-82.rpt")
                    Else
                        cryRpt.Load(Path_Program & "rp\sale2_80.rpt")
                    End If
                    cryRpt.SetDataSource(localdata)
                    cryRpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    cryRpt.PrintToPrinter(copy_POS, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    cryRpt.Dispose()
                Else
                    Dim cryRpt As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "rp\sale.rpt") Then
                        cryRpt.Load(Path_Program & "rp\sale.rpt")
                    Else
                        cryRpt.Load(Path_Program & "rp\sale.rpt")
                    End If
                    cryRpt.SetDataSource(localdata)
                    ''เลือกเครื่องพิมพ์ที่จะสั่ง
                    cryRpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    ''กำหนดขนาดกระดาษ
                    cryRpt.PrintOptions.PaperSize = getPaperSize("A4", PrintSet.PrinterSettings.PrinterName)
                    ''สั่งพิมพ์
                    cryRpt.PrintToPrinter(copy_POS, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    cryRpt.Dispose()
                End If
            End If

        Else
            ' This branch treats print7's text as the printer name itself. A page range of 0 to 0
            ' prints every page.
            If POS_Report = "sale" Then
                Dim cryRpt As New ReportDocument
                If System.IO.File.Exists(Path_Program & "rp\sale.rpt") Then
                    cryRpt.Load(Path_Program & "rp\sale.rpt")
                Else
                    cryRpt.Load(Path_Program & "rp\sale.rpt")
                End If
                cryRpt.SetDataSource(localdata)
                ''เลือกเครื่องพิมพ์ที่จะสั่ง
                cryRpt.PrintOptions.PrinterName = FrmSettings.print7.Text
                ''กำหนดขนาดกระดาษ
                cryRpt.PrintOptions.PaperSize = getPaperSize("A4", FrmSettings.print7.Text)
                ''สั่งพิมพ์
                cryRpt.PrintToPrinter(copy_POS, True, 0, 0)
                ' Each ReportDocument is disposed right after printing, so every call loads its
                ' report file again.
                cryRpt.Dispose()
            ElseIf POS_Report = "bill-58" Then
                Dim cryRpt As New ReportDocument
                If System.IO.File.Exists(Path_Program & "rp\bill-58.rpt") Then
                    cryRpt.Load(Path_Program & "rp\bill-58.rpt")
                Else
                    cryRpt.Load(Path_Program & "rp\sale2_58.rpt")
                End If
                cryRpt.SetDataSource(localdata)
                ''เลือกเครื่องพิมพ์ที่จะสั่ง
                cryRpt.PrintOptions.PrinterName = FrmSettings.print7.Text
                cryRpt.PrintToPrinter(copy_POS, True, 0, 0)
                cryRpt.Dispose()
            ElseIf POS_Report = "bill-82" Then
                Dim cryRpt As New ReportDocument
                If System.IO.File.Exists(Path_Program & "rp\bill-82.rpt") Then
                    cryRpt.Load(Path_Program & "rp\bill-82.rpt")
                Else
                    cryRpt.Load(Path_Program & "rp\sale2_80.rpt")
                End If
                cryRpt.SetDataSource(localdata)
                ''เลือกเครื่องพิมพ์ที่จะสั่ง
                cryRpt.PrintOptions.PrinterName = FrmSettings.print7.Text
                cryRpt.PrintToPrinter(copy_POS, True, 0, 0)
                cryRpt.Dispose()
            Else
                Dim cryRpt As New ReportDocument
                If System.IO.File.Exists(Path_Program & "rp\sale.rpt") Then
                    cryRpt.Load(Path_Program & "rp\sale.rpt")
                Else
                    cryRpt.Load(Path_Program & "rp\sale.rpt")
                End If
                cryRpt.SetDataSource(localdata)
                ''เลือกเครื่องพิมพ์ที่จะสั่ง
                cryRpt.PrintOptions.PrinterName = FrmSettings.print7.Text
                ''กำหนดขนาดกระดาษ
                cryRpt.PrintOptions.PaperSize = getPaperSize("A4", FrmSettings.print7.Text)
                ''สั่งพิมพ์
                cryRpt.PrintToPrinter(copy_POS, True, 0, 0)
                cryRpt.Dispose()
            End If

        End If
    End Sub
End Module
