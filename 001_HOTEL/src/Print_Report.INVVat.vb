' Builds a paged tax invoice for one bill and either previews or prints it through Crystal
' Reports. Print_INVVat reads the bill header, its detail lines and the company record, and reads
' the company logo in as bytes. It then refills the shared localdata tables: one report row per
' detail line, plus blank rows that pad the last page to a multiple of seven. Which report file it
' loads depends on the header's Vat value. The finished report goes either to the preview form or
' to a printer, as Tax_preview and the printer setting choose.
Imports HOTEL.Module1
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Management

Partial Module Print_Report

    Sub Print_INVVat(ByVal id As Integer, ByVal preview As Boolean)
        ' The preview argument is overwritten here and not read again; whether the report is
        ' previewed or printed is decided by Tax_preview further down.
        preview = True
        Dim billHeader As DataSet = connect("Select * From BILL_H " & _
           " WHERE  BILL_H.ID_BILL = " & id)
        Dim bill As DataSet = connect("Select * From BILL_D " & _
           " WHERE  BILL_D.ID_BILL ='" & id & "' order by Number")
        Dim co_name As DataSet = connect("Select * from COMPANY")

        ' The logo is written to disk and read back so it can be stored as a byte array in the
        ' Bill_H image column.
        login.ReflectionImage1.Image.Save(PathF & "Company.gif")
        Dim oFS As New System.IO.FileStream(PathF & "Company.gif", IO.FileMode.Open)
        Dim oBR As Object = New System.IO.BinaryReader(oFS)
        Dim barrImg() As Byte = oBR.ReadBytes(CInt(oBR.BaseStream.Length))
        oFS.Close()

        ' Ckeck
        Dim CTV As Integer = 1
        ' count1 is the number of lines per page, and CTV is the current page number written into
        ' each report row.
        Dim count1 As Integer = 7
        Dim count As Object = 0

        ' Both tables are cleared first so rows from an earlier print do not end up in this
        ' report.
        localdata.ReportBillCash.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        ' The Bill_H row is filled from the first COMPANY record together with the logo bytes.
        localdata.Bill_H.AddBill_HRow(co_name.Tables(0).Rows(0).Item("ID_BILL").ToString, co_name.Tables(0).Rows(0).Item("DATE_Bill").ToString, co_name.Tables(0).Rows(0).Item("ID_CUSTUMER").ToString, co_name.Tables(0).Rows(0).Item("SALE").ToString, co_name.Tables(0).Rows(0).Item("customer").ToString, barrImg)
        Dim Sub_Total As Decimal = 0
        For i As Integer = 0 To bill.Tables(0).Rows.Count - 1
            localdata.ReportBillCash.AddReportBillCashRow( _
                                                           CTV, Format(billHeader.Tables(0).Rows(0).Item("Date_Regis"), "dd-MM-yyyy"),
           billHeader.Tables(0).Rows(0).Item("ID_CUSTUMER"), "",
           billHeader.Tables(0).Rows(0).Item("customer"),
           billHeader.Tables(0).Rows(0).Item("ID_BILL"), (i + 1),
           bill.Tables(0).Rows(i).Item("ITEM"), bill.Tables(0).Rows(i).Item("Name"), bill.Tables(0).Rows(i).Item("Unit_Name"),
           Format(bill.Tables(0).Rows(i).Item("Amount"), "#,##0.00"),
           Format(bill.Tables(0).Rows(i).Item("Price"), "#,##0.00"),
            Format(billHeader.Tables(0).Rows(0).Item("Sub_Total"), "#,##0.00"),
                                                           billHeader.Tables(0).Rows(0).Item("Vat"),
           Format(billHeader.Tables(0).Rows(0).Item("Before_Vat"), "#,##0.00"),
                                                           Format(billHeader.Tables(0).Rows(0).Item("Total"), "#,##0.00"),
                                                           "-", billHeader.Tables(0).Rows(0).Item("Pay_Type").ToString,
                                                          DecimalToText_TH.ThaiBahtText(Format(billHeader.Tables(0).Rows(0).Item("Total"), "0.00")), Nothing,
                                                            Format(bill.Tables(0).Rows(i).Item("Total"), "#,##0.00"),
                                                           Format(billHeader.Tables(0).Rows(0).Item("discount"), "#,##0.00"),
                                                           co_name.Tables(0).Rows(0).Item("co_namethai").ToString, billHeader.Tables(0).Rows(0).Item("Note").ToString)
            If i + 1 = count1 * CTV Then
                CTV = CTV + 1
            End If
            ' After the loop, count holds the number of detail rows, which is where the padding
            ' starts.
            count = i + 1

        Next
        ' This pads the last page with blank rows up to count1 * CTV. With 10 lines, i runs from
        ' 10 to 13, adding 4 blank rows for a total of 14.
        For i As Integer = count To (count1 * CTV) - 1

            Dim Note_VAT As String = ""
            ' count equals i at this point, so the header remark is placed only on the final
            ' padding row.
            If count = (count1 * CTV) - 1 Then
                If Not billHeader.Tables(0).Rows(0).Item("remark").ToString = "" Then
                    Note_VAT = billHeader.Tables(0).Rows(0).Item("remark").ToString
                End If
            End If
            localdata.ReportBillCash.AddReportBillCashRow( _
                                                        CTV, Format(billHeader.Tables(0).Rows(0).Item("Date_Regis"), "dd-MM-yyyy"),
           billHeader.Tables(0).Rows(0).Item("ID_CUSTUMER"), "",
           billHeader.Tables(0).Rows(0).Item("customer"),
           billHeader.Tables(0).Rows(0).Item("ID_BILL"), "", Note_VAT, "", "",
                                                          "",
                                                        "",
                                                         Format(billHeader.Tables(0).Rows(0).Item("Sub_Total"), "#,##0.00"),
                                                           billHeader.Tables(0).Rows(0).Item("Vat"),
                                                          Format(billHeader.Tables(0).Rows(0).Item("Before_Vat"), "#,##0.00"),
                                                        Format(billHeader.Tables(0).Rows(0).Item("Total"), "#,##0.00"),
                                                           "-", billHeader.Tables(0).Rows(0).Item("Pay_Type").ToString,
                                                          DecimalToText_TH.ThaiBahtText(Format(billHeader.Tables(0).Rows(0).Item("Total"), "0.00")), Nothing,
                                                            "",
                                                           Format(billHeader.Tables(0).Rows(0).Item("discount"), "#,##0.00"),
                                                           co_name.Tables(0).Rows(0).Item("co_namethai").ToString, billHeader.Tables(0).Rows(0).Item("Note").ToString)
            count = i + 1
        Next


        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument


        ' A Vat of 0 selects REPORT_BH_VAT.rpt and any other value selects REPORT_BH_INDI.rpt; if
        ' the chosen file is missing, REPORT_BH_VAT_CY.rpt is loaded instead.
        If billHeader.Tables(0).Rows(0).Item("Vat") = 0 Then

            If System.IO.File.Exists(Path_Program & "\BILL\REPORT_BH_VAT.rpt") = True Then
                rpt.Load(Path_Program & "\BILL\REPORT_BH_VAT.rpt")
            Else
                rpt.Load(Path_Program & "\BILL\REPORT_BH_VAT_CY.rpt")
            End If
        Else
            If System.IO.File.Exists(Path_Program & "\BILL\REPORT_BH_INDI.rpt") = True Then
                rpt.Load(Path_Program & "\BILL\REPORT_BH_INDI.rpt")
            Else
                rpt.Load(Path_Program & "\BILL\REPORT_BH_VAT_CY.rpt")
            End If
        End If


        ' The report binds to the whole localdata dataset, including the Bill_H and ReportBillCash
        ' rows filled above.
        rpt.SetDataSource(localdata)

        If Tax_preview = "ShowPreview" Then
            ' The preview form is closed and then shown again before the viewer is given the new
            ' report.
            FrmPrint.Close()
            FrmPrint.Show()
            FrmPrint.CrystalReportViewer1.ReportSource = rpt
            FrmPrint.CrystalReportViewer1.RefreshReport()
        Else
            If FrmSettings.Print3.Text = "DefaultPrint" Then
                ' The printer dialog controls the output: the chosen printer and page range are
                ' used, and cancelling just disposes the report without printing.
                If ShowPrinter() = True Then
                    rpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    rpt.PrintOptions.PaperSize = getPaperSize("A4", PrintSet.PrinterSettings.PrinterName) ' paper type on printer
                    rpt.PrintToPrinter(copy_ใบฝากเก็บ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rpt.Dispose()
                Else
                    rpt.Dispose()
                End If
            Else
                ' Any setting other than DefaultPrint is taken as a printer name, and every page
                ' is printed on A4 with no dialog shown.
                rpt.PrintOptions.PrinterName = FrmSettings.Print3.Text
                rpt.PrintOptions.PaperSize = getPaperSize("A4", FrmSettings.Print3.Text) ' paper type on printer
                rpt.PrintToPrinter(copy_ใบฝากเก็บ, True, 0, 0)
                rpt.Dispose()
            End If

        End If
    End Sub

End Module
