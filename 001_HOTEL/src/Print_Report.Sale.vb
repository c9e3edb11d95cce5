' Fills the local report dataset with one visit's bill lines, then previews or prints them through
' Crystal Reports. Print_Sale first counts the visit's T_BillCash rows and returns when there are
' none, and it hands several report kinds to Print_สำคัญรับ_HHOTEL2. Otherwise it puts the issuer
' details from T_Patient and a logo image into Bill_H, and adds one ReportBillCash row per bill
' line, each stamped with a page number. The last page is then padded with filler rows.
' Receipt_Report picks the lines per page and the .rpt file, while Receipt_preview and
' FrmSettings.Print1 choose between on-screen preview, printing through a printer dialog, and
' printing straight to a configured printer.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math

Partial Module Print_Report
    ' ==========================================================
    ' ===== พิมพ์ใบสำคัญรับ BILL CASH
    ' ==========================================================
    Sub Print_Sale(ByVal id As String, ByVal preview As Boolean)
        ' The incoming flag is overwritten, so the value passed on to Print_สำคัญรับ_HHOTEL2 is
        ' always True; whether a preview appears further down depends on Receipt_preview instead.
        preview = True
        Dim image() As Byte
        ' c is the page number stamped on each row, starting at page 1; c1 ends as the count of
        ' rows added so far and is where the padding loop starts.
        Dim c As Integer = 1
        Dim c1 As Integer = 0
        ' i is the number of lines per page: 9 for the cash bill and the two tax invoice kinds,
        ' 100 for any other kind.
        Dim i As Integer = 9
        Dim datas As DataSet
        Dim GrandTotal As Decimal

        If Receipt_Report <> "บิลเงินสด" Then
            i = 100
        End If
        If Receipt_Report = "ใบกำกับภาษี" Or Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Then
            i = 9
        End If
        ' Counts the visit's lines, with single quotes in id doubled inside the literal; no row
        ' means the visit has no bill and nothing is printed.
        datas = connect("select vn,count(1) as pageall from T_BillCash where Vn = '" & Replace(id, "'", "''") & "' group by vn")
        If datas.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' When pageall contains "|", the tax invoice kinds and the short cash bill are handed to
        ' Print_สำคัญรับ_HHOTEL2.
        If (Receipt_Report = "ใบกำกับภาษี" Or Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Or Receipt_Report = "บิลเงินสดย่อ") And datas.Tables(0).Rows(0).Item("pageall").ToString.IndexOf("|") <> -1 Then
            Print_สำคัญรับ_HHOTEL2(id, preview)
            Exit Sub
        End If

        ' Only the cash bill and report kinds whose name contains เหมา go on to build the dataset
        ' here; every other kind is delegated and the method returns.
        If Receipt_Report = "บิลเงินสด" Then
        ElseIf Receipt_Report.IndexOf("เหมา") = -1 Then
            Print_สำคัญรับ_HHOTEL2(id, preview)
            Exit Sub
        End If
        ' The bill's lines, printed one a row.
        datas = connect("select * from T_BillCash where vn = @p0", id)

        Dim ippatient As DataSet
        ' Only the first T_Patient row is used, as the issuer's name, address, phone, tax id and
        ' branch on the bill header, so the table must hold at least one row.
        ippatient = connect("select * from T_Patient")
        ' The logo is written to ipath.jpg under PathF and read back as a byte array, the form
        ' Bill_H takes for its image column; the file is overwritten on each print.
        login.ReflectionImage1.Image.Save(PathF & "ipath.jpg")
        Dim fs As New IO.FileStream(PathF & "ipath.jpg", IO.FileMode.Open)
        Dim br As Object = New IO.BinaryReader(fs)
        image = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()
        ' Both tables are cleared so rows from an earlier print don't appear in this one, leaving
        ' Bill_H with exactly one row.
        localdata.ReportBillCash.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        Dim datap, datapp As String
        datapp = ""
        datap = ""
        localdata.Bill_H.AddBill_HRow(ippatient.Tables(0).Rows(0).Item("txname").ToString, ippatient.Tables(0).Rows(0).Item("address").ToString, _
                                      ippatient.Tables(0).Rows(0).Item("txtele").ToString, ippatient.Tables(0).Rows(0).Item("taxid").ToString, _
                                      ippatient.Tables(0).Rows(0).Item("branch").ToString, image)
        GrandTotal = 0
        For i2 = 0 To datas.Tables(0).Rows.Count - 1

            Dim namer As String = ""
            ' Lines named 0113 also show namemed, joined with a dash; all other lines show Name
            ' alone.
            If datas.Tables(0).Rows(i2).Item("Name") = "0113" Then
                namer = datas.Tables(0).Rows(i2).Item("Name") & "-" & datas.Tables(0).Rows(i2).Item("namemed")
            Else
                namer = datas.Tables(0).Rows(i2).Item("Name")
            End If



            ' Each line becomes one report row on page c with its 1-based line number. The display
            ' copy of salecode drops ค่า, รับ and the codes 0111, 0112, 0114 and 0115. The total
            ' is Amount + DisCount + Vat, so 1000 + 0 + 70 prints as 1,070.00 and the Thai words
            ' are built from 1070.00. The mask has no integer zero, so an amount of 0.5 prints as
            ' .50.
            localdata.ReportBillCash.AddReportBillCashRow(c, Format(datas.Tables(0).Rows(i2).Item("DateV"), "dd/MM/yyyy"), datas.Tables(0).Rows(i2).Item("noreceipt"), datas.Tables(0).Rows(i2).Item("date") _
            , datas.Tables(0).Rows(i2).Item("salecode").ToString, datas.Tables(0).Rows(i2).Item("salecode").ToString.Replace("ค่า", "").Replace("0111", "").Replace("0112", "").Replace("0114", "").Replace("0115", "").Replace("รับ", ""), (i2 + 1) _
                , namer, "", "", Format(datas.Tables(0).Rows(i2).Item("Amount"), "###,###,###,###.00"),
        Format(datas.Tables(0).Rows(i2).Item("Amount"), "###,###,###,###.00"), Format(datas.Tables(0).Rows(i2).Item("Amount") + datas.Tables(0).Rows(i2).Item("DisCount") + datas.Tables(0).Rows(i2).Item("Vat"), "###,###,###,###.00"), "", "",
        Format(datas.Tables(0).Rows(i2).Item("Amount"), "###,###,###,###.00"), "บาท", "ถ้วน", ThaiBahtText(Format(datas.Tables(0).Rows(i2).Item("Amount") + datas.Tables(0).Rows(i2).Item("DisCount") + datas.Tables(0).Rows(i2).Item("Vat"), "####0.00")), Nothing, "", "", "", "")


            If i2 + 1 = i * c Then
                c = c + 1
            End If
            c1 = i2 + 1
        Next
        ' Filler rows repeat the first line's date, receipt number and total but leave the item
        ' columns blank, topping the last page up to i * c rows. Example: 12 lines with i = 9 end
        ' with c = 2 and c1 = 12, so rows 12 to 17 are added, giving 18 rows over 2 pages.
        If Receipt_Report = "บิลเงินสด" Or Receipt_Report = "ใบกำกับภาษี" Or Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Then
            For i1 = c1 To (i * c) - 1
                localdata.ReportBillCash.AddReportBillCashRow(c, Format(datas.Tables(0).Rows(0).Item("DateV"), "dd/MM/yyyy"), datas.Tables(0).Rows(0).Item("noreceipt"), datas.Tables(0).Rows(0).Item("date") _
            , datas.Tables(0).Rows(0).Item("salecode"), datas.Tables(0).Rows(0).Item("salecode"), "", "", "", "", "", "", Format(datas.Tables(0).Rows(0).Item("Amount") + datas.Tables(0).Rows(0).Item("DisCount") + datas.Tables(0).Rows(0).Item("Vat"), "###,###,###,###.00"), _
            "", "",
        Format(datas.Tables(0).Rows(0).Item("Amount"), "###,###,###,###.00"), "บาท", "ถ้วน", ThaiBahtText(Format(datas.Tables(0).Rows(0).Item("Amount") + datas.Tables(0).Rows(0).Item("DisCount") + datas.Tables(0).Rows(0).Item("Vat"), "####0.00")), Nothing, "", "", "", "")
                c1 = i1 + 1
            Next
        End If

        ' Preview mode closes the viewer form and shows it again before binding and displaying the
        ' report for this kind. The document is not disposed, because the viewer still uses it.
        If Receipt_preview = "กรุณาระบุ" Then
            FrmPrint.Close()
            FrmPrint.Show()
            If Receipt_Report = "บิลเงินสด" Then 'bill cash HOTEL
                Dim rpt As New ReportDocument
                ' Each kind prefers its main .rpt file under Path_Program and falls back to a
                ' second file when the first is absent; for ใบแจ้งหนี้/ใบกำกับภาษี both paths name
                ' the same file.
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                    rpt.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                Else
                    rpt.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                End If
                ' SetDataSource binds the whole local dataset, so the report reads both the Bill_H
                ' header row and the ReportBillCash rows filled above.
                rpt.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rpt
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf Receipt_Report = "ใบกำกับภาษี" Then
                Dim rpt2 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_VAT.rpt") = True Then
                    rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT.rpt")
                Else
                    rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT2.rpt")
                End If
                rpt2.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rpt2
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Then
                Dim rpt9 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_M1.rpt") = True Then
                    rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                Else
                    rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                End If
                rpt9.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rpt9
                FrmPrint.CrystalReportViewer1.RefreshReport()
            Else
                Dim rpt1 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                    rpt1.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                Else
                    rpt1.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                End If
                rpt1.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rpt1
                FrmPrint.CrystalReportViewer1.RefreshReport()
            End If
        ElseIf FrmSettings.Print1.Text = "True" Then

            ' Nothing is printed when ShowPrinter returns False; otherwise PrintSet carries the
            ' chosen printer and page range.
            If ShowPrinter() Then

                If Receipt_Report = "บิลเงินสด" Then 'bill cash HOTEL
                    Dim rpt As New ReportDocument
                    If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                        rpt.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                    Else
                        rpt.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                    End If
                    rpt.SetDataSource(localdata)
                    With rpt.PrintOptions
                        .PrinterName = PrintSet.PrinterSettings.PrinterName
                        ' Only the cash bill and the fallback kind set a paper size, looked up for
                        ' the Cash form on the chosen printer; the tax invoice kinds keep the
                        ' report's own paper settings.
                        .PaperSize = getPaperSize("Cash", PrintSet.PrinterSettings.PrinterName)
                    End With
                    ' Prints copy_ใบสำคัญรับ collated copies of the selected page range, then
                    ' releases the report.
                    rpt.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rpt.Dispose()
                ElseIf Receipt_Report = "ใบกำกับภาษี" Then
                    Dim rpt2 As New ReportDocument
                    If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_VAT.rpt") = True Then
                        rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT.rpt")
                    Else
                        rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT2.rpt")
                    End If
                    rpt2.SetDataSource(localdata)
                    With rpt2.PrintOptions
                        .PrinterName = PrintSet.PrinterSettings.PrinterName
                    End With
                    ' Same copy count and page range as the cash bill, but printed on the report's
                    ' own paper size.
                    rpt2.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rpt2.Dispose()
                ElseIf Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Then
                    Dim rpt9 As New ReportDocument
                    If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_M1.rpt") = True Then
                        rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                    Else
                        rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                    End If
                    rpt9.SetDataSource(localdata)
                    With rpt9.PrintOptions
                        .PrinterName = PrintSet.PrinterSettings.PrinterName
                    End With
                    rpt9.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rpt9.Dispose()
                Else
                    Dim rpt1 As New ReportDocument
                    If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                        rpt1.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                    Else
                        rpt1.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                    End If
                    rpt1.SetDataSource(localdata)
                    With rpt1.PrintOptions
                        .PrinterName = PrintSet.PrinterSettings.PrinterName
                        .PaperSize = getPaperSize("Cash", PrintSet.PrinterSettings.PrinterName)
                    End With
                    rpt1.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rpt1.Dispose()
                End If
            End If
        Else '----------------------------------setup auto---------------------------------- setup auto
            ' Automatic mode prints without a dialog to the printer named in Print1; a page range
            ' of 0 to 0 prints every page.
            If Receipt_Report = "บิลเงินสด" Then 'bill cash HOTEL
                Dim rpt As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                    rpt.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                Else
                    rpt.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                End If
                rpt.SetDataSource(localdata)
                With rpt.PrintOptions
                    .PrinterName = FrmSettings.Print1.Text
                    ' The paper size is looked up for the Cash form on the printer named in
                    ' Print1, the same way as in the dialog branch.
                    .PaperSize = getPaperSize("Cash", FrmSettings.Print1.Text)
                End With
                rpt.PrintToPrinter(copy_ใบสำคัญรับ, True, 0, 0)
                rpt.Dispose()
            ElseIf Receipt_Report = "ใบกำกับภาษี" Then
                Dim rpt2 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_VAT.rpt") = True Then
                    rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT.rpt")
                Else
                    rpt2.Load(Path_Program & "Report\Print_Bill_Cash_VAT2.rpt")
                End If
                rpt2.SetDataSource(localdata)
                With rpt2.PrintOptions
                    .PrinterName = FrmSettings.Print1.Text
                End With
                rpt2.PrintToPrinter(copy_ใบสำคัญรับ, True, 0, 0)
                rpt2.Dispose()
            ElseIf Receipt_Report = "ใบแจ้งหนี้/ใบกำกับภาษี" Then
                Dim rpt9 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash_M1.rpt") = True Then
                    rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                Else
                    rpt9.Load(Path_Program & "Report\Print_Bill_Cash_M1.rpt")
                End If
                rpt9.SetDataSource(localdata)
                With rpt9.PrintOptions
                    .PrinterName = FrmSettings.Print1.Text
                End With
                rpt9.PrintToPrinter(copy_ใบสำคัญรับ, True, 0, 0)
                rpt9.Dispose()
            Else
                Dim rpt1 As New ReportDocument
                If IO.File.Exists(Path_Program & "Report\Print_Bill_Cash.rpt") = True Then
                    rpt1.Load(Path_Program & "Report\Print_Bill_Cash.rpt")
                Else
                    rpt1.Load(Path_Program & "Report\Print_Bill_Cash2.rpt")
                End If
                rpt1.SetDataSource(localdata)
                With rpt1.PrintOptions
                    .PrinterName = FrmSettings.Print1.Text
                    .PaperSize = getPaperSize("Cash", FrmSettings.Print1.Text)
                End With
                rpt1.PrintToPrinter(copy_ใบสำคัญรับ, True, 0, 0)
                rpt1.Dispose()
            End If
        End If
    End Sub

End Module
