' Builds and outputs a sale tax-invoice report for one bill. It reads the bill header, its detail
' lines and the company row, then fills two tables of the shared localdata DataSet. Detail lines
' are split into pages of int1 rows, and blank rows pad out the last page. A Crystal Reports
' template is then chosen from the bill-number prefix, the fee amount and the company flag. The
' report is either shown in FrmPrint's viewer or sent to a printer, depending on the global
' Tax_preview.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.SqlClient

Partial Module Print_Report

    ''' <summary>
    ''' Fills localdata.ReportBillCash and localdata.Bill_H for the bill whose header key is id,
    ''' then previews or prints it; both tables are cleared first, so any rows from an earlier call
    ''' are lost.
    ''' </summary>
    Public Sub Print_SaleVat(ByVal id As Integer, ByVal preview As Boolean)
        ' The parameter is overwritten here and never read afterwards; the preview-or-print
        ' decision comes from the global Tax_preview further down.
        preview = True
        Dim user_data As DataSet
        Dim menu_data As DataSet
        Dim img As Object
        Dim array As Byte()
        ' Current page number written into every ReportBillCash row; it starts at 1 and advances
        ' each time a page fills up to int1 rows.
        Dim a As Integer = 1
        ' Number of rows written so far; the padding loop later starts from this index.
        Dim rr As Object = 0
        Dim vat As Boolean = False
        Dim crpt As ReportDocument
        ' Lines per page; this default is replaced by the company setting before any use.
        Dim int1 As Integer = 7

        ' Header row for this bill with the company tax number joined in; only row 0 is read
        ' later, so a missing bill makes every later header lookup fail.
        user_data = connect("SELECT Bill_Header2.*,Company.ทะเบียนภาษี FROM Bill_Header2 left join  Company on Bill_Header2.รหัสบริษัท=Company.รหัส Where Bill_Header2.รหัส=" & id)
        ' Detail lines in key order; the row-building code reads some columns by position (0 name,
        ' 1 quantity, 3 price), so the SELECT column order must stay as it is.
        menu_data = connect("SELECT BillDetail.ชื่อสินค้า AS ชื่อห้อง,BillDetail.จำนวน,BillDetail.หน่วย,BillDetail.ราคาต่อหน่วย as ราคา,BillDetail.checkinดู,BillDetail.checkoutดู,BillDetail.จำนวนคืน,BillDetail.checkin,BillDetail.checkout,BillDetail.ยอดสุทธิ as ยอดสุทธิ FROM BillDetail Where BillDetail.รหัสBillHeader=" & id & " order by BillDetail.รหัส")
        ' Only the first Company row is used, for the staff name, phone, fax, branch, tax number,
        ' lines-per-page and the duplicate-row flag.
        Dim dtv As DataSet = connect("SELECT Company.* FROM Company")

        '^^^^^^^^^^^^^^^^^^ แปลงรูปป๊มให้เป็น byte เพื่อเก็บใน Table ของ crystal report
        login.ReflectionImage1.Image.Save(PathF & "company.jpg")
        ' Reads back the image just saved to disk, so its bytes can go into a Crystal table field;
        ' the file at PathF is overwritten on every call.
        Dim fn As New FileStream(PathF & "company.jpg", FileMode.Open)
        img = New BinaryReader(fn)
        array = img.ReadBytes(CInt(img.BaseStream.Length))
        fn.Close()

        ' Clears both report tables so the report holds only this bill.
        localdata.ReportBillCash.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        Dim remarkp2 As Object = ""
        Dim a8 As Object = ""
        ' Bill_H gets exactly one row: company contact data plus the logo bytes.
        localdata.Bill_H.AddBill_HRow(dtv.Tables(0).Rows(0)("พนักงาน").ToString, dtv.Tables(0).Rows(0)("เบอร์").ToString, dtv.Tables(0).Rows(0)("เบอร์แฟก").ToString, dtv.Tables(0).Rows(0)("สาขา").ToString, dtv.Tables(0).Rows(0)("ทะเบียนภาษี").ToString, array)
        Dim dis As Decimal = 0
        ' Company setting for detail rows per page; it is reduced below for long item names.
        int1 = CInt(dtv.Tables(0).Rows(0)("จำนวนรายการ"))

        ' A non-empty company ความเห็น value sets vat, which doubles every ReportBillCash row and
        ' chooses the two-part templates for TK bills.
        If dtv.Tables(0).Rows(0)("ความเห็น").ToString <> "" Then
            vat = True
        End If

        ' Each long item name takes lines away from the page size. For example, with int1 = 7 and
        ' names scoring 50 and 130 from นับสระ, int1 becomes 6 and then 3. When the setting is 0,
        ' this step is skipped entirely.
        If int1 <> 0 Then
            For i5 As Integer = 0 To menu_data.Tables(0).Rows.Count - 1
                Dim a1 As Integer = นับสระ(menu_data.Tables(0).Rows(i5)(0))
                If a1 > 120 Then
                    int1 = int1 - 3
                ElseIf a1 > 80 Then
                    int1 = int1 - 2
                ElseIf a1 > 40 Then
                    int1 = int1 - 1
                End If
                ' Keeps int1 from going negative; 0 also turns off page advancing and padding
                ' below.
                If int1 <= 0 Then
                    int1 = 0
                End If
            Next
        End If

        '^^^^^ใส่ข้อมูลในตาราง ReportBillCash หลักจากทำตารางใน Dataset แล้ว
        For i As Integer = 0 To menu_data.Tables(0).Rows.Count - 1
            ' One report row per detail line, holding the page number a, the header fields
            ' repeated, and the running line number i + 1. The total is rounded to two decimals by
            ' Format before ThaiBahtText turns it into words.
            localdata.ReportBillCash.AddReportBillCashRow(a, Format(user_data.Tables(0).Rows(0)("วันที่"), "dd/MM/yyyy"), user_data.Tables(0).Rows(0)("เลขที่BillHead"), "", user_data.Tables(0).Rows(0)("ชื่อลูกค้า"), user_data.Tables(0).Rows(0)("ที่อยู่"), i + 1, menu_data.Tables(0).Rows(i)(0), menu_data.Tables(0).Rows(i)(1), menu_data.Tables(0).Rows(i)(3), Format(menu_data.Tables(0).Rows(i)("ราคา"), "0.00"), Format(menu_data.Tables(0).Rows(i)("ยอดสุทธิ"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), ""), user_data.Tables(0).Rows(0)("สถานที่ออกบิล"), Format(user_data.Tables(0).Rows(0)("ค่าธรรมเนียม"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), "", user_data.Tables(0).Rows(0)("ทะเบียนภาษี").ToString, DecimalToText_TH.ThaiBahtText(CDbl(Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"))), Nothing, Format(menu_data.Tables(0).Rows(i)("ยอดสุทธิ"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), dtv.Tables(0).Rows(0)("พนักงาน").ToString, user_data.Tables(0).Rows(0)("ความเห็น").ToString)
            ' The second copy matches the first except that the company ชื่อผู้ใช้ value replaces
            ' พนักงาน, so the template can print two versions of each line.
            If vat Then
                localdata.ReportBillCash.AddReportBillCashRow(a, Format(user_data.Tables(0).Rows(0)("วันที่"), "dd/MM/yyyy"), user_data.Tables(0).Rows(0)("เลขที่BillHead"), "", user_data.Tables(0).Rows(0)("ชื่อลูกค้า"), user_data.Tables(0).Rows(0)("ที่อยู่"), i + 1, menu_data.Tables(0).Rows(i)(0), menu_data.Tables(0).Rows(i)(1), menu_data.Tables(0).Rows(i)(3), Format(menu_data.Tables(0).Rows(i)("ราคา"), "0.00"), Format(menu_data.Tables(0).Rows(i)("ยอดสุทธิ"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), ""), user_data.Tables(0).Rows(0)("สถานที่ออกบิล"), Format(user_data.Tables(0).Rows(0)("ค่าธรรมเนียม"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), "", user_data.Tables(0).Rows(0)("ทะเบียนภาษี").ToString, DecimalToText_TH.ThaiBahtText(CDbl(Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"))), Nothing, Format(menu_data.Tables(0).Rows(i)("ยอดสุทธิ"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), dtv.Tables(0).Rows(0)("ชื่อผู้ใช้").ToString, user_data.Tables(0).Rows(0)("ความเห็น").ToString)
            End If

            ' Moves to the next page once the row count reaches a full page. For example, with
            ' int1 = 5, a becomes 2 after the 5th line and 3 after the 10th. When int1 = 0, int1 *
            ' a stays 0, so a never changes.
            If (i + 1) = (int1 * a) Then
                a = a + 1
            End If

            ' rr ends as the number of detail lines, so the padding loop begins right after the
            ' last real line.
            rr = i + 1
        Next

        ' Pads the current page with blank rows up to int1 * a. For example, with 7 lines and int1
        ' = 5, a is 2 and rr is 7, so rows 7 to 9 are added for 10 rows over two pages. With int1
        ' = 0 the range is empty.
        For i As Integer = rr To (int1 * a) - 1
            Dim remark2 As String = ""
            ' rr trails i by one step, so this test is true only on the last padding row; the
            ' bill's ความเห็น2 remark is placed in that row's item-name field. When no padding is
            ' needed, the remark does not appear.
            If rr = ((int1 * a) - 1) Then
                If user_data.Tables(0).Rows(0)("ความเห็น2").ToString <> "" Then remark2 = user_data.Tables(0).Rows(0)("ความเห็น2").ToString
            End If
            ' Blank row: the header fields and totals are kept so page headers and footers still
            ' show, while the line number, name, quantity and amounts are empty strings.
            localdata.ReportBillCash.AddReportBillCashRow(a, Format(user_data.Tables(0).Rows(0)("วันที่"), "dd/MM/yyyy"), user_data.Tables(0).Rows(0)("เลขที่BillHead"), "", user_data.Tables(0).Rows(0)("ชื่อลูกค้า"), user_data.Tables(0).Rows(0)("ที่อยู่"), "", remark2, "", "", "", "", Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), user_data.Tables(0).Rows(0)("สถานที่ออกบิล"), Format(user_data.Tables(0).Rows(0)("ค่าธรรมเนียม"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), "", user_data.Tables(0).Rows(0)("ทะเบียนภาษี").ToString, DecimalToText_TH.ThaiBahtText(CDbl(Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"))), Nothing, "", Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), dtv.Tables(0).Rows(0)("พนักงาน").ToString, user_data.Tables(0).Rows(0)("ความเห็น").ToString)
            If vat Then
                localdata.ReportBillCash.AddReportBillCashRow(a, Format(user_data.Tables(0).Rows(0)("วันที่"), "dd/MM/yyyy"), user_data.Tables(0).Rows(0)("เลขที่BillHead"), "", user_data.Tables(0).Rows(0)("ชื่อลูกค้า"), user_data.Tables(0).Rows(0)("ที่อยู่"), "", remark2, "", "", "", "", Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), user_data.Tables(0).Rows(0)("สถานที่ออกบิล"), Format(user_data.Tables(0).Rows(0)("ค่าธรรมเนียม"), "0.00"), Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), "", user_data.Tables(0).Rows(0)("ทะเบียนภาษี").ToString, DecimalToText_TH.ThaiBahtText(CDbl(Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"))), Nothing, "", Format(user_data.Tables(0).Rows(0)("ยอดสุทธิ"), "0.00"), dtv.Tables(0).Rows(0)("ชื่อผู้ใช้").ToString, user_data.Tables(0).Rows(0)("ความเห็น").ToString)
            End If
            ' Keeps rr one step behind the next i, which the last-row test above relies on.
            rr = i + 1
        Next

        ' The same document object is loaded with the chosen template in every branch below.
        crpt = New ReportDocument
        ' Preview mode is decided by the global Tax_preview, not by the method's parameter.
        ' Closing and reshowing FrmPrint brings the viewer window up again.
        If Tax_preview = "preview" Then
            FrmPrint.Close()
            FrmPrint.Show()
            ' Bills with a zero fee use the templates without a fee section; any non-zero fee uses
            ' the มีค่าธรรมเนียม templates.
            If user_data.Tables(0).Rows(0)("ค่าธรรมเนียม") = 0 Then
                ' IndexOf = 0 means the bill number starts with TK; those bills use the full
                ' tax-invoice templates.
                If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                    If vat = False Then
                        ' Each template has two file names: the one checked first is loaded when
                        ' it exists in Path_Program, otherwise the second name is loaded without
                        ' checking.
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี.rpt")
                        End If
                    Else
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้า.rpt")
                        End If
                    End If
                Else
                    ' Bill numbers starting with CS use the short tax-invoice template; here the
                    ' plain file is tried before the large-header variant.
                    If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                        End If
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                        End If
                    End If
                End If
            Else
                If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                    If vat = False Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_มีค่าธรรมเนียม.rpt")
                        End If
                    Else
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้ามีค่าธรรมเนียม.rpt")
                        End If
                    End If
                Else
                    If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                        End If
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                        End If
                    End If
                End If
            End If
            ' The template's tables are filled from localdata, which already holds this bill's
            ' rows. The document is not disposed here because the viewer keeps using it.
            crpt.SetDataSource(localdata)
            FrmPrint.CrystalReportViewer1.ReportSource = crpt
            FrmPrint.CrystalReportViewer1.RefreshReport()

        Else
            'prints
            Dim remark3 As String = ""
            ' Printer target and copy count are chosen from the bill prefix; for any other prefix
            ' they stay "" and 1.
            Dim copies As Integer = 1
            ' TK bills take the printer name from FrmSettings.Print3 and the copy count from
            ' copy_ใบกำกับภาษี; CS bills use print8 and copy_ใบกำกับภาษี_อย่างย่อ.
            If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                remark3 = FrmSettings.Print3.Text
                copies = copy_ใบกำกับภาษี
            ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                remark3 = FrmSettings.print8.Text
                copies = copy_ใบกำกับภาษี_อย่างย่อ
            ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                remark3 = FrmSettings.print9.Text
                copies = copy_ใบกำกับภาษี_เงินสด
            End If

            ' The setting value "pdf" means no fixed printer. The user picks one through
            ' ShowPrinter, and PrintSet then supplies the printer, the copy count and the page
            ' range. Any other value is used directly as the printer name.
            If remark3 = "pdf" Then
                ' When ShowPrinter returns False, nothing is printed and the loaded document is
                ' not disposed.
                If ShowPrinter() Then
                    ' Template choice repeats the preview branch: a zero fee, then the TK or CS
                    ' prefix, then vat for TK, each with the same file-exists fallback.
                    If user_data.Tables(0).Rows(0)("ค่าธรรมเนียม") = 0 Then
                        If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                            If vat = False Then
                                If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt") Then
                                    crpt.Load(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt")
                                Else
                                    crpt.Load(Path_Program & "ใบกำกับภาษี.rpt")
                                End If
                            Else
                                If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt") Then
                                    crpt.Load(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt")
                                Else
                                    crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้า.rpt")
                                End If
                            End If
                        ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                            End If
                        ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                            End If
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ' A custom paper size is applied only when int1 is 7 or less; otherwise
                        ' the template's own paper size is kept.
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", PrintSet.PrinterSettings.PrinterName)
                        End If
                        ' Prints with the dialog's copies and page range, with collation on; the
                        ' document is disposed right after.
                        crpt.PrintToPrinter(PrintSet.PrinterSettings.Copies, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        crpt.Dispose()
                    Else
                        If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                            If vat = False Then
                                If System.IO.File.Exists(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt") Then
                                    crpt.Load(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt")
                                Else
                                    crpt.Load(Path_Program & "ใบกำกับภาษี_มีค่าธรรมเนียม.rpt")
                                End If
                            Else
                                If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt") Then
                                    crpt.Load(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt")
                                Else
                                    crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้ามีค่าธรรมเนียม.rpt")
                                End If
                            End If
                        ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                            End If
                        ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                            End If
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", PrintSet.PrinterSettings.PrinterName)
                        End If
                        crpt.PrintToPrinter(PrintSet.PrinterSettings.Copies, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        crpt.Dispose()
                    End If
                End If
            Else
                ' Direct printing to the configured printer name in remark3, using the same
                ' template tree as above.
                If user_data.Tables(0).Rows(0)("ค่าธรรมเนียม") = 0 Then
                    If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                        If vat = False Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี_หัวเอกสาเมใหญ่.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี.rpt")
                            End If
                            crpt.SetDataSource(localdata)
                            crpt.PrintOptions.PrinterName = remark3
                            ' In this branch, TK bills without a fee and without vat always get
                            ' the custom paper size, whatever int1 is.
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                            ' Pages 0 to 0 ask Crystal Reports to print every page; the copy count
                            ' comes from the per-prefix setting chosen above.
                            crpt.PrintToPrinter(copies, True, 0, 0)
                            crpt.Dispose()
                        Else
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี2หัวเอกสาเมใหญ่.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้า.rpt")
                            End If
                            ' For TK bills without a fee but with vat, no paper size is set, so
                            ' the template's own size is used.
                            crpt.SetDataSource(localdata)
                            crpt.PrintOptions.PrinterName = remark3
                            crpt.PrintToPrinter(copies, True, 0, 0)
                            crpt.Dispose()
                        End If
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = remark3
                        ' The CS short invoice follows the int1 <= 7 paper-size rule used
                        ' elsewhere.
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                        End If
                        crpt.PrintToPrinter(copies, True, 0, 0)
                        crpt.Dispose()
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = remark3
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                        End If
                        crpt.PrintToPrinter(copies, True, 0, 0)
                        crpt.Dispose()
                    End If
                Else
                    ' The fee-bearing branch mirrors the zero-fee one but loads the มีค่าธรรมเนียม
                    ' templates for TK bills; the int1 rule applies in every case here.
                    If user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("TK") = 0 Then
                        If vat = False Then
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษีมีฟี_หัวเอกสาเมใหญ่.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี_มีค่าธรรมเนียม.rpt")
                            End If
                            crpt.SetDataSource(localdata)
                            crpt.PrintOptions.PrinterName = remark3
                            ' For a TK fee bill, the paper size comes from getPaperSize for the
                            ' configured printer only when a page holds 7 rows or fewer.
                            If int1 <= 7 Then
                                crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                            End If
                            crpt.PrintToPrinter(copies, True, 0, 0)
                            crpt.Dispose()
                        Else
                            If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt") Then
                                crpt.Load(Path_Program & "ใบกำกับภาษี2_มีค่าธรรมเนียม_หัวเอกสาเมใหญ่.rpt")
                            Else
                                crpt.Load(Path_Program & "ใบกำกับภาษี+ใบส่งสินค้ามีค่าธรรมเนียม.rpt")
                            End If
                            crpt.SetDataSource(localdata)
                            crpt.PrintOptions.PrinterName = remark3
                            If int1 <= 7 Then
                                crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                            End If
                            ' The vat variant prints the doubled rows through the two-part fee
                            ' template, then disposes the document.
                            crpt.PrintToPrinter(copies, True, 0, 0)
                            crpt.Dispose()
                        End If
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_อย่างย่อ_หัวเอกสาเมใหญ่.rpt")
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = remark3
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                        End If
                        ' CS bills with a fee use the same short template as zero-fee CS bills,
                        ' since that template is chosen by prefix alone.
                        crpt.PrintToPrinter(copies, True, 0, 0)
                        crpt.Dispose()
                    ElseIf user_data.Tables(0).Rows(0)("เลขที่BillHead").ToString.IndexOf("CS") = 0 Then
                        If System.IO.File.Exists(Path_Program & "ใบกำกับภาษี_เงินสด.rpt") Then
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด.rpt")
                        Else
                            crpt.Load(Path_Program & "ใบกำกับภาษี_เงินสด_หัวเอกสาเมใหญ่.rpt")
                        End If
                        crpt.SetDataSource(localdata)
                        crpt.PrintOptions.PrinterName = remark3
                        If int1 <= 7 Then
                            crpt.PrintOptions.PaperSize = getPaperSize("CrystalReport", remark3)
                        End If
                        crpt.PrintToPrinter(copies, True, 0, 0)
                        crpt.Dispose()
                    End If
                End If
            End If
        End If
    End Sub
End Module
