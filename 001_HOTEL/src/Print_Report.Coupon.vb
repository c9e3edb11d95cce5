' Builds food-coupon report data for a list of order ids, then either previews it or sends it to a
' printer. A logo image and header fields go into the Bill_H table, and one ReportCupon row is
' added per id from the buy_foodlist table. Both tables in localdata are cleared first, so each
' call replaces the previous report data. Cupon_preview and FrmSettings.print5 decide whether the
' report is previewed, printed after a printer dialog, or printed to a named printer. Cupon_แบบ
' picks the 80 mm or 58 mm layout.
Imports System.Data.OleDb
Imports System.Data.DataTable

Partial Module Print_Report
    Sub Print_coupon(ByVal id As ArrayList)
        Dim BinaryImg As Object
        Dim BinaryImgArray() As Byte
        Dim ImageStream As System.IO.FileStream
        Dim mydata = connect("")
        ' logo
        login.ReflectionImage1.Image.Save(PathF & "overtext.jpg")
        ImageStream = New System.IO.FileStream(PathF & "overtext.jpg", System.IO.FileMode.Open)
        BinaryImg = New System.IO.BinaryReader(ImageStream)
        BinaryImgArray = BinaryImg.ReadBytes(CInt(BinaryImg.BaseStream.Length))
        ImageStream.Close()
        ''''''เตรียม billing 
        localdata.Bill_H.Rows.Clear()
        ' Only the first row of the header query is used, so an empty result throws here.
        localdata.Bill_H.AddBill_HRow(mydata.Tables(0).Rows(0).Item("description").ToString, mydata.Tables(0).Rows(0).Item("branch").ToString, mydata.Tables(0).Rows(0).Item("guestname").ToString, mydata.Tables(0).Rows(0).Item("address").ToString, mydata.Tables(0).Rows(0).Item("phone").ToString, BinaryImgArray)

        ''''''เตรียม cupson
        localdata.ReportCupon.Rows.Clear()
        Dim i As String = ""
        Dim cuson As DataSet
        For j = 0 To id.Count - 1
            ' Single quotes in the id are doubled so the value stays inside the SQL literal. Only
            ' the first returned row is used.
            cuson = connect("select * from buy_foodlist where bf_id= '" & Replace(CStr(id.Item(j)), "'", "''") & "' order by cuponno")
            ' The "00000" format pads the coupon number to five digits, so 42 becomes "00042". The
            ' "N2" format gives two decimals with group separators, so 1234.5 becomes "1,234.50"
            ' under an English culture.
            localdata.ReportCupon.AddReportCuponRow(Format(CDec(cuson.Tables(0).Rows(0).Item("cuponno")), "00000"), Format(CDec(cuson.Tables(0).Rows(0).Item("cuponno")), "00000"), Format(cuson.Tables(0).Rows(0).Item("price"), "N2"), Format(cuson.Tables(0).Rows(0).Item("tprice"), "N2"), cuson.Tables(0).Rows(0).Item("food"), cuson.Tables(0).Rows(0).Item("volume"))
            ' This builds a comma list of coupon numbers for the IN clause below. For example,
            ' coupons 12 and 15 give "12,15". An empty id list skips the loop and leaves the
            ' string empty.
            If j = 0 Then
                i = cuson.Tables(0).Rows(0).Item("cuponno")
            Else
                i &= "," & cuson.Tables(0).Rows(0).Item("cuponno")
            End If
        Next

        ' รายละเอียดห้องพัก
        connect("select * from view_bf where cuponno in (" & i & ")")
        ' Preview uses the compiled report classes. Closing and then showing FrmPrint reopens the
        ' viewer on the new data.
        If Cupon_preview = "Preview" Then
            FrmPrint.Close()
            FrmPrint.Show()

            ' A Cupon_แบบ value other than "80 mm" or "58 mm" shows an empty viewer. On the
            ' printing branches, such a value prints nothing.
            If Cupon_แบบ = "80 mm" Then

                Dim rptdoc As New ReportCupon80
                rptdoc.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rptdoc
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf Cupon_แบบ = "58 mm" Then

                Dim rptdoc As New ReportCupon58
                rptdoc.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = rptdoc
                FrmPrint.CrystalReportViewer1.RefreshReport()
            End If
        ElseIf FrmSettings.print5.Text = "Select printer" Then
            ' Printing happens only when ShowPrinter returns True. The printer name and page range
            ' then come from PrintSet.
            If ShowPrinter() Then
                If Cupon_แบบ = "80 mm" Then

                    Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    ' The printing branches load .rpt files from the program folder at run time,
                    ' not the compiled classes used for preview.
                    If System.IO.File.Exists(Path_Program + "ReportBill\report_CuponA5_221.rpt") Then
                        rptdoc.Load(Path_Program + "ReportBill\report_CuponA5_221.rpt")
                    Else
                        rptdoc.Load(Path_Program + "Reportbill\report_CuponA5_221.rpt")
                    End If
                    rptdoc.SetDataSource(localdata)
                    rptdoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    ' copy_คูปองอาหาร sets the number of copies, and True collates them.
                    rptdoc.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    ' The report is disposed right after printing because a new ReportDocument is
                    ' created on every call.
                    rptdoc.Dispose()

                ElseIf Cupon_แบบ = "58 mm" Then

                    Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    If System.IO.File.Exists(Path_Program + "ReportBill\report_CuponA6.rpt") Then
                        rptdoc.Load(Path_Program + "ReportBill\report_CuponA6.rpt")
                    Else
                        rptdoc.Load(Path_Program + "Reportbill\report_CuponA6.rpt")
                    End If
                    rptdoc.SetDataSource(localdata)
                    rptdoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    rptdoc.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rptdoc.Dispose()

                End If
            End If
        Else
            If Cupon_แบบ = "80 mm" Then ' A5

                Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                If System.IO.File.Exists(Path_Program + "ReportBill\report_CuponA5_221.rpt") Then
                    rptdoc.Load(Path_Program + "ReportBill\report_CuponA5_221.rpt")
                Else
                    rptdoc.Load(Path_Program + "Reportbill\report_CuponA5_221.rpt")
                End If
                rptdoc.SetDataSource(localdata)
                ' This branch uses the text of print5 directly as the printer name. It still takes
                ' its page range from PrintSet.
                rptdoc.PrintOptions.PrinterName = FrmSettings.print5.Text
                rptdoc.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                rptdoc.Dispose()

            ElseIf Cupon_แบบ = "58 mm" Then ' A6

                Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                If System.IO.File.Exists(Path_Program + "ReportBill\report_CuponA6.rpt") Then
                    rptdoc.Load(Path_Program + "ReportBill\report_CuponA6.rpt")
                Else
                    rptdoc.Load(Path_Program + "Reportbill\report_CuponA6.rpt")
                End If
                rptdoc.SetDataSource(localdata)
                rptdoc.PrintOptions.PrinterName = FrmSettings.print5.Text
                rptdoc.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                rptdoc.Dispose()

            End If

        End If

    End Sub
End Module
