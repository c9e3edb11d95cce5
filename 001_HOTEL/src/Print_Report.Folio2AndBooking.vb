' Builds and shows two Crystal Reports printouts: a folio bill selected by bill number and a
' booking confirmation selected by booking number. Each routine saves the login form's image to a
' file, reads the bytes back, and stores them in localdata.Bill_H with company fields from the
' first row of the B_name.hof query. It then clears one report table in localdata and refills it
' from queries run through connect. Last, it closes and reshows FrmPrint, loads an .rpt file from
' Path_Program or its report subfolder, binds all of localdata to it and refreshes the viewer.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Module Print_Report

    ''' <summary>
    ''' Fills ReportFolio2 with one row per bill line for CIN_NO and shows the folio report. A bill
    ''' with no lines still opens the report, with only the header row.
    ''' </summary>
    Public Sub PrintFolio2(ByVal CIN_NO As String)
        Dim PICTURE_MEMBER As Byte()
        ' Row 0 of this result supplies the company fields and the VAT rate, so an empty result
        ' fails here.
        Dim ds As DataSet = connect(B_name.hof)
        Dim ds1 As DataSet
        Dim crystal_report As ReportDocument
        Dim FS As FileStream

        'บริษัท
        login.ReflectionImage1.Image.Save(PathF & B_name.p1)

        ' The image goes through the disk because Bill_H needs it as a byte array. The whole file
        ' is read in one call.
        FS = New FileStream(PathF & B_name.p1, FileMode.Open)
        Dim br = (New BinaryReader(FS))
        PICTURE_MEMBER = br.ReadBytes(CInt(br.BaseStream.Length))
        FS.Close()
        ' Clearing first leaves exactly one header row for the report.
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(ds.Tables(0).Rows(0).Item(B_name.enp1).ToString, _
                                          ds.Tables(0).Rows(0).Item(B_name.enp2).ToString, _
                                          ds.Tables(0).Rows(0).Item(B_name.enp3).ToString, _
                                          ds.Tables(0).Rows(0).Item(B_name.fax).ToString, _
                                          ds.Tables(0).Rows(0).Item(B_name.tax_no).ToString, PICTURE_MEMBER)
        'ข้อมูลห้อง 
        localdata.ReportFolio2.Rows.Clear()
        ' The left join yields each bill line once, with its Bill_Folio_D description, ordered by
        ' id. Continuation rows must follow the line they extend. Quotes are doubled so the bill
        ' number stays inside the string literal.
        ds1 = connect("select bill.*,bill_F.description from Bill_Folio Bill left outer join Bill_Folio_D Bill_f on bill.bill_no=bill_f.bill_no and bill.id=bill_f.id where bill.bill_no='" & Replace(CIN_NO, "'", "''") & "' order by bill.id asc")

        ' No counts only main lines, so continuation rows get no sequence number.
        Dim No As Integer = 0
        Dim No_distance As String = ""
        Dim NumOrder As String = ""
        Dim Type_Remark As String = ""
        Dim ID As String = ""
        Dim Type As String = ""
        Dim room As String = ""
        Dim Night As String = ""
        Dim Total As Decimal = 0
        Dim VatRate As Decimal = ds.Tables(0).Rows(0).Item(B_name.vatRate)
        Dim VatSum As Decimal = 0
        Dim Net As Decimal = 0

        For row As Integer = 0 To ds1.Tables(0).Rows.Count - 1
            ' An empty Room marks a continuation row. It adds no report row and does not change
            ' the totals. A main row must already have been added, or the index below is -1.
            If ds1.Tables(0).Rows(row).Item("Room") = "" Then
                No_distance = ""
                NumOrder = ""
                Type_Remark = ""
                ID = ""
                Type = ""
                room = ""
                Night = ""

                ' Column 5 is the ROOMS argument, the sixth one passed to AddReportFolio2Row. The
                ' new text is joined to it with a comma, so "A" then "B" gives "A, B".
                localdata.ReportFolio2.Rows(localdata.ReportFolio2.Rows.Count - 1).Item(5) = localdata.ReportFolio2.Rows(localdata.ReportFolio2.Rows.Count - 1).Item(5) & ", " & ds1.Tables(0).Rows(row).Item("ROOMS")
            Else

                No = No + 1
                No_distance = No
                NumOrder = ds1.Tables(0).Rows(row).Item("id")
                Type_Remark = ds1.Tables(0).Rows(row).Item("Room")
                ID = ds1.Tables(0).Rows(row).Item("bill_no")
                Type = ds1.Tables(0).Rows(row).Item("VO_no")
                room = ds1.Tables(0).Rows(row).Item("soi")
                Night = ds1.Tables(0).Rows(row).Item("amount")
                ' Total is a running sum, so each row shows the totals up to that line and the
                ' last row holds the whole bill.
                Total = Total + CDec(ds1.Tables(0).Rows(row).Item("amount"))
                ' Takes the VAT out of a VAT-inclusive total. With Total 1070 and rate 7,
                ' 1070*100/107 = 1000, so VatSum is 70 and Net is 1000. Going through Format
                ' rounds VatSum to two decimals.
                VatSum = Format(Total - (Total * 100 / (100 + VatRate)), "#,###.00")
                Net = Total - VatSum
                localdata.ReportFolio2.AddReportFolio2Row(ds1.Tables(0).Rows(row).Item("sidfolio"), _
                                                          ds1.Tables(0).Rows(row).Item("folioitem"), _
                                                          ds1.Tables(0).Rows(row).Item("arrival"), _
                                                          No_distance, NumOrder, ds1.Tables(0).Rows(row).Item("ROOMS"), _
                                                          Type_Remark, ID, Type, room, Night, Format(Total, "#,##0.00"), CIN_NO, VatRate, Format(VatSum, "#,##0.00"), Format(Net, "#,##0.00"), DecimalToText_TH.ThaiBahtText(Total))

            End If
        Next

        crystal_report = New ReportDocument
        ' Closes any open print window before it is shown again with the new report.
        FrmPrint.Close()
        FrmPrint.Show()
        ' The report file is looked for directly under Path_Program first and then in its report
        ' subfolder.
        If IO.File.Exists(Path_Program & report_folio.report2) Then
            crystal_report.Load(Path_Program & report_folio.report2)
        Else
            crystal_report.Load(Path_Program & "\report\" & report_folio.report2)
        End If
        ' Binding the whole dataset gives the report both the Bill_H header and the ReportFolio2
        ' lines.
        crystal_report.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = crystal_report
        FrmPrint.CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Fills ReportBooking with the room list lines and then the Booking_cut lines for booking_NO,
    ''' and shows the booking report.
    ''' </summary>
    Sub print_booking(ByVal booking_NO As String)
        Dim PICTURE_MEMBER As Byte()
        Dim ds As DataSet = connect(B_name.hof)
        Dim ds1, ds_D, ds_B As DataSet
        Dim crystal_report As ReportDocument
        Dim FS As FileStream

        'บริษัท
        login.ReflectionImage1.Image.Save(PathF & B_name.p1)
        FS = New FileStream(PathF & B_name.p1, FileMode.Open)
        Dim br = (New BinaryReader(FS))
        PICTURE_MEMBER = br.ReadBytes(CInt(br.BaseStream.Length))
        FS.Close()

        localdata.ReportBooking.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(ds.Tables(0).Rows(0).Item(B_name.enp1).ToString, _
                                            ds.Tables(0).Rows(0).Item(B_name.enp2).ToString, _
                                            ds.Tables(0).Rows(0).Item(B_name.enp3).ToString, _
                                            ds.Tables(0).Rows(0).Item(B_name.fax).ToString, _
                                            ds.Tables(0).Rows(0).Item(B_name.tax_no).ToString, PICTURE_MEMBER)

        ' Rows are selected for exactly this booking number. Only row 0 is used for the
        ' customer fields, so at least one match is required.
        ds1 = connect("select H.* from Booking_H H left join Booking_D S on H.No=S.BookingNo where H.No = '" & Replace(booking_NO, "'", "''") & "' order by No")

        ' Each room list row becomes one report line, ordered by start date.
        ds_D = connect("select * from booking_RoomList where BookingNo = '" & Replace(booking_NO, "'", "''") & "' order by startdate")
        ds_B = connect("select * from Booking_cut where No = '" & Replace(booking_NO, "'", "''") & "' order by no")


        ' The same total runs through both loops, so every line carries the sum so far and the
        ' last line holds the grand total.
        Dim total As Decimal = 0


        'รายการบอร์กกิ้ง
        For row As Integer = 0 To ds_D.Tables(0).Rows.Count - 1
            ' A line costs price times rooms times nights, so 1,200 × 2 × 3 adds 7,200.
            total = total + (ds_D.Tables(0).Rows(row).Item("Room_price") * ds_D.Tables(0).Rows(row).Item("number") * ds_D.Tables(0).Rows(row).Item("Night"))

            ' The customer name, First, last and dep_date come from row 0 of ds1 on every line.
            ' Company and Name are joined with a space. The start and end dates are passed twice,
            ' in two different argument positions.
            localdata.ReportBooking.AddReportBookingRow(booking_NO, ds1.Tables(0).Rows(0).Item("company") & " " & ds1.Tables(0).Rows(0).Item("Name"), _
                                                        Format(ds_D.Tables(0).Rows(row).Item("StartDate"), "yyyy-MM-dd"), Format(ds_D.Tables(0).Rows(row).Item("EndDate"), "yyyy-MM-dd"), ds_D.Tables(0).Rows(row).Item("Night"), ds_D.Tables(0).Rows(row).Item("RoomName"), _
                                                        Format(ds_D.Tables(0).Rows(row).Item("Room_price"), "#,##0.00"), ds_D.Tables(0).Rows(row).Item("number"), ds_D.Tables(0).Rows(row).Item("RoomNumber"),
                                                       Format((ds_D.Tables(0).Rows(row).Item("Room_price") * ds_D.Tables(0).Rows(row).Item("number") * ds_D.Tables(0).Rows(row).Item("Night")), "#,##0.00"), ds1.Tables(0).Rows(0).Item("First"), _
                                                       ds1.Tables(0).Rows(0).Item("last"), Format(ds1.Tables(0).Rows(0).Item("dep_date"), "yyyy-MM-dd"), Format(ds_D.Tables(0).Rows(row).Item("StartDate"), "yyyy-MM-dd"), Format(ds_D.Tables(0).Rows(row).Item("EndDate"), "yyyy-MM-dd"), Format(total, "#,##0.00"))
        Next

        'รายการแครอ
        For row As Integer = 0 To ds_B.Tables(0).Rows.Count - 1

            ' These lines are priced as amount times room_price with no night factor, so 2 × 500
            ' adds 1,000.
            total = total + (ds_B.Tables(0).Rows(row).Item("amount") * ds_B.Tables(0).Rows(row).Item("room_price"))

            ' The date, nights and room number arguments are left empty. bookingRoomId fills the
            ' position that holds RoomName in the room list loop.
            localdata.ReportBooking.AddReportBookingRow(booking_NO, ds1.Tables(0).Rows(0).Item("company") & " " & ds1.Tables(0).Rows(0).Item("Name"), _
                                                        "", "", "", ds_B.Tables(0).Rows(row).Item("bookingRoomId"), _
                                                        Format(ds_B.Tables(0).Rows(row).Item("room_price"), "#,##0.00"), ds_B.Tables(0).Rows(row).Item("amount"), "",
                                                       Format(ds_B.Tables(0).Rows(row).Item("amount") * ds_B.Tables(0).Rows(row).Item("room_price"), "#,##0.00"), ds1.Tables(0).Rows(0).Item("First"), _
                                                       ds1.Tables(0).Rows(0).Item("last"), Format(ds1.Tables(0).Rows(0).Item("dep_date"), "yyyy-MM-dd"), "", "", Format(total, "#,##0.00"))
        Next

        crystal_report = New ReportDocument
        FrmPrint.Close()
        FrmPrint.Show()
        ' The report file name is fixed here, and it is looked for in the same two places as the
        ' folio report.
        If IO.File.Exists(Path_Program & "report_booking.rpt") Then
            crystal_report.Load(Path_Program & "report_booking.rpt")
        Else
            crystal_report.Load(Path_Program & "\report\report_booking.rpt")
        End If
        crystal_report.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = crystal_report
        FrmPrint.CrystalReportViewer1.RefreshReport()
    End Sub
End Module
