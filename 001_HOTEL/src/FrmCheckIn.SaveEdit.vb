' Saves an edited check-in invoice. It first checks that the invoice still belongs to the current
' work session and that no unpaid amount is pending, then deletes the invoice's old detail,
' payment and document rows and re-inserts them from the form's grids. Room rows in Grid1 write
' History1 lines, payments, room status and one CupponREP row per covered day, and Grid2 rows
' write service lines and their payments. An INVOICE header, booking status, optional discount
' payments under a second number, printing and a deposit slip follow, and the form then reloads
' the bill. SqlText escapes every text value placed into the SQL strings.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "SAVE_EDIT"
    Sub SAVE_EDIT()
        ' Reads the invoice's current lines only to check ownership. The invoice must already have
        ' at least one SHOWHISTORY row, because Rows(0) is read directly.
        Dim showcustomer As DataSet = connect("SELECT * FROM SHOWHISTORY WHERE invoicenumber='" & SqlText(EDIT_ID) & "'")
        ' A different works value means another session now holds this invoice, so the form closes
        ' without writing anything.
        If WORK_ID <> showcustomer.Tables(0).Rows(0)("works") Then
            MessageBox.Show("Off Line ! User ออกให้ใบเสร็จถูกต้อง " & EDIT_ID, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' Any nonzero Tpay stops the save and closes the form, so only a zero amount reaches the
        ' confirmation prompt.
        If Not CDec(Tpay.Text) = 0 Then
            MessageBox.Show("กรุณายืนยันการจ่ายเงิน กด OK", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        If MessageBox.Show("คุณเช็คลูกค้าเข้าพัก ใช่หรือไม่ ?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            ' The payment dialog takes the total and returns the cash and credit split into Tcash
            ' and Tdebt. Later Insert_Pay calls read those boxes. If ISOK is false, Button7 is
            ' re-enabled and nothing is saved.
            If CDec(Tpay.Text) > 0 Then
                FormConfirmPay.PTOTAl = CDec(Tpay.Text)
                FormConfirmPay.ShowDialog()
                Tcash.Text = FormConfirmPay.PCASH
                Tdebt.Text = FormConfirmPay.PCREDIT
                If Not FormConfirmPay.ISOK Then
                    Button7.Enabled = True
                    Exit Sub
                End If

            End If


            ' A filled TCusID means the customer already exists and is edited in place. Otherwise
            ' SAVE_CUST creates one and returns the ID that every later insert uses.
            Dim CUSTOMER_ID As String = ""
            If Not TCusID.Text = "" Then
                EDIT_CUST()
                CUSTOMER_ID = TCusID.Text

            Else
                CUSTOMER_ID = SAVE_CUST()
            End If

            ' Each old line of the invoice is deleted one by one before the grids are written
            ' back. This keeps a repeated save from duplicating History lines.
            Dim dbread As DataSet = connect("SELECT * FROM SHOWHISTORY WHERE invoicenumber='" & SqlText(EDIT_ID) & "'")

            For percus As Integer = 0 To dbread.Tables(0).Rows.Count - 1
                ' This delete matches stid and productid from each row read, within this invoice only.
                connect("DELETE FROM SHOWHISTORY WHERE stid='" & SqlText(dbread.Tables(0).Rows(percus)("stid")) & "' AND productid='" & SqlText(dbread.Tables(0).Rows(percus)("productid")) & "' AND invoicenumber='" & SqlText(EDIT_ID) & "'")

            Next

            '********************************หน้าอินVOUCHER********************************
            Dim peanService As New Date
            ' One timestamp is taken here and passed to every Insert_Pay call, so all payment rows
            ' from this save share the same time.
            peanService = Date.Now
            Dim showID As New Integer
            ' showID is the starting id for grid rows with no stored id in column 17. For example,
            ' if get_id returns 500, the first two such rows get 500 and 501.
            showID = get_id("SELECT [unique] FROM History1", "CD")
            ' Clears this document's number, document and payment rows. The delete on sir_pay must
            ' run before the update below, or it would also remove the row that the update just
            ' tied to this invoice.
            connect("DELETE FROM documentnumber WHERE invoicenumber LIKE '" & SqlText(TdocNum.Text) & "-%'")
            connect("DELETE FROM document WHERE invoicenumber='" & SqlText(TdocNum.Text) & "'")
            connect("DELETE FROM sir_pay WHERE invoicenumber='" & SqlText(TdocNum.Text) & "'")
            ' Rebinds the pending payment row identified by tmp_no to this invoice and customer.
            connect("UPDATE sir_pay SET invoicenumber='" & SqlText(TdocNum.Text) & "',cus_id='" & SqlText(CUSTOMER_ID) & "' WHERE sir_pay='" & SqlText(tmp_no) & "'")

            '*****************ส่วนที่ลูกค้าจ่าย*****************
            Dim discount As Decimal = 0
            ' Builds a comma list with a trailing comma, for example "101,102,". It is stored in
            ' the INVOICE header.
            Dim str_room As String = ""

            For percus As Integer = 0 To TselectRoom.Items.Count - 1
                str_room = str_room & TselectRoom.Items(percus) & ","
            Next

            Dim SIR_PAY As String
            ' A single payment number groups every Insert_Pay call in the two grid loops, and it
            ' is the one printed later.
            SIR_PAY = GetSIR_PAY()
            Dim sql As String = ""
            '*********************************FLEXGRID********************************

            For percus As Integer = 1 To Grid1.Rows.Count - 1
                ' Rows marked CAR only get their existing History1 price rewritten. The price is
                ' column 12 plus column 14 plus column 11, for example 1000 + 500 + 100 = 1600.
                If CStr(Grid1(percus, 6)) = "CAR" Then
                    sql = "UPDATE History1 SET "
                    sql = sql & "price=" & CStr(CDec(Grid1(percus, 12)) + CDec(Grid1(percus, 14)) + CDec(Grid1(percus, 11)))
                    sql = sql & " WHERE [unique]=" & CInt(Grid1(percus, 17))

                    connect(sql)
                Else

                    ' The first row with an empty column 1 ends the loop (Exit For below), so rows
                    ' after a blank row are ignored.
                    If Not CStr(Grid1(percus, 1)) = "" Then
                        Dim SEND_Sir_Pay As String
                        SEND_Sir_Pay = ""
                        ' A checked column 15 fills SendSir_pay; otherwise it is stored empty.
                        If Grid1(percus, 15) = True Then
                            SEND_Sir_Pay = "สำเร็จ"
                        End If
                        Dim FOT As String = ""
                        ' A column 7 value of zero or less marks the row in Free_View.
                        If CDec(Grid1(percus, 7)) <= 0 Then
                            FOT = "ฟรี"
                        End If

                        ' Rows that already have an id keep it, so they are inserted again under
                        ' the same [unique]. Only new rows use showID and advance it.
                        Dim row_id As Integer = showID
                        If Not CStr(Grid1(percus, 17)) = "" Then
                            row_id = CInt(Grid1(percus, 17))
                        Else
                            showID = showID + 1
                        End If

                        ' Power_set receives the room from column 2 with "IN" and a note carrying
                        ' the document number.
                        Power_set(CStr(Grid1(percus, 2)), "IN", "", "Check In " & TdocNum.Text)
                        ' discount collects column 11 across room rows. It feeds the INVOICE
                        ' totals and the discount payment block.
                        discount = discount + CDec(Grid1(percus, 11))

                        ' TERM_Confirm is always written as 0. price uses the same three-column
                        ' sum as the CAR branch.
                        sql = "INSERT INTO History1 "
                        sql = sql & "("
                        sql = sql & "[unique]"
                        sql = sql & ",site"
                        sql = sql & ",Stid"
                        sql = sql & ",productid"
                        sql = sql & ",Start_time"
                        sql = sql & ",End_time"
                        sql = sql & ",SendSir_pay"
                        sql = sql & ",TERM_Value"
                        sql = sql & ",TERM_Value_dd"
                        sql = sql & ",TERM_Payed"
                        sql = sql & ",TERM_Pay"
                        sql = sql & ",TERM_Confirm,price,Name_cus,Free_View,VAT"
                        sql = sql & ")"
                        sql = sql & " VALUES ("
                        sql = sql & " " & row_id
                        sql = sql & ",'" & SqlText(TdocNum.Text) & "'"
                        sql = sql & ",'" & SqlText(Grid1(percus, 2)) & "'"
                        sql = sql & ",'" & SqlText(Grid1(percus, 3)) & "'"
                        sql = sql & ",'" & SqlText(Grid1(percus, 4)) & "'"
                        sql = sql & ",'" & SqlText(Grid1(percus, 5)) & "'"
                        sql = sql & ",'" & SEND_Sir_Pay & "'"
                        sql = sql & "," & CDec(Grid1(percus, 7))
                        sql = sql & "," & CDec(Grid1(percus, 8))
                        sql = sql & "," & CDec(Grid1(percus, 9))
                        sql = sql & "," & CDec(Grid1(percus, 10))
                        sql = sql & ",0"
                        sql = sql & "," & CStr(CDec(Grid1(percus, 12)) + CDec(Grid1(percus, 14)) + CDec(Grid1(percus, 11)))
                        sql = sql & ",'" & SqlText(Grid1(percus, 16)) & "'"
                        sql = sql & ",'" & FOT & "'"
                        sql = sql & "," & CDec(Grid1(percus, 18))
                        sql = sql & ")"
                        connect(sql)

                        ' A payment row is posted only when column 14 is positive. It carries that
                        ' amount plus the dialog's cash, credit and the PFREE, TRANN and WEB
                        ' values.
                        If CDec(Grid1(percus, 14)) > 0 Then
                            Insert_Pay(TdocNum.Text, CStr(Grid1(percus, 2)), peanService, CDec(Tcash.Text), CDec(Tdebt.Text), "ค่าห้อง", CDec(CStr(Grid1(percus, 14))), "รับชำระ", SIR_PAY, CUSTOMER_ID, "ชำระยอด ", Grid1(percus, 9), Grid1(percus, 10), Grid1(percus, 8), Tnote.Text, FormConfirmPay.PFREE, FormConfirmPay.TRANN, FormConfirmPay.WEB)
                        End If

                        ' The room itself is flagged IN so the room list shows it occupied.
                        connect("UPDATE Rooms SET Room_Status='IN' WHERE Roomname='" & SqlText(Grid1(percus, 2)) & "'")

                        ' Default day count is column 9 minus one, because the loop below is
                        ' inclusive. For example, column 9 = 3 gives 2, so i runs 0, 1, 2.
                        ' Convert.ToInt32 rounds a fractional decimal to the nearest even integer.
                        Dim real_byday As Integer = System.Convert.ToInt32(CDec(Grid1(percus, 9)) - 1)
                        ' For mode 2, the count comes from the start and end dates. The same day
                        ' counts as 1; otherwise it is the day difference, plus one when the start
                        ' month falls at or before CHK_IN_Before.
                        If ComboBox1.SelectedIndex = 2 Then
                            '*****************NEW_ALL_MONTH_TERM*****************

                            If Not CStr(Grid1(percus, 1)) = "" Then

                                Dim time1 As DateTime = CDate(Grid1(percus, 4))
                                Dim time1day As DateTime = time1.Date
                                Dim time2 As DateTime = CDate(Grid1(percus, 5))
                                Dim time2day As DateTime = time2.Date

                                Dim substrx As Integer = 4
                                real_byday = CInt(DateDiff(DateInterval.Day, time1day, time2day))
                                If CDate(time1.Date) = CDate(time2.Date) Then
                                    real_byday = 1
                                Else
                                    If Not CDate(time1.Date) = CDate(time2.Date) Then
                                        ' Format "yyyyMM" turns the start date into a number such
                                        ' as a six-digit year-month. It is compared with
                                        ' CHK_IN_Before as a plain number.
                                        If CDec(Format(Grid1(percus, 4), "yyyyMM")) >= 0 And CDec(Format(Grid1(percus, 4), "yyyyMM")) <= CHK_IN_Before Then
                                            real_byday = real_byday + 1
                                        End If
                                    End If

                                End If
                            End If
                        End If
                        ' Mode 2 counts from the start date (one day earlier under the
                        ' CHK_IN_Before rule) to the first day of the next month. For example, a
                        ' start on the 20th of a 30-day month gives 11, so the loop runs 12 times.
                        If ComboBox1.SelectedIndex = 2 Then
                            Dim date2 As Date = Grid1(percus, 4)

                            If CDec(Format(Grid1(percus, 4), "yyyyMM")) >= 0 And CDec(Format(Grid1(percus, 4), "yyyyMM")) <= CHK_IN_Before Then
                                date2 = date2.AddDays(-1)
                            End If
                            Dim date3 As Date = date2.AddMonths(1)
                            ' The date is built from year, month and day 1 directly, so it does
                            ' not depend on the machine settings.
                            Dim datelast As Date = New Date(date2.Year, date3.Month, 1)

                            ' In December, date3.Month is 1 but date2.Year is still the old year,
                            ' so the first of January of the next year is built separately.
                            If date2.Month = 12 Then
                                datelast = New Date(date2.AddYears(1).Year, 1, 1)

                            End If

                            real_byday = CInt(DateDiff(DateInterval.Day, date2, datelast))
                        End If

                        ' Mode 1 forces a single pass of the day loop (i = 0 only).
                        If ComboBox1.SelectedIndex = 1 Then
                            real_byday = 0

                        End If

                        ' For each covered day, the room's CupponREP row for that date is updated
                        ' if it exists or inserted if not, then GEN_Cupon is called for the
                        ' following day.
                        For i As Integer = 0 To real_byday
                            Dim date1 As Date = Grid1(percus, 4)
                            ' The same CHK_IN_Before shift as above moves the first day back by
                            ' one, so the loop's dates line up with the counts computed earlier.
                            If CDec(Format(Grid1(percus, 4), "yyyyMM")) >= 0 And CDec(Format(Grid1(percus, 4), "yyyyMM")) <= CHK_IN_Before Then
                                date1 = date1.AddDays(-1)
                            End If
                            Dim chkcupon As DataSet = connect("SELECT * FROM CupponREP WHERE time1='" & date1.AddDays(i).Date & "' AND ROOM='" & SqlText(Grid1(percus, 2)) & "'")
                            If Not chkcupon.Tables(0).Rows.Count = 0 Then

                                Dim updatepp As String = "UPDATE CupponREP SET "
                                ' Copies the row's own ROOM value into the first listed column and
                                ' stamps the customer name and document number.
                                updatepp = updatepp & "ห้อง=ROOM,"
                                updatepp = updatepp & "ร้าน='" & SqlText(TcusName.Text) & "'"
                                updatepp = updatepp & ",เลขที่ใบเสร็จ='" & SqlText(TdocNum.Text) & "'"
                                updatepp = updatepp & " WHERE time1='" & date1.AddDays(i).Date & "' AND ROOM='" & SqlText(Grid1(percus, 2)) & "'"
                                connect(updatepp)
                            Else
                                ' Each missing day gets a fresh id from get_id, and time3 to time6
                                ' start at zero.
                                Dim uniqueID As Integer = get_id("SELECT [unique] FROM CupponREP", "CD")
                                Dim insertpp As String
                                insertpp = "INSERT INTO CupponREP "
                                insertpp = insertpp & "("
                                insertpp = insertpp & "id"
                                insertpp = insertpp & ",ROOM"
                                insertpp = insertpp & ",time1"
                                insertpp = insertpp & ",time3,time4,time5,time6,ร้าน,เลขที่ใบเสร็จ"
                                insertpp = insertpp & ")"
                                insertpp = insertpp & " VALUES ("
                                insertpp = insertpp & uniqueID
                                insertpp = insertpp & ",'" & SqlText(Grid1(percus, 2)) & "'"
                                insertpp = insertpp & ",'" & date1.AddDays(i).Date & "'"
                                insertpp = insertpp & ",0,0,0,0"
                                insertpp = insertpp & ",'" & SqlText(TcusName.Text) & "'"
                                insertpp = insertpp & ",'" & SqlText(TdocNum.Text) & "'"
                                insertpp = insertpp & ")"
                                connect(insertpp)

                            End If


                            ' GEN_Cupon receives the day after date1 + i and column 18 converted
                            ' to an integer.
                            GEN_Cupon(CStr(Grid1(percus, 2)), TdocNum.Text, date1.AddDays(i + 1).Date, System.Convert.ToInt32(CDec(Grid1(percus, 18))), False)
                        Next

                    Else
                        Exit For
                    End If
                End If
            Next

            '*****************ส่วนของ ลูกค้า*****************

            For percus As Integer = 1 To Grid2.Rows.Count - 1
                ' As in Grid1, the first row with an empty column 1 ends the loop. Because Exit
                ' For comes first, that row also skips the price update at the end of the loop
                ' body.
                If CStr(Grid2(percus, 1)) <> "" Then

                    ' Column 14 adds to the same discount total used for the room rows.
                    discount = discount + CDec(Grid2(percus, 14))
                    ' Unlike room rows, service lines are inserted without [unique]. pay is column
                    ' 9 plus column 11 plus column 14.
                    sql = "INSERT INTO History1 "
                    sql = sql & "("
                    sql = sql & "site"
                    sql = sql & ",Stid"
                    sql = sql & ",productid"
                    sql = sql & ",dep"
                    sql = sql & ",menu"
                    sql = sql & ",date1"
                    sql = sql & ",price"
                    sql = sql & ",amount"
                    sql = sql & ",total"
                    sql = sql & ",pay,Name_cus"
                    sql = sql & ")"
                    sql = sql & " VALUES ("
                    sql = sql & "'" & SqlText(TdocNum.Text) & "'"
                    sql = sql & ",'" & SqlText(Grid2(percus, 2)) & "'"
                    sql = sql & ",'" & SqlText(Grid2(percus, 3)) & "'"
                    sql = sql & ",'" & SqlText(Grid2(percus, 13)) & "'"
                    sql = sql & ",'" & SqlText(Grid2(percus, 4)) & "'"
                    sql = sql & ",'" & SqlText(Grid2(percus, 5)) & "'"
                    sql = sql & "," & CDec(Grid2(percus, 6))
                    sql = sql & "," & CDec(Grid2(percus, 7))
                    sql = sql & "," & CDec(Grid2(percus, 8))
                    sql = sql & "," & CStr(CDec(Grid2(percus, 9)) + CDec(Grid2(percus, 11)) + CDec(Grid2(percus, 14)))
                    sql = sql & ",'" & SqlText(Grid2(percus, 12)) & "'"
                    sql = sql & ")"
                    connect(sql)


                    ' A payment is posted only for a positive column 11, under the same SIR_PAY
                    ' number as the room payments.
                    If CDec(Grid2(percus, 11)) > 0 Then
                        Insert_Pay(TdocNum.Text, CStr(Grid2(percus, 2)), peanService, CDec(Tcash.Text), CDec(Tdebt.Text), CStr(Grid2(percus, 4)), CDec(CStr(Grid2(percus, 11))), CStr(Grid2(percus, 5)), SIR_PAY, CUSTOMER_ID, CStr(Grid2(percus, 13)), Grid2(percus, 6), Grid2(percus, 8), Grid2(percus, 7), Tnote.Text, FormConfirmPay.PFREE, FormConfirmPay.TRANN, FormConfirmPay.WEB)
                    End If

                Else
                    Exit For
                End If

                ' The price update matches productid within this invoice, so only its SHOWHISTORY
                ' rows with that productid get the new price.
                connect("UPDATE SHOWHISTORY SET price='" & CDec(Grid2(percus, 6)) & "' WHERE productid='" & SqlText(Grid2(percus, 13)) & "' AND invoicenumber='" & SqlText(TdocNum.Text) & "'")
            Next

            ' Deleting by document number before inserting keeps exactly one set of these
            ' ListView2 rows per invoice, however often it is saved.
            connect("DELETE FROM CupponREP WHERE ลำดับที่='" & SqlText(TdocNum.Text) & "'")

            ' Each ListView2 item adds one row from its subitems 1 and 2.
            For percus As Integer = 0 To ListView2.Items.Count - 1
                sql = "INSERT INTO CupponREP "
                sql = sql & "(ลำดับที่"
                sql = sql & ",Stid"
                sql = sql & ",ประเภทลักษณะของบริการ"
                sql = sql & ")"
                sql = sql & " VALUES ("
                sql = sql & "'" & SqlText(TdocNum.Text) & "'"
                sql = sql & ",'" & SqlText(ListView2.Items(percus).SubItems(1).Text) & "'"
                sql = sql & ",'" & SqlText(ListView2.Items(percus).SubItems(2).Text) & "'"
                sql = sql & ")"
                connect(sql)
            Next

            ' With a booking number, both booking tables are set to CHECKIN. Without one, neither
            ' is touched.
            If Not TbookNo.Text = "" Then
                connect("UPDATE room_book SET status='CHECKIN' WHERE id='" & SqlText(TbookNo.Text) & "'")
                connect("UPDATE Booking SET status='CHECKIN' WHERE booking_no='" & SqlText(TbookNo.Text) & "'")
            End If

            ' The header row holds the totals, vehicle fields, room list, period, mode index,
            ' seller and tax-invoice flag.
            sql = "INSERT INTO INVOICE "
            sql = sql & "("
            sql = sql & "houseRNT,วันที่เช็คอิน,เลขที่การจอง,บริษัท,การเข้าใช้บริการ,ชื่อ"
            sql = sql & ",ราคารวมค่าห้อง,ชำระเงินแล้ว,ยอดที่ต้องชำระ,รวมเป็นเงิน,ยอดค้างชำระ"
            sql = sql & ",ยี่ห้อรถ,พร้อมเลขทะเบียน,หมายเลขที่จอด,เริ่ม,สิ้นสุด,ประเภท,ผู้ขาย,ขอใบกำกับภาษี"
            sql = sql & ")"
            sql = sql & " VALUES ("
            sql = sql & "'" & SqlText(TdocNum.Text) & "'"
            sql = sql & ",'" & DateTimePicker1.Value & "'"
            sql = sql & ",'" & SqlText(TbookNo.Text) & "'"
            sql = sql & ",'" & SqlText(CUSTOMER_ID) & "'"
            sql = sql & ",'" & SqlText(TCusType.Text) & "'"
            sql = sql & ",''"
            sql = sql & "," & CDec(LabelTroom.Text)
            sql = sql & "," & CDec(LabelTpro.Text)
            sql = sql & "," & CDec(Labelroompro.Text)
            ' Paid total is LabelPayed plus Tpay plus discount. The outstanding amount is
            ' Labelroompro minus the same three values; for example, 5000 - 2000 - 0 - 500 = 2500.
            sql = sql & "," & CStr(CDec(LabelPayed.Text) + CDec(Tpay.Text) + discount)
            sql = sql & "," & CStr(CDec(Labelroompro.Text) - CDec(LabelPayed.Text) - CDec(Tpay.Text) - discount)
            sql = sql & ",'" & SqlText(TCarType.Text) & "'"
            sql = sql & ",'" & SqlText(TCarID.Text) & "'"
            sql = sql & ",'" & SqlText(str_room) & "'"
            sql = sql & ",'" & Tstart.Value & "'"
            sql = sql & ",'" & Tend.Value & "'"
            sql = sql & "," & ComboBox1.SelectedIndex
            sql = sql & ",'" & SqlText(loginName) & "'"
            ' The checkbox is stored as its text form, True or False.
            sql = sql & ",'" & CheckBox1.Checked & "'"
            sql = sql & ")"
            connect(sql)
            ' UPDATE_MONEY receives the customer, the accumulated discount and a SET fragment
            ' carrying this bill number.
            UPDATE_MONEY(CUSTOMER_ID, discount, "0", "SET billNumber='" & SqlText(TdocNum.Text))
            Dim SIR_PAY_DP As String = ""
            ' Discounts are posted as separate payments under their own number. Amount totals
            ' column 11 of every Grid1 row and column 14 of every Grid2 row, and it is passed to
            ' each of those calls.
            If discount > 0 Then
                SIR_PAY_DP = GetSIR_PAY()

                Dim Amount As Decimal = 0
                For percus As Integer = 1 To Grid1.Rows.Count - 1
                    Amount = Amount + CDec(Grid1(percus, 11))
                Next
                For percus As Integer = 1 To Grid2.Rows.Count - 1
                    Amount = Amount + CDec(Grid2(percus, 14))
                Next

                Dim bookname As String = ""
                If Not TbookNo.Text = "" Then
                    bookname = "เลขที่การจอง " & TbookNo.Text & " "
                End If

                For percus As Integer = 1 To Grid1.Rows.Count - 1
                    If Not CStr(Grid1(percus, 1)) = "" Then
                        If CDec(Grid1(percus, 11)) > 0 Then
                            ' Each room row with a positive column 11 gets a payment with zero
                            ' cash and credit, tagged with the booking text when one exists.
                            Insert_Pay(TdocNum.Text, CStr(Grid1(percus, 2)), peanService, 0, 0, "ปกติ " & bookname, Grid1(percus, 11), "รับชำระ", SIR_PAY_DP, CUSTOMER_ID, "ชำระยอด ", Grid1(percus, 9), Grid1(percus, 10), Grid1(percus, 8), "มัดจำ", Amount, 0, 0)
                        End If
                    End If
                Next
                For percus As Integer = 1 To Grid2.Rows.Count - 1
                    If Not CStr(Grid2(percus, 1)) = "" Then

                        discount = discount + CDec(Grid2(percus, 14))
                        If CDec(Grid2(percus, 14)) > 0 Then
                            Insert_Pay(TdocNum.Text, CStr(Grid2(percus, 2)), peanService, 0, 0, "ปกติ " & CStr(Grid2(percus, 4)), Grid2(percus, 14), CStr(Grid2(percus, 5)), SIR_PAY_DP, CUSTOMER_ID, CStr(Grid2(percus, 13)), Grid2(percus, 6), Grid2(percus, 8), Grid2(percus, 7), "มัดจำ", Amount, 0, 0)
                        End If
                    End If

                Next
            End If

            MessageBox.Show("กำลังปริ้นเอกสาร")
            ' The main payment number is printed when Receipt_print is ON. The discount number is
            ' printed as well only when it exists and differs from the main one.
            If Receipt_print = "ON" Then
                Print_Report.Print_Sale(SIR_PAY, False)
            End If
            If Receipt_print = "ON" Then
                If Not SIR_PAY_DP = "" Then
                    If Not SIR_PAY = SIR_PAY_DP Then
                        Print_Report.Print_Sale(SIR_PAY_DP, False)
                    End If
                End If
            End If

            '***** DEPOSIT******'
            Button_REG.Enabled = True

            ' Check_Deposit decides whether Button_DEP is enabled. The deposit slip is offered
            ' only in that case.
            Check_Deposit()
            If Button_DEP.Enabled Then
                Dim dp_roma_user As Decimal = 0

                Dim roomtext As String = ""
                For percus As Integer = 1 To Grid1.Rows.Count - 1
                    If Not CStr(Grid1(percus, 1)) = "" Then
                        ' Only new rows (no column 17 id) with a nonzero column 7 count toward the
                        ' deposit. Stored ids are joined without a trailing comma, for example
                        ' "12,15".
                        If Not CDec(Grid1(percus, 7)) = 0 And CStr(Grid1(percus, 17)) = "" Then
                            dp_roma_user = dp_roma_user + CDec(Grid1(percus, 7))
                        End If
                        If Not CStr(Grid1(percus, 17)) = "" Then
                            If roomtext = "" Then
                                roomtext = CStr(Grid1(percus, 17))
                            Else
                                roomtext = roomtext & "," & CStr(Grid1(percus, 17))
                            End If
                        End If
                    End If
                Next
                ' The slip dialog opens only for a positive total and prints only if it reports
                ' ISPRINT.
                If dp_roma_user > 0 Then
                    FormShowDEP.DEPPRICE.Text = Format(dp_roma_user, "#,##0.00")
                    FormShowDEP.ShowDialog()
                    If FormShowDEP.ISPRINT Then
                        Print_Report.Print_Dep(TdocNum.Text, False, roomtext)
                    End If
                End If
            End If
            ' EDIT_ID now points at the saved document, so LoadBill reloads what was just written.
            EDIT_ID = TdocNum.Text
            Call LoadBill()
            Button7.Enabled = True
            IsListroom = True
        Else
            ' Answering No leaves all data untouched and just re-enables Button7.
            Button7.Enabled = True
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string. Any other value is converted with CStr and has
    ''' each single quote doubled, so it's becomes it''s inside a quoted SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

#End Region

End Class
