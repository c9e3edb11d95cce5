' Builds a registration report for one check-in record and then previews or prints it. Print_Reg
' reads the check-in row, the hotel settings, the patient, the signature and the sign-code rows
' through connect. It fills the shared localdata dataset with exactly one Bill_H row and one
' ReportReg row. It then loads a Crystal Reports layout chosen by the LocalReportReg setting.
' Cin_preview and FrmSettings.Print4.Text decide whether the report appears in FrmPrint's viewer,
' prints after a printer dialog, or goes straight to the named printer.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Environment
Imports DevComponents.DotNetBar
Partial Module Print_Report

    ''' <summary>
    ''' The id is matched against checkin_h.reg_id, with single quotes doubled so the value stays
    ''' inside the SQL string literal.
    ''' </summary>
    Sub Print_Reg(ByVal id As String, ByVal preview As Boolean)
        preview = True
        Dim dtbreg As DataSet = connect("select * from checkin_h where reg_id='" & Replace(id, "'", "''") & "'")
        ' If no check-in matches, the method returns silently, so localdata keeps whatever the
        ' previous call put in it and nothing is shown or printed.
        If dtbreg.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' name2 and name3 stay empty when no settings row matches the check-in's id column.
        Dim name2 As String = ""
        Dim name3 As String = ""
        Dim dtbnamehotel As DataSet = connect("select * from settings where id=" & dtbreg.Tables(0).Rows(0).Item("id") & "")
        If dtbnamehotel.Tables(0).Rows.Count <> 0 Then
            name2 = Format(dtbnamehotel.Tables(0).Rows(0).Item("code_print2"), "0.00")
            name3 = Format(dtbnamehotel.Tables(0).Rows(0).Item("topname"), "dd/MM/yyyy")

        End If

        ' Only the first settings row is used throughout, so the settings table must hold at least
        ' one row or every Rows(0) access below throws.
        Dim dta As DataSet = connect("select * from settings")
        ' The login form's logo image is written to disk and read back as raw bytes, because the
        ' Bill_H row stores the logo as a byte array.
        login.ReflectionImage1.Image.Save(PathF & "logoImg.jpg")
        Dim fs As New FileStream(PathF & "logoImg.jpg", FileMode.Open)
        Dim br As Object = New BinaryReader(fs)
        Dim imagedata As Byte() = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()
        ' Both tables are cleared before adding rows, so the report always binds to a single
        ' header row and a single registration row.
        localdata.ReportReg.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(dta.Tables(0).Rows(0)("hotel_name").ToString, dta.Tables(0).Rows(0)("topphoto").ToString, dta.Tables(0).Rows(0)("topphotototal").ToString, dta.Tables(0).Rows(0)("topbd").ToString, dta.Tables(0).Rows(0)("topsm").ToString, imagedata)

        ' The signature lookup uses the check-in's hn; an empty result means no stamp is embedded
        ' even when layout 2 is selected.
        Dim dtstamp As DataSet = connect("select * from sign2 where hn='" & Replace(dtbreg.Tables(0).Rows(0).Item("hn").ToString, "'", "''") & "'")

        Dim posi As String = ""
        ' The position text is built only when the check-in has a receipt code that matches a
        ' sign_icode row. It joins the fixed prefix, the posi value and the expiry date, each
        ' followed by a space.
        If dtbreg.Tables(0).Rows(0).Item("receipt").ToString <> "" Then
            Dim dtbposi As DataSet = connect("select * from sign_icode where code='" & Replace(dtbreg.Tables(0).Rows(0).Item("receipt").ToString, "'", "''") & "'")
            If dtbposi.Tables(0).Rows.Count <> 0 Then

                posi = "เภสัชกร" & dtbposi.Tables(0).Rows(0).Item("posi") & " " & Format(dtbposi.Tables(0).Rows(0).Item("expire"), "dd/MM/yyyy") & " "
            End If

        End If



        Dim ag As String = ""
        ' icode_r keeps its literal default unless the patient row has a non-empty icode_name,
        ' while ag stays empty when no patient row exists.
        Dim icode_r As String = "สิทธิ์"
        Dim dgroup As DataSet = connect("select * from patient where hn='" & Replace(dtbreg.Tables(0).Rows(0).Item("hn").ToString, "'", "''") & "'")
        If dgroup.Tables(0).Rows.Count <> 0 Then
            ag = dgroup.Tables(0).Rows(0).Item("icode").ToString
            If dgroup.Tables(0).Rows(0).Item("icode_name").ToString <> "" Then
                icode_r = dgroup.Tables(0).Rows(0).Item("icode_name").ToString
            End If
        End If

        ' A stamp image goes into the row only for layout 2 with a stored signature. The bytes are
        ' decoded into a Bitmap, rotated 270 degrees, and re-encoded with ImageConverter.
        If CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 2 And dtstamp.Tables(0).Rows.Count <> 0 Then
            Dim stampdata As Byte() = CType(dtstamp.Tables(0).Rows(0)("sign"), Byte())
            Dim stampimg As Bitmap = New Bitmap(New MemoryStream(stampdata))
            stampimg = RotateImg(stampimg, Convert.ToSingle(270.0F))
            Dim converter As ImageConverter = New ImageConverter
            ' Title prefixes are removed from the name in the order listed. นางสาว must be removed
            ' before นาง because it contains นาง; the reverse order would leave สาว behind. Each
            ' Replace removes every occurrence in the name, not just a leading one.
            localdata.ReportReg.AddReportRegRow(CStr(dtbreg.Tables(0).Rows(0)("id")), Format(dtbreg.Tables(0).Rows(0)("price"), "0.00"), CStr(dtbreg.Tables(0).Rows(0)("id")), CStr(dtbreg.Tables(0).Rows(0)("room")), CStr(dtbreg.Tables(0).Rows(0)("sex")), dtbreg.Tables(0).Rows(0)("name").ToString.Replace("นางสาว", "").Replace("นาย", "").Replace("นาง", "").Replace("Mrs.", "").Replace("Mr.", "").Replace("Miss", ""), "", icode_r, "", "", ag, dtbreg.Tables(0).Rows(0)("address").ToString, name2, name3, Format(dtbreg.Tables(0).Rows(0)("birthday"), "dd/MM/yyyy"), dtbreg.Tables(0).Rows(0)("idcard").ToString, CType(converter.ConvertTo(stampimg, GetType(Byte())), Byte()), dtbreg.Tables(0).Rows(0)("hn").ToString, posi, Format(dtbreg.Tables(0).Rows(0)("checkin_date"), "dd/MM/yyyy"), Format(dtbreg.Tables(0).Rows(0)("checkout_date"), "dd/MM/yyyy"))
        Else
            ' This row matches the stamped branch except that the stamp column is Nothing.
            localdata.ReportReg.AddReportRegRow(CStr(dtbreg.Tables(0).Rows(0)("id")), Format(dtbreg.Tables(0).Rows(0)("price"), "0.00"), CStr(dtbreg.Tables(0).Rows(0)("id")), CStr(dtbreg.Tables(0).Rows(0)("room")), CStr(dtbreg.Tables(0).Rows(0)("sex")), dtbreg.Tables(0).Rows(0)("name").ToString.Replace("นางสาว", "").Replace("นาย", "").Replace("นาง", "").Replace("Mrs.", "").Replace("Mr.", "").Replace("Miss", ""), "", icode_r, "", "", ag, dtbreg.Tables(0).Rows(0)("address").ToString, name2, name3, Format(dtbreg.Tables(0).Rows(0)("birthday"), "dd/MM/yyyy"), dtbreg.Tables(0).Rows(0)("idcard").ToString, Nothing, dtbreg.Tables(0).Rows(0)("hn").ToString, posi, Format(dtbreg.Tables(0).Rows(0)("checkin_date"), "dd/MM/yyyy"), Format(dtbreg.Tables(0).Rows(0)("checkout_date"), "dd/MM/yyyy"))
        End If


        ' In preview mode, FrmPrint is closed and reopened before the viewer is bound, so it shows
        ' the report built from the freshly filled localdata.
        If Cin_preview = "Preview" Then
            FrmPrint.Close()
            FrmPrint.Show()
            Dim rptDoc As ReportDocument = New ReportDocument
            ' For each LocalReportReg value of 0, 1 or 2, a custom layout file under reportCr is
            ' preferred, and its demo counterpart is loaded when the file is absent. Other values
            ' leave rptDoc without a loaded layout.
            If CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 0 Then
                If File.Exists(Path_Program & "\reportCr\ReportReg.rpt") Then
                    rptDoc.Load(Path_Program & "\reportCr\ReportReg.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg.rpt")

                End If
            ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 1 Then
                If File.Exists(Path_Program & "\reportCr\ReportReg1.rpt") Then

                    rptDoc.Load(Path_Program & "\reportCr\ReportReg1.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg1.rpt")
                End If
            ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 2 Then
                If File.Exists(Path_Program & "\reportCr\ReportReg2.rpt") Then


                    rptDoc.Load(Path_Program & "\reportCr\ReportReg2.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg2.rpt")
                End If

            End If
            ' The data source must be set after Load, since it binds localdata to the layout just
            ' loaded.
            rptDoc.SetDataSource(localdata)
            FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
            FrmPrint.CrystalReportViewer1.RefreshReport()

        ElseIf FrmSettings.Print4.Text = "Printer" Then
            ' Printing happens only if the printer dialog returns True. The chosen printer and its
            ' FromPage and ToPage range from PrintSet are passed to PrintToPrinter.
            If ShowPrinter() = True Then
                If CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 0 Then
                    Dim rptDoc As ReportDocument = New ReportDocument
                    If File.Exists(Path_Program & "\reportCr\ReportReg.rpt") Then

                        rptDoc.Load(Path_Program & "\reportCr\ReportReg.rpt")
                    Else
                        rptDoc.Load(Path_Program & "\reportCr\demoReportReg.rpt")
                    End If

                    rptDoc.SetDataSource(localdata)


                    rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    ' Layouts 0 and 1 are printed on letter paper; layout 2 below uses A4.
                    rptDoc.PrintOptions.PaperSize = getPaperSize("letter", PrintSet.PrinterSettings.PrinterName)
                    ' copy_ใบลงทะเบียน sets the number of copies, and True requests collated
                    ' output.
                    rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    ' Each printed document is disposed right after printing, unlike the preview
                    ' document, which the viewer keeps as its ReportSource.
                    rptDoc.Dispose()
                ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 1 Then

                    Dim rptDoc As ReportDocument = New ReportDocument


                    If File.Exists(Path_Program & "\reportCr\ReportReg1.rpt") Then

                        rptDoc.Load(Path_Program & "\reportCr\ReportReg1.rpt")
                    Else
                        rptDoc.Load(Path_Program & "\reportCr\demoReportReg1.rpt")
                    End If

                    rptDoc.SetDataSource(localdata)


                    rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    rptDoc.PrintOptions.PaperSize = getPaperSize("letter", PrintSet.PrinterSettings.PrinterName)
                    rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rptDoc.Dispose()

                ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 2 Then

                    Dim rptDoc As ReportDocument = New ReportDocument

                    If File.Exists(Path_Program & "\reportCr\ReportReg2.rpt") Then


                        rptDoc.Load(Path_Program & "\reportCr\ReportReg2.rpt")
                    Else
                        rptDoc.Load(Path_Program & "\reportCr\demoReportReg2.rpt")
                    End If

                    rptDoc.SetDataSource(localdata)

                    rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    rptDoc.PrintOptions.PaperSize = getPaperSize("A4", PrintSet.PrinterSettings.PrinterName)

                    rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rptDoc.Dispose()

                End If


            End If
        Else

            ' When Print4.Text is neither the preview nor the Printer choice, it is used directly
            ' as the printer name with no dialog. A LocalReportReg value other than 0, 1 or 2
            ' prints nothing.
            If CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 0 Then
                Dim rptDoc As ReportDocument = New ReportDocument
                If File.Exists(Path_Program & "\reportCr\ReportReg.rpt") Then

                    rptDoc.Load(Path_Program & "\reportCr\ReportReg.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg.rpt")
                End If


                rptDoc.SetDataSource(localdata)


                rptDoc.PrintOptions.PrinterName = FrmSettings.Print4.Text
                rptDoc.PrintOptions.PaperSize = getPaperSize("letter", FrmSettings.Print4.Text)

                ' Start and end pages are passed as 0 here instead of a range picked in a dialog.
                rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, 0, 0)
                rptDoc.Dispose()

            ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 1 Then
                Dim rptDoc As ReportDocument = New ReportDocument
                If File.Exists(Path_Program & "\reportCr\ReportReg1.rpt") Then

                    rptDoc.Load(Path_Program & "\reportCr\ReportReg1.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg1.rpt")
                End If

                rptDoc.SetDataSource(localdata)

                rptDoc.PrintOptions.PrinterName = FrmSettings.Print4.Text
                rptDoc.PrintOptions.PaperSize = getPaperSize("letter", FrmSettings.Print4.Text)

                rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, 0, 0)
                rptDoc.Dispose()
            ElseIf CDbl(dta.Tables(0).Rows(0)("LocalReportReg").ToString) = 2 Then
                Dim rptDoc As ReportDocument = New ReportDocument
                If File.Exists(Path_Program & "\reportCr\ReportReg2.rpt") Then

                    rptDoc.Load(Path_Program & "\reportCr\ReportReg2.rpt")
                Else
                    rptDoc.Load(Path_Program & "\reportCr\demoReportReg2.rpt")
                End If


                rptDoc.SetDataSource(localdata)
                rptDoc.PrintOptions.PrinterName = FrmSettings.Print4.Text

                ' Layout 2 again gets A4 paper, resolved by getPaperSize against the printer named
                ' in Print4.Text.
                rptDoc.PrintOptions.PaperSize = getPaperSize("A4", FrmSettings.Print4.Text)

                rptDoc.PrintToPrinter(copy_ใบลงทะเบียน, True, 0, 0)
                rptDoc.Dispose()

            End If
        End If

    End Sub

End Module
