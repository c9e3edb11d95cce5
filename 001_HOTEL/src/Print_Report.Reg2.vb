' Builds and outputs the second registration report for one REGISTRATION Id. It loads the booking
' joined with VEHICLE and picks the settings row in effect on the booking date. It also loads the
' company header, the login image bytes and the bank account for the car-code type. It refills the
' shared localdata tables from these, then binds a ReportReg2 to them. Finally it either previews
' the report in FrmPrint or sends it to a printer.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Module Print_Report


    Public Sub Print_Reg2(ByVal id As String, ByVal preview As Boolean)
        preview = True
        ' The Id is quoted with embedded quotes doubled; when no row matches, nothing is printed.
        Dim ds_reg As DataSet = connect("select * from REGISTRATION,VEHICLE where REGISTRATION.Id='" & Replace(id, "'", "''") & "'")
        If ds_reg.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        Dim objBinReader As Object
        Dim objLargeByte() As Byte
        Dim mystream As System.IO.FileStream
        Dim cd As String = ""
        Dim cy As String = ""


        ' Descending order makes row 0 the latest settings row starting on or before BookDate:
        ' with StartDates 01/01 and 01/06 and BookDate 15/03, the 01/01 row wins; with no match cd
        ' and cy stay empty.
        Dim search As DataSet = connect("select InsureLong,Normal from tbSystem where StartDate<='" & ds_reg.Tables(0).Rows(0)("BookDate") & "' order by StartDate Desc")
        If search.Tables(0).Rows.Count <> 0 Then
            cd = Format(search.Tables(0).Rows(0)("Normal"), "dd")
            cy = Format(search.Tables(0).Rows(0)("InsureLong"), "dd/MM/yyyy")
        End If
        Dim tb_com As DataSet = connect("select * from tbCom")

        ' The image is written to a file and read back so its bytes can go into the Bill_H row's
        ' image column.
        login.ReflectionImage1.Image.Save(PathF & "m" & ".jpg")
        mystream = New System.IO.FileStream(PathF & "m" & ".jpg", System.IO.FileMode.Open)
        objBinReader = New System.IO.BinaryReader(mystream)
        objLargeByte = objBinReader.ReadBytes(CInt(objBinReader.BaseStream.Length))
        mystream.Close()


        ' Both tables are cleared first so the report shows only this registration and one company
        ' header.
        localdata.ReportReg.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(tb_com.Tables(0).Rows(0)("Id").ToString(), tb_com.Tables(0).Rows(0)("NameCom").ToString(), tb_com.Tables(0).Rows(0)("TaxNo").ToString(), tb_com.Tables(0).Rows(0)("Tel").ToString(), tb_com.Tables(0).Rows(0)("Fax").ToString(), objLargeByte)

        Dim ownerage As String = ""
        ' This default label stays when there is no account row or its BankName is empty.
        Dim bankname As String = "เลขที่บัญชี"
        Dim Acc_no As DataSet = connect("Select * from tbAcc_no where Type_CarCode ='" & Replace(ds_reg.Tables(0).Rows(0)("CarCodeType").ToString, "'", "''") & "'")

        If Acc_no.Tables(0).Rows.Count <> 0 Then
            ownerage = Acc_no.Tables(0).Rows(0)("Acc_no").ToString
            If Acc_no.Tables(0).Rows(0)("BankName").ToString <> "" Then
                bankname = Acc_no.Tables(0).Rows(0)("BankName").ToString
            End If


        End If

        ' Only the first joined row is used.
        localdata.ReportReg.AddReportRegRow(ds_reg.Tables(0).Rows(0)("BookDate"), Format(ds_reg.Tables(0).Rows(0)("Cost6"), "dd"), ds_reg.Tables(0).Rows(0)("BookDate"), ds_reg.Tables(0).Rows(0)("StartDate"), ds_reg.Tables(0).Rows(0)("ExpDate"), ds_reg.Tables(0).Rows(0)("PolicyNo"), "", bankname, "", "", ownerage, ds_reg.Tables(0).Rows(0)("CarNo").ToString(), cd, Format(ds_reg.Tables(0).Rows(0)("Cost9"), "dd/MM/yyyy"), cy, "", Nothing, ds_reg.Tables(0).Rows(0)("CarCodeType").ToString(), "", "", "")

        ' Preview happens when inv_preview holds this literal; otherwise print6 either asks for a
        ' dialog-chosen printer or is itself the printer name.
        If inv_preview = "พิมพ์หน้าจอ" Then
            ' Closing before showing reopens the viewer form for the new report.
            FrmPrint.Close()

            FrmPrint.Show()
            Dim rpt As New ReportReg2
            rpt.SetDataSource(localdata)
            FrmPrint.CrystalReportViewer1.ReportSource = rpt
            FrmPrint.CrystalReportViewer1.RefreshReport()

        ElseIf FrmSettings.print6.Text = "พิมพ์ผ่านเครื่อง" Then
            If ShowPrinter() = True Then

                'ถ้าพิมพ์ผ่านเครื่อง....
                Dim rpt As New ReportReg2
                rpt.SetDataSource(localdata)
                rpt.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName

                rpt.PrintOptions.PaperSize = getPaperSize("ใบฝากเก็บ", PrintSet.PrinterSettings.PrinterName)
                ' The copy count comes from copy_ใบฝากเก็บ, with collation on and the page range
                ' taken from the dialog.
                rpt.PrintToPrinter(copy_ใบฝากเก็บ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                rpt.Dispose()

            End If
        Else

            Dim rpt As New ReportReg2
            rpt.SetDataSource(localdata)
            rpt.PrintOptions.PrinterName = FrmSettings.print6.Text

            rpt.PrintOptions.PaperSize = getPaperSize("ใบฝากเก็บ", FrmSettings.print6.Text)
            ' A 0 to 0 page range prints every page.
            rpt.PrintToPrinter(copy_ใบฝากเก็บ, True, 0, 0)
            rpt.Dispose()
        End If
    End Sub




End Module
