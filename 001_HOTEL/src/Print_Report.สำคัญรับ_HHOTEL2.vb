' Builds and prints a receipt report for one bill id. The method reads the bill header from
' Bill_IN, its item lines from Police_report and the hotel details from User1, then fills two
' tables of the shared localdata dataset and binds that dataset to a Crystal Reports document.
' Receipt_preview decides whether the report is shown in FrmPrint's viewer or sent to a printer,
' which is either chosen in a dialog or taken from a saved setting. If either bill query returns
' no rows, nothing is produced.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management
Imports CrystalDecisions.ReportSource
Imports System.Data.Common
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.ListView
Imports System.Windows.Forms
Imports System.IO
Partial Module Print_Report
    Sub Print_สำคัญรับ_HHOTEL2(ByVal id As String, ByVal preview As Boolean)
        ' The caller's preview value is overwritten here and never read again, so the choice
        ' between showing and printing comes only from Receipt_preview.
        preview = True
        ' SSum and Sum are running totals, so each report row carries the totals up to and
        ' including its own line.
        Dim SSum As Decimal = 0
        Dim Sum As Decimal = 0
        Dim dou As DataSet
        ' Single quotes in id are doubled before the value is placed in the SQL text.
        dou = connect("SELECT * FROM  [Bill_IN] WHERE ([BILL_IN] = '" & Replace(id, "'", "''") & "')")
        If dou.Tables(0).Rows.Count = 0 Then
        Else
            Dim dst As DataSet = connect("SELECT * FROM  [Police_report] WHERE ([code] = '" & Replace(id, "'", "''") & "')")
            If dst.Tables(0).Rows.Count = 0 Then
            Else
                Dim Str As String = ""
                Dim Str4 As String = ""
                ' Only the first User1 row is used, so an empty User1 table makes the row access
                ' below throw.
                Dim rs As DataSet = connect("SELECT Hname,add1,add2,add3,tel,BILL_VAT FROM  [User1] ")
                Dim ie As Object
                ' The logo is written to disk and read back so that its bytes can fill Bill_H's
                ' image column; any earlier file at that path is replaced.
                login.ReflectionImage1.Image.Save(PathF & "UserForImage1.JPG")
                Dim fs As New FileStream(PathF & "UserForImage1.JPG", FileMode.Open)
                ie = New BinaryReader(fs)
                Dim ikk() As Byte = CType(ie.ReadBytes(CInt(ie.BaseStream.Length)), Byte())
                fs.Close()
                ' Both tables are cleared first, so the report holds only this bill's rows.
                localdata.Report_Debt_INV.Rows.Clear()
                localdata.Bill_H.Rows.Clear()
                localdata.Bill_H.AddBill_HRow(rs.Tables(0).Rows(0)("Hname").ToString, rs.Tables(0).Rows(0)("add1").ToString, rs.Tables(0).Rows(0)("add2").ToString, rs.Tables(0).Rows(0)("tel").ToString, rs.Tables(0).Rows(0)("add3").ToString, ikk)
                ' BILL_VAT is used below as a percentage rate in the VAT split.
                Dim total_paid As Decimal = rs.Tables(0).Rows(0)("BILL_VAT")
                Dim j = 0
                Dim J3 As String = ""
                Dim J5 As String = ""
                Dim add As Decimal
                ' The four charge columns of the bill header are summed once, and every report row
                ' repeats the same value.
                add = dou.Tables(0).Rows(0)("Bill_Monthly_Rent") + dou.Tables(0).Rows(0)("Bill_Electric") + dou.Tables(0).Rows(0)("Bill_Water") + dou.Tables(0).Rows(0)("Bill_Telephone")

                ' E_text gathers the label of each non-zero charge, joined by "||". For example,
                ' if only rent and water are non-zero, it holds the rent label, then "||", then
                ' the water label.
                Dim E_text As String = ""
                If dou.Tables(0).Rows(0)("Bill_Monthly_Rent") <> 0 Then
                    ' The separator is added only after a label already exists, so the text never
                    ' starts with "||".
                    If Not E_text = "" Then
                        E_text += "||"
                    End If
                    E_text += "ค่าเช่ารายเดือน"
                End If
                If dou.Tables(0).Rows(0)("Bill_Electric") <> 0 Then
                    If Not E_text = "" Then
                        E_text += "||"
                    End If
                    E_text += "ค่าไฟฟ้า"
                End If
                If dou.Tables(0).Rows(0)("Bill_Water") <> 0 Then
                    If Not E_text = "" Then
                        E_text += "||"
                    End If
                    E_text += "ค่าน้ำ"
                End If

                If dou.Tables(0).Rows(0)("Bill_Telephone") <> 0 Then
                    If Not E_text = "" Then
                        E_text += "||"
                    End If
                    E_text += "ค่าโทรศัพท์"
                End If

                ' Each item line gives one report row, and j numbers the rows from 1. Date, room,
                ' floor and CID always come from the first line.
                For Ei As Integer = 0 To dst.Tables(0).Rows.Count - 1
                    j = j + 1
                    Dim k As String = ""

                    SSum = SSum + dst.Tables(0).Rows(Ei)("BILL_incash")
                    Sum = Sum + (dst.Tables(0).Rows(Ei)("BILL_total") + dst.Tables(0).Rows(Ei)("BILL_Days") + dst.Tables(0).Rows(Ei)("BILL_arreas") + dst.Tables(0).Rows(Ei)("BILL_other"))
                    ' This branch is taken when the BILL_item text contains the character "0"
                    ' anywhere. In that case the line total, line balance, running balance and
                    ' baht text fields are left empty.
                    If Not dst.Tables(0).Rows(Ei)("BILL_item").ToString.IndexOf("0") = -1 Then
                        ' The VAT split treats SSum as gross. SSum*100/(100+rate) is the net
                        ' amount, and the difference is the VAT part. For example, SSum 107 with a
                        ' rate of 7 gives a net of 100, so the VAT field is 7.0000 and the next
                        ' field is 100.00.
                        localdata.Report_Debt_INV.AddReport_Debt_INVRow(id, "0", Format(dst.Tables(0).Rows(0)("Date_BILL"), "dd/MM/yyyy"), dst.Tables(0).Rows(0)("Roome").ToString, dst.Tables(0).Rows(0)("Floore").ToString, dst.Tables(0).Rows(0)("CID").ToString, j, dst.Tables(0).Rows(Ei)("BILL_item"), dst.Tables(0).Rows(Ei)("BILL_qty"), dst.Tables(0).Rows(Ei)("BILL_price"), Format(dst.Tables(0).Rows(Ei)("BILL_amount"), "N2"), Format(dst.Tables(0).Rows(Ei)("BILL_incash"), "N2"), "", "", "", Format(SSum, "N2"), "", "", "", "0", total_paid, Format(SSum - (SSum * 100 / (100 + total_paid)), "N4"), Format(SSum - (SSum - (SSum * 100 / (100 + total_paid))), "N2"), E_text, Format(add, "N2"))
                    Else
                        ' The line total is total + days + arrears + other, and the line balance
                        ' is incash minus that total. SSum-Sum is the running balance, which is
                        ' also given in Thai baht words.
                        localdata.Report_Debt_INV.AddReport_Debt_INVRow(id, "0", Format(dst.Tables(0).Rows(0)("Date_BILL"), "dd/MM/yyyy"), dst.Tables(0).Rows(0)("Roome").ToString, dst.Tables(0).Rows(0)("Floore").ToString, dst.Tables(0).Rows(0)("CID").ToString, j, dst.Tables(0).Rows(Ei)("BILL_item"), dst.Tables(0).Rows(Ei)("BILL_qty"), dst.Tables(0).Rows(Ei)("BILL_price"), Format(dst.Tables(0).Rows(Ei)("BILL_amount"), "N2"), Format(dst.Tables(0).Rows(Ei)("BILL_incash"), "N2"), Format(dst.Tables(0).Rows(Ei)("BILL_total") + dst.Tables(0).Rows(Ei)("BILL_Days") + dst.Tables(0).Rows(Ei)("BILL_arreas") + dst.Tables(0).Rows(Ei)("BILL_other"), "N2"), Format(dst.Tables(0).Rows(Ei)("BILL_incash") - dst.Tables(0).Rows(Ei)("BILL_total") - dst.Tables(0).Rows(Ei)("BILL_Days") - dst.Tables(0).Rows(Ei)("BILL_arreas") - dst.Tables(0).Rows(Ei)("BILL_other"), "N2"), Format(SSum - Sum, "N2"), Format(SSum, "N2"), Format(Sum, "N2"), "", DecimalToText_TH.ThaiBahtText(SSum - Sum), "0", total_paid, Format(SSum - (SSum * 100 / (100 + total_paid)), "N4"), Format(SSum - (SSum - (SSum * 100 / (100 + total_paid))), "N2"), E_text, Format(add, "N2"))
                    End If

                Next
                ' "M" shows the report on screen, and any other value sends it to a printer.
                If Receipt_preview = "M" Then
                    ' The form is closed and then shown again before the new report is bound.
                    FrmPrint.Close()
                    FrmPrint.Show()
                    Dim reportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument()

                    ' If the plain file name is not found, the name with a doubled extension is
                    ' tried. If neither file exists, Load throws.
                    If System.IO.File.Exists(Path_Program & "\Report\Bill Report1.rpt") Then
                        reportDoc.Load(Path_Program & "\Report\Bill Report1.rpt")
                    Else
                        reportDoc.Load(Path_Program & "\Report\Bill Report1.rpt.rpt")
                    End If
                    reportDoc.SetDataSource(localdata)

                    FrmPrint.CrystalReportViewer1.ReportSource = reportDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                Else
                    Dim reportDoc4 As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                    If System.IO.File.Exists(Path_Program & "\Report\Bill Report1.rpt") Then
                        reportDoc4.Load(Path_Program & "\Report\Bill Report1.rpt")
                    Else
                        reportDoc4.Load(Path_Program & "\Report\Bill Report1.rpt.rpt")
                    End If
                    reportDoc4.SetDataSource(localdata)
                    ' "manual" means the printer is picked through ShowPrinter. Any other text in
                    ' Print1 is used directly as the printer name.
                    If FrmSettings.Print1.Text = "manual" Then
                        If ShowPrinter() = True Then
                            reportDoc4.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                            ' Copies come from copy_ใบสำคัญรับ and are collated. The page range
                            ' comes from PrintSet.
                            reportDoc4.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        Else
                            ' If the dialog is cancelled, the document is released and nothing is
                            ' printed.
                            reportDoc4.Dispose()
                            Exit Sub
                        End If
                    Else
                        reportDoc4.PrintOptions.PrinterName = FrmSettings.Print1.Text
                        reportDoc4.PrintToPrinter(copy_ใบสำคัญรับ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    End If
                    ' The printed document is disposed here, while the preview branch keeps its
                    ' document because the viewer still displays it.
                    reportDoc4.Dispose()
                End If
            End If
        End If
    End Sub
End Module
