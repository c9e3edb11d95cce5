' Builds the data for a booking report and a coupon receipt, then hands it to Crystal Reports to
' show or print. Both methods first read a settings row through connect. They then save the login
' form's image to a file under PathF and read it back as bytes, and refill the shared localdata
' Bill_H table with that row's fields and the image. print_booking_type fills ReportBooking from
' two booking queries and shows the result in FrmPrint. Print_coupon_from_no fills ReportCupon
' from the cin table, then previews or prints it according to Cupon_preview, Cupon_แบบ and
' FrmSettings.print5.
Partial Module Print_Report

    Sub print_booking_type(ByVal booking_NO As String)
        Dim localdata2 As DataSet = connect("สีตัวบน") 'ตั้งค่า
        '////////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim imageReader As Object
        ' The image goes out to a file and back so it can be stored in the dataset as a byte
        ' array; each call overwrites the same file.
        login.ReflectionImage1.Image.Save(PathF & "ติดตั้ง") 'รูป

        ' FileMode.Open needs the file that Save just wrote to exist.
        Dim MemStream As New IO.FileStream(PathF & "ติดตั้ง", IO.FileMode.Open)
        imageReader = New IO.BinaryReader(MemStream)
        ' Reads the whole file in one call; the CInt conversion limits this to lengths that fit in
        ' an Integer.
        Dim img() As Byte = imageReader.ReadBytes(CInt(imageReader.BaseStream.Length))
        ' Closing the stream frees the file, so the next call's Save can overwrite it.
        MemStream.Close()
        '//////////////////////////////////////////////////////////////////////////////////////////////////////////
        localdata.ReportBooking.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(localdata2.Tables(0).Rows(0).Item("ที่อยู่").ToString, localdata2.Tables(0).Rows(0).Item("โทรศัพท์").ToString, localdata2.Tables(0).Rows(0).Item("แฟกซ์").ToString, localdata2.Tables(0).Rows(0).Item("เซล").ToString, localdata2.Tables(0).Rows(0).Item("Line").ToString, img)
        ' Single quotes in booking_NO are doubled so the value stays inside the SQL string
        ' literal; only row 0 of booking_k is read below, for the name and discount fields.
        Dim booking_k As DataSet = connect("SELECT booking.cin_date,booking.date_late,booking.room_type,booking.customer_name,people.customer_name as pfirst_name ,people.customer_name as pname, people.customer_name as plast_name,booking.price FROM booking INNER JOIN people ON booking.CustomerID = people.CustomerID WHERE booking_NO= " & "'" & Replace(booking_NO, "'", "''") & "'")
        Dim purchase As DataSet = connect("SELECT booking.day_diff,booking.room_price,booking.customer_full_name FROM booking WHERE booking_NO= " & "'" & Replace(booking_NO, "'", "''") & "'")

        ' Running total over all rows of purchase, carried into each report row.
        Dim totalprice As Decimal = 0
        For i = 0 To purchase.Tables(0).Rows.Count - 1
            ' Each row adds price × day_diff × price_quality; for example, 1200 × 3 × 2 adds 7200
            ' to the total.
            totalprice = totalprice + (purchase.Tables(0).Rows(i).Item("price") * purchase.Tables(0).Rows(i).Item("day_diff") * purchase.Tables(0).Rows(i).Item("price_quality"))
            ' The last argument is the running total up to and including this row, so only the
            ' last row holds the full total. The "#,##0" format writes 7200 as 7,200 with no
            ' decimals.
            localdata.ReportBooking.AddReportBookingRow(booking_NO, booking_k.Tables(0).Rows(0).Item("pname") & " " & booking_k.Tables(0).Rows(0).Item("plast_name"), Format(purchase.Tables(0).Rows(i).Item("cin_date"), "dd/MM/yyyy"), Format(purchase.Tables(0).Rows(i).Item("date_late"), "dd/MM/yyyy"), purchase.Tables(0).Rows(i).Item("price_quality"), purchase.Tables(0).Rows(i).Item("room_type"), Format(purchase.Tables(0).Rows(i).Item("price"), "#,##0"), purchase.Tables(0).Rows(i).Item("day_diff"), purchase.Tables(0).Rows(i).Item("room_price"), Format(purchase.Tables(0).Rows(i).Item("price") * purchase.Tables(0).Rows(i).Item("day_diff") * purchase.Tables(0).Rows(i).Item("price_quality"), "#,##0"), booking_k.Tables(0).Rows(0).Item("discount_type"), booking_k.Tables(0).Rows(0).Item("discount"), Format(booking_k.Tables(0).Rows(0).Item("customer_name"), "dd/MM/yyyy"), Format(purchase.Tables(0).Rows(i).Item("cin_date"), "dd/MM/yyyy"), Format(purchase.Tables(0).Rows(i).Item("date_late"), "dd/MM/yyyy"), Format(totalprice, "#,##0"))
        Next
        Dim CR As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Closing and then showing FrmPrint brings the viewer up fresh before the new report
        ' source is set.
        FrmPrint.Close()
        FrmPrint.Show()
        ' If the first report file is missing, a second report file is loaded instead.
        If IO.File.Exists(Path_Program & "โลโก้") Then
            CR.Load(Path_Program & "โลโก้")
        Else
            CR.Load(Path_Program & "โลโก้2")
        End If

        ' The whole shared dataset is bound, so the report sees Bill_H and ReportBooking as they
        ' were filled above.
        CR.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = CR
        FrmPrint.CrystalReportViewer1.RefreshReport()
    End Sub
    ''' <summary>
    ''' Nothing is shown or printed unless at least one cin row matches cin_no; the Bill_H header is
    ''' refilled either way.
    ''' </summary>
    Sub Print_coupon_from_no(ByVal cin_no As String)
        Dim localdata2 As DataSet = connect("สีตัวบน") 'ตั้งค่า
        Dim coupon As DataSet

        '////////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim imageReader As Object
        login.ReflectionImage1.Image.Save(PathF & "ติดตั้ง") 'รูป
        Dim MemStream As New IO.FileStream(PathF & "ติดตั้ง", IO.FileMode.Open)
        imageReader = New IO.BinaryReader(MemStream)
        Dim img() As Byte = imageReader.ReadBytes(CInt(imageReader.BaseStream.Length))
        MemStream.Close()

        '//////////////////////////////////////////////////////////////////////////////////////////////////////////
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(localdata2.Tables(0).Rows(0).Item("ที่อยู่").ToString, localdata2.Tables(0).Rows(0).Item("โทรศัพท์").ToString, localdata2.Tables(0).Rows(0).Item("แฟกซ์").ToString, localdata2.Tables(0).Rows(0).Item("เซล").ToString, localdata2.Tables(0).Rows(0).Item("Line").ToString, img)
        localdata.ReportCupon.Rows.Clear()
        ' Quotes are doubled here as well, to keep cin_no inside the literal.
        coupon = connect("SELECT * FROM cin WHERE cin_no= " & "'" & Replace(cin_no, "'", "''") & "'")

        For i = 0 To coupon.Tables(0).Rows.Count - 1

            ' The day column fills both date fields, and order_time is formatted as a 24-hour
            ' time.
            localdata.ReportCupon.AddReportCuponRow(Format(coupon.Tables(0).Rows(i).Item("day"), "dd/MM/yyyy"), Format(coupon.Tables(0).Rows(i).Item("day"), "dd/MM/yyyy"), Format(coupon.Tables(0).Rows(i).Item("order_time"), "HH:mm:ss"), Format(coupon.Tables(0).Rows(i).Item("cupon_credit"), "dd/MM/yyyy"), coupon.Tables(0).Rows(i).Item("room_no"), coupon.Tables(0).Rows(i).Item("customer_type"))

        Next

        connect("SELECT * FROM cin WHERE cin_no=" & "'" & Replace(cin_no, "'", "''") & "'")

        ' With no matching rows, the method ends after filling the tables and shows or prints
        ' nothing.
        If coupon.Tables(0).Rows.Count <> 0 Then

            ' In preview mode, the compiled report class chosen by Cupon_แบบ is bound and shown in
            ' FrmPrint; the other branches load report files and print straight to a printer.
            If Cupon_preview = "ตัวอย่าง" Then
                FrmPrint.Close()
                FrmPrint.Show()
                If Cupon_แบบ = "ใบเสร็จ 8 ซม." Then
                    Dim CR3 As New ReportCupon80
                    CR3.SetDataSource(localdata)
                    FrmPrint.CrystalReportViewer1.ReportSource = CR3
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                ElseIf Cupon_แบบ = "ใบเสร็จ 5.8 ซม." Then
                    Dim CR4 As New ReportCupon58
                    CR4.SetDataSource(localdata)
                    FrmPrint.CrystalReportViewer1.ReportSource = CR4
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                End If
            Else
                If FrmSettings.print5.Text = "Show Printer" Then

                    ' Printing goes ahead only when ShowPrinter returns True; otherwise nothing is
                    ' printed.
                    If ShowPrinter() = True Then
                        If Cupon_แบบ = "ใบเสร็จ 8 ซม." Then
                            Dim CR5 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                            ' Each paper width has its own report file and falls back to the same
                            ' shared file when that one is missing.
                            If IO.File.Exists(Path_Program & "โลโก้8") Then
                                CR5.Load(Path_Program & "โลโก้8")
                            Else
                                CR5.Load(Path_Program & "โลโก้2")
                            End If

                            CR5.SetDataSource(localdata)
                            CR5.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                            ' Prints copy_คูปองอาหาร collated copies over PrintSet's FromPage to
                            ' ToPage range.
                            CR5.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                            ' Disposing frees the report document once the print job has been
                            ' sent.
                            CR5.Dispose()

                        ElseIf Cupon_แบบ = "ใบเสร็จ 5.8 ซม." Then
                            Dim CR6 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                            If IO.File.Exists(Path_Program & "โลโก้58") Then
                                CR6.Load(Path_Program & "โลโก้58")
                            Else
                                CR6.Load(Path_Program & "โลโก้2")
                            End If

                            CR6.SetDataSource(localdata)
                            CR6.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                            CR6.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                            CR6.Dispose()
                        End If
                    End If
                Else
                    If Cupon_แบบ = "ใบเสร็จ 8 ซม." Then
                        Dim CR7 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        If IO.File.Exists(Path_Program & "โลโก้8") Then
                            CR7.Load(Path_Program & "โลโก้8")
                        Else
                            CR7.Load(Path_Program & "โลโก้2")
                        End If

                        CR7.SetDataSource(localdata)
                        ' Here the printer is named by the settings text, with no dialog shown.
                        CR7.PrintOptions.PrinterName = FrmSettings.print5.Text
                        ' The page range still comes from PrintSet, even though this branch shows
                        ' no dialog.
                        CR7.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                        CR7.Dispose()

                    ElseIf Cupon_แบบ = "ใบเสร็จ 5.8 ซม." Then
                        Dim CR8 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        If IO.File.Exists(Path_Program & "โลโก้58") Then
                            CR8.Load(Path_Program & "โลโก้58")
                        Else
                            CR8.Load(Path_Program & "โลโก้2")
                        End If

                        CR8.SetDataSource(localdata)
                        CR8.PrintOptions.PrinterName = FrmSettings.print5.Text
                        CR8.PrintToPrinter(copy_คูปองอาหาร, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                        CR8.Dispose()
                    End If
                End If
            End If
        End If

    End Sub
End Module
