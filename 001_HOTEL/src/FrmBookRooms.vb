''' <summary>
''' Builds, checks and saves hotel room bookings from one form: header fields for a document number
''' and a customer, plus a ListView of room lines. The user starts a new document (Button6) or loads
''' one (Button1), picks a customer and rooms by search dialog or Enter key, and adds lines with
''' Button4. CheckRooms compares each line's nights with per-day rows in _booking and colours the
''' line LightGreen or LightSalmon. Button7 saves only when every line is green, then runs SAVE_ADD
''' or SAVE_EDIT depending on Button7's caption, which Clear and the load path set. A save writes a
''' header row to __booking, one row per line to ___booking and one row per room per night to
''' _booking, all tied by the document number.
''' </summary>
Public Class FrmBookRooms

    Private Sub FrmBookRooms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal in the queries
    ''' passed to Connect, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Tstart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tstart.ValueChanged, Tend.ValueChanged
        ' Setting Tend here raises Tend.ValueChanged, which re-enters this handler; the second
        ' pass finds end after start and stops.
        If Tend.Value < Tstart.Value Then
            Tend.Value = Tstart.Value.AddDays(1)
        End If
        ' Counts days on the date parts only, so times are ignored: start 3 Jan 15:00 and end 5
        ' Jan 09:00 give 2.
        Tnum.Text = DateDiff(DateInterval.Day, Tstart.Value.Date, Tend.Value.Date)
        ' A same-day stay still counts as one night, so the line total built from Tnum is never
        ' zero.
        If Tstart.Value.Date = Tend.Value.Date Then
            Tnum.Text = 1
        End If
    End Sub

    ''' <summary>
    ''' Adds the entered room as a new line. Columns are 0 line number, 1 room, 2 details, 3 start,
    ''' 4 end, 5 nights, 6 price, 7 total, 8 status; SumALl, CheckRooms, both save methods and the
    ''' load path read these indexes, so the order must not change.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If TroomNo.Text = "" Then
            MessageBox.Show("รายการ Add ใหม่ ข้อมูลไม่ครบถ้วน ไม่สามารถบันทึกข้อมูลลงใน ListView ได้ กรุณาตรวจสอบ")
        Else
            With ListView1
                Dim num As Integer = .Items.Count
                ' Adding num + 1 creates the item whose text is column 0; num is the index of that
                ' new item.
                .Items.Add(num + 1)
                .Items(num).SubItems.Add(TroomNo.Text)
                .Items(num).SubItems.Add(Tdetails.Text)

                ' The picker value is stored as text, and CheckRooms and both save methods convert
                ' column 3 back to a Date, so it must stay in a form the current culture can read.
                .Items(num).SubItems.Add(Tstart.Value)
                .Items(num).SubItems.Add(Tend.Value)

                .Items(num).SubItems.Add(Tnum.Text)

                ' CDec needs Tprice to hold a number; Button4 is enabled only after SearchROOM has
                ' filled it.
                .Items(num).SubItems.Add(Format(CDec(Tprice.Text), "#,##0.00"))
                ' Line total is nights times price, e.g. 3 × 1,200.00 gives 3,600.00; SumALl later
                ' parses this formatted text back with CDec.
                .Items(num).SubItems.Add(Format(CDec(Tnum.Text) * CDec(Tprice.Text), "#,##0.00"))

                ' Column 8 starts empty; CheckRooms fills it and sets the colour that
                ' Button7_Click requires to be LightGreen.
                .Items(num).SubItems.Add("")
            End With
            ' Entry fields are reset and Button4 disabled first, then the total and every line's
            ' availability are recomputed.
            Me.clear_Add()
            Me.SumALl()
            Me.CheckRooms()
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the total from column 7 on each call rather than keeping a running sum, so it stays
    ''' correct after adds, removals and reloads; an empty list gives 0.00.
    ''' </summary>
    Sub SumALl()
        Dim sum As Decimal = 0
        For i As Integer = 0 To (ListView1.Items.Count - 1)
            sum = sum + CDec(ListView1.Items(i).SubItems(7).Text)
        Next
        LabelTotal.Text = Format(sum, "#,##0.00")
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Customer and room lookups are blocked until Button6 or Button1 has put a document number
        ' in TdocNum.
        If TdocNum.Text = "" Then
            MessageBox.Show("ตรวจสอบ")
            Exit Sub
        End If
        FormSearchCust.ShowDialog()
        ' An empty SelectNO from the dialog is treated as no choice made.
        If FormSearchCust.SelectNO <> "" Then
            ' Setting TCusNo raises TCusNo_TextChanged, which blanks the other customer fields
            ' before SearchCust refills them.
            TCusNo.Text = FormSearchCust.SelectNO
            Call SearchCust()
        End If
    End Sub
    ''' <summary>
    ''' Loads one customer by ID into the header; when no row matches, all customer fields are
    ''' cleared, which leaves TcusName empty so Button7_Click refuses to save.
    ''' </summary>
    Sub SearchCust()
        If TCusNo.Text = "" Then
            MessageBox.Show("รายการ ตรวจสอบ")
            Exit Sub
        End If
        Dim ds As DataSet = Connect("select * from TABLE_CUSTOMER where cusID='" & SqlText(TCusNo.Text) & "'")
        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่พบข้อมูลรหัสลูกค้า : " & TCusNo.Text)
            TCusNo.Text = ""
            TcusName.Text = ""
            TcusTel.Text = ""
            TcusFax.Text = ""
            TcusAddress.Text = ""
            TcusNote.Text = ""
            TcusPrice.SelectedIndex = 0
            TCusNo.Focus()
            Exit Sub
        End If
        ' Only the first matching row is used; reassigning TCusNo can raise TextChanged and blank
        ' the fields, which is why they are filled after it.
        TCusNo.Text = ds.Tables(0).Rows(0)("cusID")
        TcusName.Text = ds.Tables(0).Rows(0)("name")
        TcusTel.Text = ds.Tables(0).Rows(0)("tel")
        TcusFax.Text = ds.Tables(0).Rows(0)("fax")
        TcusAddress.Text = ds.Tables(0).Rows(0)("address")
        TcusNote.Text = ""
        ' TcusPrice holds the price tier that SearchROOM reads when it picks a room price.
        TcusPrice.Text = ds.Tables(0).Rows(0)("typeprice")

        TroomNo.Focus()
    End Sub


    ''' <summary>
    ''' Returns the whole form to an empty new-document state; the caption put on Button7 here is
    ''' the one Button7_Click treats as insert mode.
    ''' </summary>
    Sub Clear()
        clear_Add()
        DateTimePicker1.Value = Date.Now

        Tstatus.Enabled = True
        ' An empty document number keeps search and save blocked until a new or loaded number is
        ' set.
        TdocNum.Text = ""
        Button7.Text = "บันทึก"
        Tstatus.SelectedIndex = 0


        TCusNo.Text = ""
        TcusName.Text = ""
        TcusTel.Text = ""
        TcusFax.Text = ""
        TcusAddress.Text = ""
        TcusNote.Text = ""
        TcusPrice.SelectedIndex = 0
        TCusNo.Focus()


        ' Removing all lines before SumALl resets the total to 0.00.
        ListView1.Items.Clear()
        SumALl()

    End Sub
    ''' <summary>
    ''' Resets only the room-entry inputs; header fields and existing lines stay.
    ''' </summary>
    Sub clear_Add()
        TroomNo.Text = ""
        Tdetails.Text = ""
        ' Passing through a dd/MM/yyyy string drops the time of day, relying on the current
        ' culture reading that order back into a Date.
        Tstart.Value = Format(Date.Now, "dd/MM/yyyy")
        Tend.Value = Format(Date.Now.AddDays(1), "dd/MM/yyyy")
        Tprice.Text = ""
        TroomNo.Focus()

        ' Button4 stays disabled until SearchROOM finds the room.
        Button4.Enabled = False
    End Sub

    ''' <summary>
    ''' Takes the highest stored doc_num, strips the BK-000 prefix, adds one and pads to four
    ''' digits: BK-0000041 gives 41, then BK-0000042; an empty table gives BK-0000001.
    ''' </summary>
    Function GET_DOC() As String
        Dim ds As DataSet = Connect("select top 1 * from __booking order by doc_num desc ")
        If ds.Tables(0).Rows.Count = 0 Then
            Return "BK-000" & Format(1, "0000")
        Else
            ' CInt throws if the text left after removing the prefix is not a whole number.
            Return "BK-000" & Format(CInt(ds.Tables(0).Rows(0)("doc_num").ToString.Replace("BK-000", "")) + 1, "0000")
        End If
    End Function

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Call Clear()
        TdocNum.Text = Me.GET_DOC()
        ' A new document keeps the first status that Clear selected, because Tstatus is locked
        ' until the next Clear.
        Tstatus.Enabled = False
    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call Clear()
    End Sub

    Private Sub TCusNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCusNo.KeyDown
        ' Enter runs the same lookup as choosing from the search dialog.
        If e.KeyCode = Keys.Enter Then
            Call SearchCust()
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the customer ID voids the loaded customer, and the empty TcusName blocks saving
    ''' until a lookup succeeds again.
    ''' </summary>
    Private Sub TCusNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCusNo.TextChanged
        TcusName.Text = ""
        TcusTel.Text = ""
        TcusFax.Text = ""
        TcusAddress.Text = ""
        TcusNote.Text = ""
        TcusPrice.SelectedIndex = 0
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If TdocNum.Text = "" Then
            MessageBox.Show("ตรวจสอบ")
            Exit Sub
        End If
        FormSearchRooms.ShowDialog()

        ' Same pattern as the customer search: an empty SelectNO means nothing was picked.
        If FormSearchRooms.SelectNO <> "" Then
            TroomNo.Text = FormSearchRooms.SelectNO
            Call SearchROOM()
        End If
    End Sub
    ''' <summary>
    ''' Finds the room and prices it by the customer's tier; Button4 is enabled only on a match.
    ''' </summary>
    Sub SearchROOM()

        Dim ds As DataSet = Connect("select * from _rooms_master where No='" & SqlText(TroomNo.Text) & "'")
        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่พบเลขที่ห้อง : " & TroomNo.Text)
            TroomNo.Text = "" : Tprice.Text = ""
            TroomNo.Focus()
            Button4.Enabled = False
            Exit Sub
        Else
            ' Tier A uses Aprice, tier B uses Bprice, and any other value, empty included, uses
            ' nomalPrice.
            If TcusPrice.Text = "A" Then
                Tprice.Text = ds.Tables(0).Rows(0)("Aprice")
            ElseIf TcusPrice.Text = "B" Then
                Tprice.Text = ds.Tables(0).Rows(0)("Bprice")
            Else
                Tprice.Text = ds.Tables(0).Rows(0)("nomalPrice")
            End If
            Tdetails.Focus()
            Button4.Enabled = True
        End If
    End Sub

    Private Sub TroomNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TroomNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SearchROOM()
        End If
    End Sub

    Private Sub TroomNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TroomNo.TextChanged
        ' Any edit to the room number disables Button4, so a line cannot be added with a price
        ' fetched for a different room.
        Button4.Enabled = False
    End Sub

    ''' <summary>
    ''' Saving needs a document number, a customer name, at least one line, and every line green;
    ''' CheckRooms colours a line green only when none of its nights is held in _booking under
    ''' another document.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If TdocNum.Text = "" Then
            MessageBox.Show("กรุณาบันทึกเลขที่เอกสารก่อน ถ้าไม่มีรายการใด กรุณากดยกเลิก")
            Exit Sub
        End If
        If TcusName.Text = "" Then
            MessageBox.Show("กรุณาเพิ่มวันที่ รหัส & ชื่อลูกค้าก่อน")
            Exit Sub
        End If
        If ListView1.Items.Count = 0 Then
            MessageBox.Show("เพิ่มรายการด้วย")
            Exit Sub
        End If
        Dim ST As Boolean = True
        For i As Integer = 0 To (ListView1.Items.Count - 1)
            If ListView1.Items(i).BackColor <> Color.LightGreen Then
                ST = False
            End If
        Next
        If ST = False Then
            MessageBox.Show("กรุณาตรวจไม่มีเลขที่ห้องไม่ถูกต้อง หรือไม่ว่าง")
            Exit Sub
        End If
        ' The caption that Clear or the load path last set on Button7 chooses insert or update.
        If Button7.Text = "บันทึก" Then
            Call SAVE_ADD()
        Else
            Call SAVE_EDIT()
        End If
    End Sub
    Sub SAVE_ADD()
        If MessageBox.Show("ต้องการบันทึกข้อมูลหรือแก้ไขข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim idAdd As Object = get_id("__booking", "id")

        ' The number is fetched again just before insert, so the saved number can differ from the
        ' one shown after Button6 if another booking was saved meanwhile; all rows below use this
        ' new value.
        TdocNum.Text = Me.GET_DOC()

        Dim str As Object
        str = "insert into ""__booking"" (id,doc_num,doc_date,cus_id,cusName,cusTel,CusFax,CusAddress,CusPrice,Note,total,status)"
        str &= " values ("
        str &= idAdd
        str &= ",'" & SqlText(TdocNum.Text) & "'"
        str &= ",'" & DateTimePicker1.Value & "'"
        str &= ",'" & SqlText(TCusNo.Text) & "'"
        str &= ",'" & SqlText(TcusName.Text) & "'"
        str &= ",'" & SqlText(TcusTel.Text) & "'"
        str &= ",'" & SqlText(TcusFax.Text) & "'"
        str &= ",'" & SqlText(TcusAddress.Text) & "'"
        str &= ",'" & SqlText(TcusPrice.Text) & "'"
        str &= ",'" & SqlText(TcusNote.Text) & "'"
        ' LabelTotal's formatted text is parsed back to a number for the total column.
        str &= ",'" & CDec(LabelTotal.Text) & "'"
        str &= ",'" & SqlText(Tstatus.Text) & "'"
        str &= ")"
        Connect(str)

        ' One id is fetched for ___booking and then raised by one per line, so the lines of a
        ' document get consecutive ids.
        idAdd = get_id("___booking", "id")
        For i As Integer = 0 To (ListView1.Items.Count - 1)


            str = "insert into ""___booking"" (id,doc_num,roomNo,roomDetails,startDate,endDate,qty,price,sum"
            str &= ")"
            str &= " values ("
            str &= idAdd
            str &= ",'" & SqlText(TdocNum.Text) & "'"
            str &= ",'" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'"
            str &= ",'" & SqlText(ListView1.Items(i).SubItems(2).Text) & "'"
            str &= ",'" & ListView1.Items(i).SubItems(3).Text & "'"
            str &= ",'" & ListView1.Items(i).SubItems(4).Text & "'"
            str &= ",'" & ListView1.Items(i).SubItems(5).Text & "'"
            ' Price and line total are written unquoted, as numbers converted from the formatted
            ' column text.
            str &= "," & CDec(ListView1.Items(i).SubItems(6).Text)
            str &= "," & CDec(ListView1.Items(i).SubItems(7).Text)
            str &= ")"
            Connect(str)
            ' Update Rooms
            idAdd += 1


            ' Writes one _booking row per night: N runs 0 to nights − 1 from the start date, so
            ' start 10 March with 3 nights gives 10, 11 and 12 March, and the end date itself is
            ' not written. CheckRooms loops over the same days.
            For N As Integer = 0 To CDec(ListView1.Items(i).SubItems(5).Text) - 1
                Dim DateInCheck As Date = ListView1.Items(i).SubItems(3).Text
                Dim ds As DataSet = Connect("Select * from _booking where DateInRoom='" & DateInCheck.AddDays(N).Date & "' And roomNo = '" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'")


                ' A fresh id is fetched for each per-night row.
                Dim id As Object = get_id("_booking", "id")
                str = "insert into _booking (id,roomNo,DateInRoom,typeCus,customer,DocNumERP)"
                str &= " values ("
                str &= id
                str &= ",'" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'"
                str &= ",'" & DateInCheck.AddDays(N).Date & "'"
                str &= ",'จอง'"
                str &= ",'" & SqlText(TcusName.Text) & "'"

                str &= ",'" & SqlText(TdocNum.Text) & "'"
                str &= ")"
                Connect(str)
            Next
        Next
        MessageBox.Show("บันทึกข้อมูลการจองห้องเรียบร้อยแล้ว")
        ' After a successful insert the form goes back to the new-document state.
        Call Clear()

    End Sub

    ''' <summary>
    ''' Update path: detail rows are deleted, the header is updated, and this document's per-night
    ''' rows are deleted, then all lines are inserted again in the same way as SAVE_ADD.
    ''' </summary>
    Sub SAVE_EDIT()
        If MessageBox.Show("ต้องการบันทึกข้อมูลหรือแก้ไขข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub

        '-----------ลบข้อมูลเก่า------
        Connect("delete from ""___booking"" Where doc_num='" & SqlText(TdocNum.Text) & "'")
        Dim IDparent As Object
        '---------- Update Booking --------
        Dim str As Object = "update ""__booking"" set "
        str &= "doc_date='" & DateTimePicker1.Value & "'"
        str &= ",cus_id='" & SqlText(TCusNo.Text) & "'"
        str &= ",cusName='" & SqlText(TcusName.Text) & "'"
        str &= ",cusTel='" & SqlText(TcusTel.Text) & "'"
        str &= ",CusFax='" & SqlText(TcusFax.Text) & "'"
        str &= ",CusAddress='" & SqlText(TcusAddress.Text) & "'"
        str &= ",CusPrice='" & SqlText(TcusPrice.Text) & "'"
        str &= ",Note='" & SqlText(TcusNote.Text) & "'"
        str &= ",total='" & CDec(LabelTotal.Text) & "'"
        str &= ",status='" & SqlText(Tstatus.Text) & "'"
        str &= " where doc_num='" & SqlText(TdocNum.Text) & "'"
        Connect(str)

        ' Because this document's own nights are replaced here, CheckRooms skips rows with the
        ' current DocNumERP so an edited booking does not conflict with itself.
        Connect("delete from ""_booking"" Where DocNumERP='" & SqlText(TdocNum.Text) & "'")

        ' Line ids again start from get_id and rise by one per line.
        IDparent = get_id("___booking", "id")
        For i As Integer = 0 To (ListView1.Items.Count - 1)


            str = "insert into ""___booking"" (id,doc_num,roomNo,roomDetails,startDate,endDate,qty,price,sum"
            str &= ")"
            str &= " values ("
            str &= IDparent
            str &= ",'" & SqlText(TdocNum.Text) & "'"
            str &= ",'" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'"
            str &= ",'" & SqlText(ListView1.Items(i).SubItems(2).Text) & "'"
            str &= ",'" & ListView1.Items(i).SubItems(3).Text & "'"
            str &= ",'" & ListView1.Items(i).SubItems(4).Text & "'"
            str &= ",'" & ListView1.Items(i).SubItems(5).Text & "'"
            str &= "," & CDec(ListView1.Items(i).SubItems(6).Text)
            str &= "," & CDec(ListView1.Items(i).SubItems(7).Text)
            str &= ")"
            Connect(str)
            ' Update Rooms
            IDparent += 1
            ' Same per-night expansion as SAVE_ADD: one row for each night from the start date.
            For N As Integer = 0 To CDec(ListView1.Items(i).SubItems(5).Text) - 1
                Dim DateInCheck As Date = ListView1.Items(i).SubItems(3).Text
                '---------ตรวจสอบการลงตาราง _booking-----------
                Dim ds As DataSet = Connect("Select * from _booking where DateInRoom='" & DateInCheck.AddDays(N).Date & "' And roomNo = '" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'")
                '-----------------------
                Dim id As Object = get_id("_booking", "id")
                str = "insert into _booking (id,roomNo,DateInRoom,typeCus,customer,DocNumERP)"
                str &= " values ("
                str &= id
                str &= ",'" & SqlText(ListView1.Items(i).SubItems(1).Text) & "'"
                str &= ",'" & DateInCheck.AddDays(N).Date & "'"
                str &= ",'จอง'"
                str &= ",'" & SqlText(TcusName.Text) & "'"

                str &= ",'" & SqlText(TdocNum.Text) & "'"
                str &= ")"
                Connect(str)
            Next
        Next
        MessageBox.Show("บันทึกข้อมูลการจองห้องเรียบร้อยแล้ว")
        Call Clear()

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อน")
            Exit Sub
        Else
            ListView1.SelectedItems(0).Remove()
            For i As Integer = 0 To (ListView1.Items.Count - 1)
                ListView1.Items(i).SubItems(0).Text = i + 1
            Next
            ' Other lines keep their colours; only the total is recomputed.
            Me.SumALl()
        End If

    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call CheckRooms()
    End Sub

    ''' <summary>
    ''' For each line, queries _booking for every night and ignores rows of the current document.
    ''' Conflicting dates are gathered in column 8, and a line with none turns LightGreen, otherwise
    ''' LightSalmon.
    ''' </summary>
    Sub CheckRooms()
        For x As Integer = 0 To ListView1.Items.Count - 1
            ' Column 8 is cleared first so a rerun does not append to earlier results.
            ListView1.Items(x).SubItems(8).Text = ""
            For i As Integer = 0 To (CDec(ListView1.Items(x).SubItems(5).Text) - 1)
                Dim DateInCheck As Date = ListView1.Items(x).SubItems(3).Text
                Dim ds As DataSet = Connect("Select * from _booking where DateInRoom='" & DateInCheck.AddDays(i).Date & "' And roomNo = '" & SqlText(ListView1.Items(x).SubItems(1).Text) & "' And DocNumERP<> '" & SqlText(TdocNum.Text) & "'")
                If ds.Tables(0).Rows.Count <> 0 Then
                    ' The first conflict writes the booked prefix, and each conflicting date is
                    ' then added as dd/MM/yyyy.
                    If ListView1.Items(x).SubItems(8).Text = "" Then ListView1.Items(x).SubItems(8).Text = "จองแล้ว"
                    ListView1.Items(x).SubItems(8).Text &= " " & Format(DateInCheck.AddDays(i).Date, "dd/MM/yyyy") & "  "
                End If
            Next
            If ListView1.Items(x).SubItems(8).Text = "" Then
                ListView1.Items(x).SubItems(8).Text = "สถานะปกติ ว่าง"
                ListView1.Items(x).BackColor = Color.LightGreen
            Else
                ListView1.Items(x).BackColor = Color.LightSalmon
            End If
        Next
    End Sub


    ''' <summary>
    ''' Loads a saved booking: Clear runs first, then the header comes from __booking and the lines
    ''' from ___booking in id order, which is the order they were inserted.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FormSearchBooking.ShowDialog()
        If FormSearchBooking.SelectNO <> "" Then
            Call Clear()

            TdocNum.Text = FormSearchBooking.SelectNO

            Dim ds As DataSet = Connect("select * from __booking where doc_num='" & SqlText(TdocNum.Text) & "'")
            Dim ds1 As DataSet = Connect("select * from ___booking where doc_num='" & SqlText(TdocNum.Text) & "' order by id asc")

            ' Only the first header row is read, so the chosen document must exist in __booking.
            DateTimePicker1.Value = ds.Tables(0).Rows(0)("doc_date")
            TCusNo.Text = ds.Tables(0).Rows(0)("cus_id")
            TcusName.Text = ds.Tables(0).Rows(0)("cusName")
            TcusTel.Text = ds.Tables(0).Rows(0)("cusTel")
            TcusFax.Text = ds.Tables(0).Rows(0)("CusFax")
            TcusAddress.Text = ds.Tables(0).Rows(0)("CusAddress")
            TcusPrice.Text = ds.Tables(0).Rows(0)("CusPrice")
            TcusNote.Text = ds.Tables(0).Rows(0)("Note")
            ' Tstatus stays editable for a loaded document, because Clear re-enabled it.
            Tstatus.Text = ds.Tables(0).Rows(0)("status")

            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                With ListView1
                    Dim num As Integer = .Items.Count
                    .Items.Add(num + 1)

                    .Items(num).SubItems.Add(ds1.Tables(0).Rows(i)("roomNo"))
                    .Items(num).SubItems.Add(ds1.Tables(0).Rows(i)("roomDetails"))
                    .Items(num).SubItems.Add(ds1.Tables(0).Rows(i)("startDate"))
                    .Items(num).SubItems.Add(ds1.Tables(0).Rows(i)("endDate"))
                    .Items(num).SubItems.Add(ds1.Tables(0).Rows(i)("qty"))

                    .Items(num).SubItems.Add(Format(CDec(ds1.Tables(0).Rows(i)("price")), "#,##0.00"))
                    .Items(num).SubItems.Add(Format(CDec(ds1.Tables(0).Rows(i)("sum")), "#,##0.00"))
                    ' Loaded lines are marked free and green without a query, so Button7 accepts
                    ' them unless CheckRooms runs again and finds a conflict.
                    .Items(num).SubItems.Add("สถานะปกติ ว่าง")
                    .Items(num).BackColor = Color.LightGreen
                End With
            Next

            ' This caption switches Button7 to update mode until Clear sets the insert caption
            ' again.
            Button7.Text = "แก้ไขข้อมูล"
            Call SumALl()

        End If

    End Sub
End Class
