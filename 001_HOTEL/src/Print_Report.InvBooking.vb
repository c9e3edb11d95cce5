' Builds the booking invoice for one booking number and shows it in the print form's Crystal
' Reports viewer. It fills the shared localdata dataset with one company header row (including the
' login logo image as bytes) and one row per room line and extra charge, then binds that dataset
' to a report layout. Each row repeats the customer and advance-payment fields and carries the
' running total reached so far.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Partial Module Print_Report

    Public Sub print_inv_booking(ByVal booking_NO As String)

        ' Only the first USER_H row is used, so the table needs at least one row or the indexing
        ' below throws.
        Dim mydatainv_H As DataSet = connect("Select u_name,u_address,u_contact,u_email,u_web from USER_H")
        ' The logo is written to a bitmap file and read back in full, so the Bill_H row can store
        ' it as a byte array.
        login.ReflectionImage1.Image.Save(PathF & "c.bmp")
        Dim fs As FileStream
        fs = New FileStream(PathF & "c.bmp", FileMode.Open)
        Dim r As BinaryReader = New BinaryReader(fs)
        Dim Img As Byte()
        Img = r.ReadBytes(CInt(r.BaseStream.Length))
        fs.Close()
        ' Both tables are cleared first, so printing again does not add rows to those of an
        ' earlier invoice.
        localdata.ReportBookingINV.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(mydatainv_H.Tables(0).Rows(0).Item("u_name").ToString, mydatainv_H.Tables(0).Rows(0).Item("u_address").ToString, mydatainv_H.Tables(0).Rows(0).Item("u_contact").ToString, mydatainv_H.Tables(0).Rows(0).Item("u_email").ToString, mydatainv_H.Tables(0).Rows(0).Item("u_web").ToString, Img)
        ' Doubling single quotes keeps the booking number inside the quoted literal in each of the
        ' four queries that use it.
        Dim safeNo As String = Replace(booking_NO, "'", "''")
        ' Every row below reads row 0 of this customer query and of the ADVANC query, so each row
        ' repeats them. The booking needs one of each, or the loops throw once they run.
        Dim mydata As DataSet = connect("select c_name,Approvedby,GRPCD,UNA,CH,monthly from CUSTOMER_H where b_no='" & safeNo & "'")

        Dim mydataSumBook As DataSet = connect("SELECT dbo.SELLREC.*, dbo.SELLMAS.* FROM dbo.SELLMAS INNER JOIN dbo.SELLREC ON dbo.SELLMAS.DOC_NO = dbo.SELLREC.DOCMAS_NO where DOC_NO='" & safeNo & "'")

        Dim mydataExtraL As DataSet = connect("SELECT dbo.EXTRACHARG.* FROM dbo.EXTRACHARG where EXTRAC_NO='" & safeNo & "'")

        Dim mydataAdvc As DataSet = connect("SELECT * from ADVANC where DOC_NO='" & safeNo & "'")
        Dim Sum As Decimal = 0
        For i = 0 To mydataSumBook.Tables(0).Rows.Count - 1
            ' Room lines add rooms times nights-or-units times price. For ROOMN 2, ROOMT 3 and
            ' PRICE 100, this adds 600. The row's total column shows Sum after this line, so the
            ' last row holds the grand total. ADNO 7 formats as 007, and the balance column is Sum
            ' minus monthly.
            Sum = Sum + (mydataSumBook.Tables(0).Rows(i).Item("ROOMN") * mydataSumBook.Tables(0).Rows(i).Item("ROOMT") * mydataSumBook.Tables(0).Rows(i).Item("PRICE"))
            localdata.ReportBookingINV.AddReportBookingINVRow(booking_NO, mydata.Tables(0).Rows(0).Item("c_name") & ":" & mydata.Tables(0).Rows(0).Item("Approvedby"), Format(mydataSumBook.Tables(0).Rows(i).Item("RINDAT"), "dd/MM/yy"), Format(mydataSumBook.Tables(0).Rows(i).Item("ROUTDAT"), "dd/MM/yy"), mydataSumBook.Tables(0).Rows(i).Item("PRICE"), mydataSumBook.Tables(0).Rows(i).Item("ROOMTNAM"), Format(mydataSumBook.Tables(0).Rows(i).Item("ROOMN"), "#0"), mydataSumBook.Tables(0).Rows(i).Item("ROOMT"), mydataSumBook.Tables(0).Rows(i).Item("discount"), Format(mydataSumBook.Tables(0).Rows(i).Item("ROOMN") * mydataSumBook.Tables(0).Rows(i).Item("ROOMT") * mydataSumBook.Tables(0).Rows(i).Item("PRICE"), "#0"), mydata.Tables(0).Rows(0).Item("GRPCD"), mydata.Tables(0).Rows(0).Item("UNA"), Format(mydata.Tables(0).Rows(0).Item("CH"), "dd/MM/yy"), Format(mydataSumBook.Tables(0).Rows(i).Item("RINDAT"), "dd/MM/yy"), Format(mydataSumBook.Tables(0).Rows(i).Item("ROUTDAT"), "dd/MM/yy"), Format(Sum, "#0"), Format(mydataAdvc.Tables(0).Rows(0).Item("ADDATE"), "dd/MM/yy"), mydataAdvc.Tables(0).Rows(0).Item("AMOUNT"), mydataAdvc.Tables(0).Rows(0).Item("CNO"), mydataAdvc.Tables(0).Rows(0).Item("REFNO"), mydataAdvc.Tables(0).Rows(0).Item("PAYTYPE"), mydataAdvc.Tables(0).Rows(0).Item("BANKNAME"), mydataAdvc.Tables(0).Rows(0).Item("CHQNO"), mydataAdvc.Tables(0).Rows(0).Item("paysts"), mydataAdvc.Tables(0).Rows(0).Item("ADUSER"), mydataAdvc.Tables(0).Rows(0).Item("ADNOTE"), mydataAdvc.Tables(0).Rows(0).Item("BRANCH"), Format(mydataAdvc.Tables(0).Rows(0).Item("CHQDATE"), "dd/MM/yy"), mydataAdvc.Tables(0).Rows(0).Item("ACCNO"), Format(CInt(mydataAdvc.Tables(0).Rows(0).Item("ADNO")), "00#"), Format(mydata.Tables(0).Rows(0).Item("monthly"), "#0"), Format(Sum - (mydata.Tables(0).Rows(0).Item("monthly")), "#0"), mydataAdvc.Tables(0).Rows(0).Item("bilNote"))
        Next

        ' Extra charges come after the room lines and keep adding to the same Sum. For example,
        ' EXQT 4 and EXAMT 25 add 100. Their date, price and discount columns are filled with "-"
        ' or empty text.
        For j = 0 To mydataExtraL.Tables(0).Rows.Count - 1
            Sum = Sum + (mydataExtraL.Tables(0).Rows(j).Item("EXQT") * mydataExtraL.Tables(0).Rows(j).Item("EXAMT"))
            localdata.ReportBookingINV.AddReportBookingINVRow(booking_NO, mydata.Tables(0).Rows(0).Item("c_name") & ":" & mydata.Tables(0).Rows(0).Item("Approvedby"), "-", "-", "", mydataExtraL.Tables(0).Rows(j).Item("EXNO"), Format(mydataExtraL.Tables(0).Rows(j).Item("EXAMT"), "#0"), mydataExtraL.Tables(0).Rows(j).Item("EXQT"), "", Format(mydataExtraL.Tables(0).Rows(j).Item("EXQT") * mydataExtraL.Tables(0).Rows(j).Item("EXAMT"), "#0"), mydata.Tables(0).Rows(0).Item("GRPCD"), mydata.Tables(0).Rows(0).Item("UNA"), Format(mydata.Tables(0).Rows(0).Item("CH"), "dd/MM/yy"), "-", "-", Format(Sum, "#0"), Format(mydataAdvc.Tables(0).Rows(0).Item("ADDATE"), "dd/MM/yy"), mydataAdvc.Tables(0).Rows(0).Item("AMOUNT"), mydataAdvc.Tables(0).Rows(0).Item("CNO"), mydataAdvc.Tables(0).Rows(0).Item("REFNO"), mydataAdvc.Tables(0).Rows(0).Item("PAYTYPE"), mydataAdvc.Tables(0).Rows(0).Item("BANKNAME"), mydataAdvc.Tables(0).Rows(0).Item("CHQNO"), mydataAdvc.Tables(0).Rows(0).Item("paysts"), mydataAdvc.Tables(0).Rows(0).Item("ADUSER"), mydataAdvc.Tables(0).Rows(0).Item("ADNOTE"), mydataAdvc.Tables(0).Rows(0).Item("BRANCH"), Format(mydataAdvc.Tables(0).Rows(0).Item("CHQDATE"), "dd/MM/yy"), mydataAdvc.Tables(0).Rows(0).Item("ACCNO"), Format(CInt(mydataAdvc.Tables(0).Rows(0).Item("ADNO")), "00#"), Format(mydata.Tables(0).Rows(0).Item("monthly"), "#0"), Format(Sum - (mydata.Tables(0).Rows(0).Item("monthly")), "#0"), mydataAdvc.Tables(0).Rows(0).Item("bilNote"))
        Next

        Dim rptDocument As ReportDocument = New ReportDocument
        ' Closing before showing makes the form open again, not just stay in front with its last
        ' report.
        FrmPrint.Close()
        FrmPrint.Show()
        ' A BookingINV.rpt layout in the program folder takes precedence. Otherwise the
        ' BookingINVDef.rpt layout is loaded.
        If File.Exists(Path_Program & "BookingINV.rpt") Then
            rptDocument.Load(Path_Program & "BookingINV.rpt")
        Else
            rptDocument.Load(Path_Program & "BookingINVDef.rpt")
        End If
        ' The report reads the two tables filled above from localdata.
        rptDocument.SetDataSource(localdata)

        FrmPrint.CrystalReportViewer1.ReportSource = rptDocument

        ' Refreshing makes the viewer draw the report with the new data source.
        FrmPrint.CrystalReportViewer1.RefreshReport()
    End Sub

End Module
