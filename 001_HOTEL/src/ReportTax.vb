''' <summary>
''' Builds a monthly tax report from the bills joined to invoices for the month picked in
''' DateTimePicker6. On the button click it refills localdata.ReportVat with one row per invoice,
''' each carrying that invoice's amounts and running totals. Short final pages are padded with blank
''' rows, and ReportSaleVat, bound to localdata, is shown in FrmPrint's viewer. Every amount is
''' split into a whole part with thousands separators and a separate two-digit fraction string.
''' </summary>
Public Class ReportTax
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Num_Row As Integer = 17
        Dim Back As Object = ""
        Dim Tcount As Integer
        Dim Tsum As Decimal
        Dim SumCN1 As Decimal
        Dim Grd As Decimal
        Dim Row_Index As Integer
        Dim Front As Object
        Dim Column_1 As Object
        Dim Y As Integer
        Dim From1 As String

        My.Application.ChangeCulture("en-US")

        ' The range runs from the first to the last day of the picked month; for February 2024 the
        ' upper bound is 02/29/2024 23:59:59.997.
        From1 = "SELECT * FROM Bill,Invoice WHERE Bill_No = Inv_SaleNo AND Inv_Date BETWEEN '" & Format(DateTimePicker6.Value.Date, "MM/01/yyyy") & "' AND '" & Format(DateTimePicker6.Value.Date, "MM/" & CStr(Date.DaysInMonth(DateTimePicker6.Value.Date.Year, DateTimePicker6.Value.Date.Month)) & "/yyyy 23:59:59.997") & "'"
        From1 = From1 & " ORDER BY Inv_No"

        Dim Data As DataSet = connect(From1)

        ' Clearing first keeps rows from a previous click out of this month's report.
        localdata.ReportVat.Rows.Clear()
        SumCN1 = 0
        Tsum = 0
        Grd = 0
        Tcount = 0

        For Row_Index = 0 To Data.Tables(0).Rows.Count - 1
            Tcount += 1
            Column_1 = ""
            ' On the 18th counted row the counter resets to 0, and that row gets the marker text
            ' in Column_1. The cycle then repeats every 18 rows.
            If Tcount = Num_Row + 1 Then
                Tcount = 0
                Column_1 = "ยอดยกไป"
            End If
            Front = Data.Tables(0).Rows(Row_Index)("Bill_Name")
            ' Rows with this status add nothing to the totals and leave their own amount cells
            ' blank, but they still print the current running totals.
            If Data.Tables(0).Rows(Row_Index)("Bill_Status") = "ยกเลิก" Then
                ' For the fraction cells, 0.50 formats as "00.50", which becomes ".50" and then
                ' "50". A value of 0.05 gives "05", and zero gives an empty string.
                localdata.ReportVat.AddReportVatRow(Row_Index + 1, Format(Data.Tables(0).Rows(Row_Index)("Inv_No"), "0000"), Data.Tables(0).Rows(Row_Index)("Bill_No"), "ยกเลิก", "", "", "", "",
                    Format(Math.Floor(SumCN1), "#,##0"), Format((SumCN1 - Math.Floor(SumCN1)), "00.00").Replace("00", "").Replace(".", ""),
                    Format(Math.Floor(Tsum), "#,##0"), Format((Tsum - Math.Floor(Tsum)), "00.00").Replace("00", "").Replace(".", ""),
                    CStr(Column_1), Format(DateTimePicker6.Value.Date, "dd/MM/yyyy"), CStr(DateTimePicker6.Value.Date.Year + 543), "", "",
                    Format(Math.Floor(Grd), "#,##0"), Format((Grd - Math.Floor(Grd)), "00.00").Replace("00", "").Replace(".", ""), "", "")
            Else
                ' The pre-VAT amount is price minus VAT. For example, a price of 1,070 with VAT of
                ' 70 adds 1,000 to SumCN1, 70 to Tsum and 1,070 to Grd.
                SumCN1 += (Data.Tables(0).Rows(Row_Index)("Inv_Price") - Data.Tables(0).Rows(Row_Index)("Inv_Vat"))
                Tsum += Data.Tables(0).Rows(Row_Index)("Inv_Vat")
                Grd += Data.Tables(0).Rows(Row_Index)("Inv_Price")
                localdata.ReportVat.AddReportVatRow(Row_Index + 1, Format(Data.Tables(0).Rows(Row_Index)("Inv_No"), "0000"), Data.Tables(0).Rows(Row_Index)("Bill_No"), Data.Tables(0).Rows(Row_Index)("Bill_Name"),
                    Format(Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Price") - Data.Tables(0).Rows(Row_Index)("Inv_Vat")), "#,##0"),
                    Format((Data.Tables(0).Rows(Row_Index)("Inv_Price") - Data.Tables(0).Rows(Row_Index)("Inv_Vat")) - Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Price") - Data.Tables(0).Rows(Row_Index)("Inv_Vat")), "00.00").Replace("00", "").Replace(".", ""),
                    Format(Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Vat")), "#,##0"),
                    Format(Data.Tables(0).Rows(Row_Index)("Inv_Vat") - Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Vat")), "00.00").Replace("00", "").Replace(".", ""),
                    Format(Math.Floor(SumCN1), "#,##0"), Format((SumCN1 - Math.Floor(SumCN1)), "00.00").Replace("00", "").Replace(".", ""),
                    Format(Math.Floor(Tsum), "#,##0"), Format((Tsum - Math.Floor(Tsum)), "00.00").Replace("00", "").Replace(".", ""),
                    CStr(Column_1), Format(DateTimePicker6.Value.Date, "dd/MM/yyyy"), CStr(DateTimePicker6.Value.Date.Year + 543),
                    Format(Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Price")), "#,##0"),
                    Format(Data.Tables(0).Rows(Row_Index)("Inv_Price") - Math.Floor(Data.Tables(0).Rows(Row_Index)("Inv_Price")), "00.00").Replace("00", "").Replace(".", ""),
                    Format(Math.Floor(Grd), "#,##0"), Format((Grd - Math.Floor(Grd)), "00.00").Replace("00", "").Replace(".", ""),
                    Data.Tables(0).Rows(Row_Index)("Bill_TaxNo").ToString(), "")
            End If
        Next

        If Tcount = Num_Row + 1 Then
            Tcount = 0
        End If

        ' Fills the rest of the last page with rows that carry only the final totals. With 20
        ' invoices Tcount ends at 2, so rows 3 to 17 are added, 15 in all. When there is no data
        ' Tcount is 0 and nothing is added.
        If Tcount > 0 Then
            For Y = Tcount + 1 To Num_Row
                localdata.ReportVat.AddReportVatRow("", "", "", "", "", "", "", "", Format(Math.Floor(SumCN1), "#,##0"), Format((SumCN1 - Math.Floor(SumCN1)), "00.00").Replace("00", "").Replace(".", ""), Format(Math.Floor(Tsum), "#,##0"), Format((Tsum - Math.Floor(Tsum)), "00.00").Replace("00", "").Replace(".", ""), "", "", "", "", "", Format(Math.Floor(Grd), "#,##0"), Format((Grd - Math.Floor(Grd)), "00.00").Replace("00", "").Replace(".", ""), "", "")
            Next
        End If

        My.Application.ChangeCulture("th-TH")
        FrmPrint.Close()
        FrmPrint.Show()

        ' The report is bound only after every row, padding included, is in localdata.
        Dim obj As New ReportSaleVat
        obj.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = obj
        FrmPrint.CrystalReportViewer1.RefreshReport()

        Me.Cursor = Cursors.Default
    End Sub

End Class
