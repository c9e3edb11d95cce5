Imports DevComponents.DotNetBar
Imports System.Resources
Imports System.Data.OleDb
Imports PrintableListView

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports HOTEL.Module1
Partial Public Class FrmCheckIn
    Inherits Office2007Form

    ''' <summary>
    ''' Returns the value as text that can go inside a quoted SQL literal: appending "" turns
    ''' Nothing into an empty string, and each single quote is doubled, so A'B becomes A''B.
    ''' </summary>
    Private Shared Function QuoteSqlText(ByVal value As Object) As String
        Return Replace(CStr(value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' Saves the whole check-in. After the confirmation and an optional payment dialog, it resolves
    ''' the customer, writes one MONEY_PAY row per room line, extra line and ListView2 item,
    ''' reserves each stay date in BOOK_LISTROOM, inserts the BOOK header, records food-bar
    ''' payments, then prints and closes the form. Both cancel paths enable Button7 again.
    ''' </summary>
    Public Sub SAVE_ADD()
        If MessageBox.Show("ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            ' Tpay holds the cash total that sum formats from column 11 of both grids, so the
            ' payment dialog opens only when some cash was entered. PCASH and PCREDIT overwrite
            ' Tcash and Tdebt before ISOK is checked, so a cancelled dialog still changes those
            ' boxes.
            If CDec(Tpay.Text) > 0 Then
                FormConfirmPay.PTOTAl = Tpay.Text
                FormConfirmPay.ShowDialog()

                Tcash.Text = FormConfirmPay.PCASH
                Tdebt.Text = FormConfirmPay.PCREDIT
                If FormConfirmPay.ISOK = False Then
                    Button7.Enabled = True
                    Exit Sub
                End If

            End If


            Dim T_CUS_ID As String
            T_CUS_ID = ""
            ' A customer already loaded keeps its ID and is updated in place; otherwise SAVE_CUST
            ' creates the record and its returned ID is used for every row below.
            If (TCusID.Text <> "") Then

                Call EDIT_CUST()
                T_CUS_ID = TCusID.Text
            Else

                T_CUS_ID = SAVE_CUST()

            End If
            ' With no items in ListView2, the Button12 handler runs directly, before the list is
            ' written out further down.
            If ListView2.Items.Count = 0 Then
                Button12_Click(Nothing, Nothing)
            End If
            ' The document number is fetched again here, so every row saved below carries the
            ' number obtained at save time.
            TdocNum.Text = GET_DOC()

            ' Each room in the selector is followed by a dash, e.g. A101-A102-, and the string is
            ' stored in BOOK.book_room_type.
            Dim ROOM_NO_STR As String
            ROOM_NO_STR = ""
            For i As Integer = 0 To TselectRoom.Items.Count - 1
                ROOM_NO_STR = ROOM_NO_STR & TselectRoom.Items(i) & "-"
            Next

            ' One timestamp and one receipt number are shared by all the Insert_Pay calls for
            ' rooms and extras, so these payments fall under the same receipt.
            Dim DATE_PAY As DateTime = Date.Now()
            Dim RECIVE_NO As String = GetSIR_PAY()

            ' Collects column 11 of the room lines and column 14 of the extras, which feed the
            ' BOOK totals, UPDATE_MONEY and the second receipt.
            Dim PAY_ALL_FROM_FOOD_BAR As Decimal = 0
            Dim SQL As ArrayList = New ArrayList
            ' Clears any temporary payment rows for this booking, customer and tmp_no before the
            ' real rows are written.
            Call connect("Delete from MONEY_PAYTEMP where BookingNo='" & TdocNum.Text & "' and CusID='" & Replace(T_CUS_ID, "'", "''") & "' and EMPID='" & tmp_no & "'")

            Dim strSQL As Object = ""
            ' get_id is read once and idp is then incremented per room row, so the room rows get
            ' consecutive IDPAY values; the extras rows below set no IDPAY.
            Dim idp As Integer = get_id("MONEY_PAY", "ID")

            ' Room lines are contiguous from row 1, so the Else branch leaves the loop at the
            ' first blank number cell.
            For i As Integer = 1 To Grid1.Rows.Count - 1
                If (CStr(Grid1(i, 1)) <> "") Then

                    Dim booking_type As String = "จองห้องพัก"
                    ' Button3_Click sets column 15 to True for every room it adds, which selects
                    ' the check-in label instead of the booking label.
                    If (Grid1(i, 15) = True) Then
                        booking_type = "ลงทะเบียนเข้าพัก"
                    End If

                    Dim room_status As String = "จำนวนห้อง"
                    ' The label is chosen by the deposit in column 7: a zero or negative deposit
                    ' picks the second label.
                    If (CDec(Grid1(i, 7)) <= 0) Then
                        room_status = "จำนวนคน"
                    End If

                    Power_set(Grid1(i, 2), "", "", "ใบจอง No." & TdocNum.Text)
                    PAY_ALL_FROM_FOOD_BAR = PAY_ALL_FROM_FOOD_BAR + CDec(Grid1(i, 11))
                    strSQL = "insert into MONEY_PAY "
                    strSQL = strSQL & "("
                    strSQL = strSQL & "IDPAY,booking_no,room_no,"
                    strSQL = strSQL & "room_type,"
                    strSQL = strSQL & "day_arrival,day_depart,"
                    strSQL = strSQL & "book_type,"
                    strSQL = strSQL & "room_deposit,"
                    strSQL = strSQL & "room_qty,"
                    strSQL = strSQL & "chk_in_day,"
                    strSQL = strSQL & "room_price,"
                    strSQL = strSQL & "total_price_service,total_price_food_bar,"
                    strSQL = strSQL & "total_pay,"
                    strSQL = strSQL & "cust_name,"
                    strSQL = strSQL & "room_status,CupQty)"
                    strSQL = strSQL & " values"
                    strSQL = strSQL & "("
                    strSQL = strSQL & " " & idp
                    strSQL = strSQL & ",'" & TdocNum.Text & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid1(i, 2)) & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid1(i, 3)) & "'"
                    strSQL = strSQL & ",'" & Grid1(i, 4) & "'"
                    strSQL = strSQL & ",'" & Grid1(i, 5) & "'"
                    strSQL = strSQL & ",'" & booking_type & "'"
                    strSQL = strSQL & "," & CDec(Grid1(i, 7))
                    strSQL = strSQL & "," & CDec(Grid1(i, 8))
                    strSQL = strSQL & "," & CDec(Grid1(i, 9))
                    strSQL = strSQL & "," & CDec(Grid1(i, 10))
                    strSQL = strSQL & ",0,0"
                    ' Total paid is column 12 + column 14 + column 11; for example 0 + 1,200 + 300
                    ' gives 1,500.
                    strSQL = strSQL & "," & (CDec(Grid1(i, 12)) + CDec(Grid1(i, 14)) + CDec(Grid1(i, 11)))
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid1(i, 16)) & "'"
                    strSQL = strSQL & ",'" & room_status & "'"
                    ' CupQty comes from column 18, which Button3_Click sets to 2 or 0 according to
                    ' the room type's Price_Adden.
                    strSQL = strSQL & "," & CDec(Grid1(i, 18))
                    strSQL = strSQL & ")"
                    Call connect(strSQL)
                    idp = idp + 1

                    ' Only a positive paid amount in column 14 creates a payment record, and that
                    ' record carries the Tcash and Tdebt values and the dialog's PFREE, TRANN and
                    ' WEB fields.
                    If (CDec(Grid1(i, 14)) > 0) Then
                        Call Insert_Pay(TdocNum.Text, Grid1(i, 2), DATE_PAY, Tcash.Text, Tdebt.Text, "ค่าห้องพัก", _
                        Grid1(i, 14), "บาท", RECIVE_NO, T_CUS_ID, "เงินมัดจำ", Grid1(i, 9), Grid1(i, 10), _
                        Grid1(i, 8), Tnote.Text, FormConfirmPay.PFREE, FormConfirmPay.TRANN, FormConfirmPay.WEB)
                    End If

                    Call connect("Delete from BOOK_TEMP where room_no='" & QuoteSqlText(Grid1(i, 2)) & "'")
                    ' By default one date is reserved per night, because the loop below runs from
                    ' 0 to step_day inclusive; for example, 3 nights give j = 0, 1, 2.
                    Dim step_day As Integer = CInt(CDec(Grid1(i, 9)) - 1)

                    If (ComboBox1.SelectedIndex = 2) Then
                        If (CStr(Grid1(i, 1)) <> "") Then
                            step_day = DateDiff(DateInterval.Day, CDate(Grid1(i, 4)).Date, CDate(Grid1(i, 5)).Date)
                            If CDate(Grid1(i, 4)).Date = CDate(Grid1(i, 5)).Date Then
                                step_day = 1
                            ElseIf (CDate(Grid1(i, 4)).Date <> CDate(Grid1(i, 5)).Date) Then
                                If (CDec(Format(Grid1(i, 4), "HHmm")) >= 0 And CDec(Format(Grid1(i, 4), "HHmm")) <= CHK_IN_Before) Then
                                    step_day = step_day + 1
                                End If

                            End If
                        End If

                    End If

                    ' With the third ComboBox1 option, the reservation runs from the start date up
                    ' to the first day of the next month. An early check-in moves the start back a
                    ' day. December rolls over to month 01 of the following year. For example, a
                    ' start on day 15 of a 31-day month gives DDIFF = 17, so 18 dates are
                    ' reserved.
                    If (ComboBox1.SelectedIndex = 2) Then


                        Dim CUR_DATE As Date = Grid1(i, 4)
                        If (CDec(Format(Grid1(i, 4), "HHmm")) >= 0 And CDec(Format(Grid1(i, 4), "HHmm")) <= CHK_IN_Before) Then
                            CUR_DATE = CUR_DATE.AddDays(-1)
                        End If
                        Dim NEXTDATE As Date = CUR_DATE.AddMonths(1)
                        Dim UP_DATE As Date = CDate(NEXTDATE.Month & "/" & CUR_DATE.Year)
                        If CUR_DATE.Month = 12 Then
                            UP_DATE = CDate("01/" & CUR_DATE.AddYears(1).Year)
                        End If


                        Dim DDIFF As Integer = DateDiff(DateInterval.Day, CUR_DATE, UP_DATE)
                        step_day = DDIFF

                    End If

                    ' The second ComboBox1 option reserves only the start date.
                    If (ComboBox1.SelectedIndex = 1) Then
                        step_day = 0
                    End If


                    ' An early check-in at or before CHK_IN_Before moves the first date back one
                    ' day, so the early hours are booked against the previous date. Each date
                    ' either updates the existing BOOK_LISTROOM row for that room or inserts a new
                    ' one with a fresh get_id value.
                    For j As Integer = 0 To step_day
                        Dim U_date As Date = Grid1(i, 4)
                        If (CDec(Format(Grid1(i, 4), "HHmm")) >= 0 And CDec(Format(Grid1(i, 4), "HHmm")) <= CHK_IN_Before) Then
                            U_date = U_date.AddDays(-1)
                        End If


                        Dim dtvCHK As DataSet = connect("Select * from BOOK_LISTROOM where Chk_date='" & U_date.AddDays(j).Date & "' AND room_no='" & QuoteSqlText(Grid1(i, 2)) & "'")
                        If dtvCHK.Tables(0).Rows.Count <> 0 Then
                            Dim Sql_ta As Object = "Update BOOK_LISTROOM set "
                            Sql_ta = Sql_ta & "book_status='จอง' , "
                            Sql_ta = Sql_ta & "book_name='" & Replace(TcusName.Text, "'", "''") & "'"
                            Sql_ta = Sql_ta & " , book_no='" & TdocNum.Text & "'"
                            Sql_ta = Sql_ta & " where Chk_date='" & U_date.AddDays(j).Date & "' AND room_no='" & QuoteSqlText(Grid1(i, 2)) & "'"
                            connect(Sql_ta)
                        Else
                            Dim ID As Object = get_id("BOOK_LISTROOM", "ID")
                            Dim Sql_coupon As Object = "Insert into BOOK_LISTROOM "
                            Sql_coupon = Sql_coupon & "(ID"
                            Sql_coupon = Sql_coupon & ",room_no"
                            Sql_coupon = Sql_coupon & ",Chk_date"
                            Sql_coupon = Sql_coupon & ",book_status"
                            Sql_coupon = Sql_coupon & ",book_name,book_no)"
                            Sql_coupon = Sql_coupon & " values"
                            Sql_coupon = Sql_coupon & "("
                            Sql_coupon = Sql_coupon & ID
                            Sql_coupon = Sql_coupon & ",'" & QuoteSqlText(Grid1(i, 2)) & "'"
                            Sql_coupon = Sql_coupon & ",'" & U_date.AddDays(j).Date & "'"
                            Sql_coupon = Sql_coupon & ",'จอง'"
                            Sql_coupon = Sql_coupon & ",'" & Replace(TcusName.Text, "'", "''") & "'"
                            Sql_coupon = Sql_coupon & ",'" & TdocNum.Text & "'"
                            Sql_coupon = Sql_coupon & ")"
                            connect(Sql_coupon)

                        End If

                        ' The coupon call for each reserved date gets the following day, j + 1,
                        ' and the column 18 count.
                        Call GEN_Cupon(Grid1(i, 2), TdocNum.Text, U_date.AddDays(j + 1).Date, CInt(CDec(Grid1(i, 18))), True)

                    Next j


                Else
                    Exit For
                End If
            Next

            ' Extras lines are also contiguous from row 1, and each adds its column 14 to the
            ' food-bar total before its row is written.
            For i As Integer = 1 To Grid2.Rows.Count - 1
                If (CStr(Grid2(i, 1)) <> "") Then


                    PAY_ALL_FROM_FOOD_BAR = PAY_ALL_FROM_FOOD_BAR + CDec(Grid2(i, 14))

                    strSQL = "Insert into MONEY_PAY "
                    strSQL = strSQL & "("
                    strSQL = strSQL & "booking_no,room_no,"
                    strSQL = strSQL & "cust_id,"
                    strSQL = strSQL & "room_type,"
                    strSQL = strSQL & "cust_name,"
                    strSQL = strSQL & "cust_add,"
                    strSQL = strSQL & "room_price,"
                    strSQL = strSQL & "room_qty,"
                    strSQL = strSQL & "chk_in_day,"
                    strSQL = strSQL & "total_pay,"
                    strSQL = strSQL & "room_status)"
                    strSQL = strSQL & " values"
                    strSQL = strSQL & "("
                    strSQL = strSQL & "'" & TdocNum.Text & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 2)) & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 3)) & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 13)) & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 4)) & "'"
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 5)) & "'"
                    strSQL = strSQL & "," & CDec(Grid2(i, 6))
                    strSQL = strSQL & "," & CDec(Grid2(i, 7))
                    strSQL = strSQL & "," & CDec(Grid2(i, 8))
                    ' Total paid for an extra is column 9 + column 11 + column 14; for example 200
                    ' + 1,300 + 0 gives 1,500.
                    strSQL = strSQL & "," & (CDec(Grid2(i, 9)) + CDec(Grid2(i, 11)) + CDec(Grid2(i, 14)))
                    strSQL = strSQL & ",'" & QuoteSqlText(Grid2(i, 12)) & "'"
                    strSQL = strSQL & ")"
                    Call connect(strSQL)

                    ' Only cash entered in column 11 creates a payment record; the line's
                    ' description (column 4) is passed as the item and column 5 as the unit.
                    If (CDec(Grid2(i, 11)) > 0) Then
                        Call Insert_Pay(TdocNum.Text, Grid2(i, 2), DATE_PAY, Tcash.Text, Tdebt.Text, Grid2(i, 4), _
                        Grid2(i, 11), Grid2(i, 5), RECIVE_NO, T_CUS_ID, Grid2(i, 13), Grid2(i, 6), Grid2(i, 8), _
                        Grid2(i, 7), Tnote.Text, FormConfirmPay.PFREE, FormConfirmPay.TRANN, FormConfirmPay.WEB)
                    End If

                Else
                    Exit For
                End If
                ' Runs once for each live extras line, since the blank row exits the loop first;
                ' GEN_CUPON rows matching column 13 and TbookNo get column 6 as price_other.
                Call connect("Update GEN_CUPON SET price_other=" & CDec(Grid2(i, 6)) & " where room_no='" & QuoteSqlText(Grid2(i, 13)) & "' and book_no='" & QuoteSqlText(TbookNo.Text) & "'")


            Next
            ' Each ListView2 item becomes its own MONEY_PAY row holding subitems 1 and 2.
            For i As Integer = 0 To ListView2.Items.Count - 1

                strSQL = "Insert into MONEY_PAY "
                strSQL = strSQL & "(booking_no,"
                strSQL = strSQL & "IN_LIST_NAME,"
                strSQL = strSQL & "CupPrice)"
                strSQL = strSQL & " values"
                strSQL = strSQL & "("
                strSQL = strSQL & "'" & TdocNum.Text & "'"
                strSQL = strSQL & ",'" & QuoteSqlText(ListView2.Items(i).SubItems(1).Text) & "'"
                strSQL = strSQL & ",'" & QuoteSqlText(ListView2.Items(i).SubItems(2).Text) & "'"
                strSQL = strSQL & ")"
                Call connect(strSQL)
            Next

            ' Only a check-in loaded from an earlier booking number updates that booking's
            ' BOOK_TEMP status and copies room_no into Room_no_OLD on its coupons.
            If TbookNo.Text <> "" Then
                Call connect("UPDATE BOOK_TEMP SET status = 'จอง' where BOOK_TEMP.book_no='" & Replace(TbookNo.Text, "'", "''") & "'")

                Call connect("UPDATE gen_cupon SET gen_cupon.Room_no_OLD = gen_cupon.room_no where gen_cupon.book_no='" & Replace(TbookNo.Text, "'", "''") & "'")
            End If

            ' Writes the booking header. Paid is LabelPayed + Tpay + the food-bar total, and the
            ' balance is Labelroompro minus the same three. For example, 5,000 − 1,000 − 2,000 − 0
            ' leaves 2,000. book_status stores the ComboBox1 index, and KW stores the checkbox
            ' state as text.
            strSQL = "Insert into BOOK "
            strSQL = strSQL & "("
            strSQL = strSQL & "book_no,"
            strSQL = strSQL & "book_date,"
            strSQL = strSQL & "B_no,"
            strSQL = strSQL & "Cus_id,"
            strSQL = strSQL & "Cus_type,"
            strSQL = strSQL & "BOOKING_TYPE,"
            strSQL = strSQL & "total_room,"
            strSQL = strSQL & "total_pro,"
            strSQL = strSQL & "total_roompro,"
            strSQL = strSQL & "total_pay,"
            strSQL = strSQL & "total_balance,"
            strSQL = strSQL & "Car_Type,"
            strSQL = strSQL & "Car_no,"
            strSQL = strSQL & "book_room_type,"
            strSQL = strSQL & "UserNamePoin,"
            strSQL = strSQL & "book_Start,book_end,"
            strSQL = strSQL & "book_status,KW"
            strSQL = strSQL & ")"
            strSQL = strSQL & " values"
            strSQL = strSQL & "("
            strSQL = strSQL & "'" & TdocNum.Text & "'"
            strSQL = strSQL & ",'" & DateTimePicker1.Value & "'"
            strSQL = strSQL & ",'" & Replace(TbookNo.Text, "'", "''") & "'"
            strSQL = strSQL & ",'" & Replace(T_CUS_ID, "'", "''") & "'"
            strSQL = strSQL & ",'" & Replace(TCusType.Text, "'", "''") & "'"
            strSQL = strSQL & ",'หน้าโรงแรม'"
            strSQL = strSQL & "," & CDec(LabelTroom.Text)
            strSQL = strSQL & "," & CDec(LabelTpro.Text)
            strSQL = strSQL & "," & CDec(Labelroompro.Text)
            strSQL = strSQL & "," & (CDec(LabelPayed.Text) + CDec(Tpay.Text) + PAY_ALL_FROM_FOOD_BAR)
            strSQL = strSQL & "," & (CDec(Labelroompro.Text) - CDec(LabelPayed.Text) - CDec(Tpay.Text) - PAY_ALL_FROM_FOOD_BAR)
            strSQL = strSQL & ",'" & Replace(TCarType.Text, "'", "''") & "'"
            strSQL = strSQL & ",'" & Replace(TCarID.Text, "'", "''") & "'"
            strSQL = strSQL & ",'" & QuoteSqlText(ROOM_NO_STR) & "'"
            strSQL = strSQL & ",'" & QuoteSqlText(loginName) & "'"
            strSQL = strSQL & ",'" & Tstart.Value & "'"
            strSQL = strSQL & ",'" & Tend.Value & "'"
            strSQL = strSQL & "," & ComboBox1.SelectedIndex
            strSQL = strSQL & ",'" & CheckBox1.Checked & "'"
            strSQL = strSQL & ")"
            Call connect(strSQL)

            ' Called on every save, with the food-bar total even when it is zero.
            Call UPDATE_MONEY(T_CUS_ID, PAY_ALL_FROM_FOOD_BAR, "เงินคงเหลือ", "บันทึกใบจองที่พัก Booking No." & TdocNum.Text)
            Dim RECIVE_NO_FOOD_BAR As Object = ""
            ' A positive food-bar total gets its own receipt number. PAY re-adds column 11 of
            ' every Grid1 row and column 14 of every Grid2 row, and it is passed to each of these
            ' Insert_Pay calls with zero cash and credit.
            If (PAY_ALL_FROM_FOOD_BAR > 0) Then
                RECIVE_NO_FOOD_BAR = GetSIR_PAY()

                Dim PAY As Decimal = 0

                For i As Integer = 1 To Grid1.Rows.Count - 1
                    PAY = PAY + CDec(Grid1(i, 11))
                Next
                For i As Integer = 1 To Grid2.Rows.Count - 1
                    PAY = PAY + CDec(Grid2(i, 14))
                Next

                Dim TBOOK As String = ""

                ' The booking-number prefix is added to the room payment text only when the
                ' check-in came from a booking.
                If (TbookNo.Text <> "") Then
                    TBOOK = "จอง No." & TbookNo.Text & " เลขที่"
                End If

                For i As Integer = 1 To Grid1.Rows.Count - 1
                    If (CStr(Grid1(i, 1)) <> "") Then
                        If (CDec(Grid1(i, 11)) > 0) Then
                            Call Insert_Pay(TdocNum.Text, Grid1(i, 2), DATE_PAY, 0, 0, "จ่ายเงินมัดจำ " & TBOOK, Grid1(i, 11), _
                            "บาท", RECIVE_NO_FOOD_BAR, T_CUS_ID, "เงินมัดจำ", Grid1(i, 9), Grid1(i, 10), Grid1(i, 8), _
                            "ขายอาหาร-เครื่องดื่ม", PAY, 0, 0)
                        End If
                    End If
                Next
                For i As Integer = 1 To Grid2.Rows.Count - 1
                    If (CStr(Grid2(i, 1)) <> "") Then
                        PAY_ALL_FROM_FOOD_BAR = PAY_ALL_FROM_FOOD_BAR + CDec(Grid2(i, 14))
                        If (CDec(Grid2(i, 14)) > 0) Then
                            Call Insert_Pay(TdocNum.Text, Grid2(i, 2), DATE_PAY, 0, 0, "จ่ายเงินมัดจำ " & CStr(Grid2(i, 4)), Grid2(i, 14), _
                            Grid2(i, 5), RECIVE_NO_FOOD_BAR, T_CUS_ID, Grid2(i, 13), Grid2(i, 6), Grid2(i, 8), Grid2(i, 7), _
                            "ขายอาหาร-เครื่องดื่ม", PAY, 0, 0)
                        End If
                    End If

                Next
            End If

            Button_REG.Enabled = True

            ' Check_Deposit turns blank deposits into 0 and enables Button_DEP only if some room
            ' line has a nonzero deposit, which decides whether the deposit block below runs.
            Check_Deposit()


            ' ISPRINT is reset first, so it stays False when the deposit dialog is not shown.
            ' Deposits are summed only for lines whose column 17 is blank; lines with column 17
            ' set are collected into a comma list, e.g. X,Y, for the deposit printout.
            Dim DEP_PRICE As Decimal = 0
            Dim ROOM_DEP As String = ""
            FormShowDEP.ISPRINT = False
            If (Button_DEP.Enabled = True) Then

                For i As Integer = 1 To Grid1.Rows.Count - 1
                    If (CStr(Grid1(i, 1)) <> "") Then

                        If Not (CDec(Grid1(i, 7)) = 0) And CStr(Grid1(i, 17)) = "" Then
                            DEP_PRICE = DEP_PRICE + CDec(Grid1(i, 7))
                        End If
                        If CStr(Grid1(i, 17)) <> "" Then
                            If ROOM_DEP = "" Then
                                ROOM_DEP = Grid1(i, 17)
                            Else
                                ROOM_DEP = ROOM_DEP & "," & CStr(Grid1(i, 17))
                            End If

                        End If

                    End If


                Next
                ' The deposit dialog opens only for a positive sum, formatted with group
                ' separators.
                If DEP_PRICE > 0 Then
                    FormShowDEP.DEPPRICE.Text = Format(DEP_PRICE, "###,###")
                    FormShowDEP.ShowDialog()
                End If



            End If
            ' Each printout runs only when its setting holds the exact text compared here.
            If Cin_Print = "ให้ปริ้นเลย" Then
                Print_Report.Print_Reg(TdocNum.Text, False)
            End If
            If (FormShowDEP.ISPRINT) Then
                Print_Report.Print_Dep(TdocNum.Text, False, ROOM_DEP)
            End If

            If Receipt_print = "ให้ปริ้นเลย" Then
                Call Print_Report.Print_Sale(RECIVE_NO, False)
            End If
            If Receipt_print = "ให้ปริ้นเลย" Then
                If (RECIVE_NO_FOOD_BAR <> "") Then
                    ' The food-bar receipt is printed separately only when it got a different
                    ' number from the main receipt.
                    If (RECIVE_NO <> RECIVE_NO_FOOD_BAR) Then
                        Call Print_Report.Print_Sale(RECIVE_NO_FOOD_BAR, False)
                    End If
                End If

            End If

            If Cupon_Report = "ให้ปริ้นเลย" Then
                Call Print_Report.Print_coupon_from_no(TdocNum.Text)
            End If

            ' EDIT_ID and IsListroom are set before the form closes, leaving the saved document
            ' number and a flag in place after it closes.
            EDIT_ID = TdocNum.Text


            MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "สำเร็จ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsListroom = True
            Me.Close()
        Else
            ' Answering No to the confirmation saves nothing and enables Button7 again.
            Button7.Enabled = True

        End If
    End Sub
End Class
