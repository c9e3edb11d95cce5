Imports HOTEL
Imports HOTEL.Module1

' The check-in jobs (FrmCheckIn, FrmCheckIn_EditOnly), opened as the main form opens them, against
' the seed of 001_HOTEL/db (02-seed.sql, 06-checkin.sql).
Public Class CheckInTests

    Friend Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    ' Runs the action; every modal window it opens is answered: a message box with Yes, an input box
    ' with input, a window named in steps by its step, a print preview once it holds its pages (their
    ' count is returned as "pages N"), any other dialog of the program by its OK button (FormConfirmPay,
    ' FormConfirmOverBill) or by closing it. Returns the message texts and the windows' names, in order.
    Friend Shared Function Answering(ByVal action As Action, Optional ByVal input As String = "", Optional ByVal steps As Dictionary(Of String, Action(Of Form)) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim done As New HashSet(Of Form)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not done.Contains(x)).ToList()
                                       Dim text = f.GetType().GetField("msgbox_text", Flags)
                                       Dim box = f.Controls.OfType(Of TextBox).FirstOrDefault()
                                       If text IsNot Nothing Then
                                           seen.Add(CStr(text.GetValue(f)))
                                           f.DialogResult = DialogResult.Yes
                                       ElseIf TypeOf f Is PrintPreviewDialog Then
                                           Dim pages = GetType(PrintPreviewControl).GetField("page_infos", Flags).GetValue(CType(f, PrintPreviewDialog).PrintPreviewControl)
                                           If pages Is Nothing Then Continue For
                                           seen.Add("pages " & CType(pages, Array).Length)
                                           f.Close()
                                       ElseIf steps IsNot Nothing AndAlso steps.ContainsKey(f.Name) Then
                                           seen.Add(f.Name)
                                           f.BeginInvoke(steps(f.Name), f)
                                       ElseIf f.Modal AndAlso box IsNot Nothing AndAlso f.AcceptButton IsNot Nothing Then
                                           box.Text = input
                                           f.AcceptButton.PerformClick()
                                       ElseIf f.Modal Then
                                           seen.Add(f.Name)
                                           Dim ok = TryCast(f.Controls("ButtonOK"), Button)
                                           If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
                                       Else
                                           Continue For
                                       End If
                                       done.Add(f)
                                   Next
                               End Sub
            t.Start()
            action()
            Ui.Pump()
        End Using
        Return seen
    End Function

    ' Finds the returning guest by phone and picks the one match, as a double-click on the list does.
    Friend Shared Sub PickGuest(ByVal f As FrmCheckIn, ByVal phone As String)
        f.TCusSearch.Focus()
        f.TCusSearch.Text = phone
        f.ListView1.Items(0).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.ListView1, {EventArgs.Empty})
    End Sub

    ' A free room is checked in and paid: the form opens with the room on the bill, the payment is
    ' confirmed in FormConfirmPay, and the stay, its payment line and the receipt line are stored.
    <Fact>
    Public Sub CheckIn_AFreeRoom_StoresTheStayAndItsPayment()
        Ui.Run(Sub()
                   checkin_mode = "CheckIn"
                   Dim f As New FrmCheckIn With {.tmp_room = "101", .Fstart = Date.Now, .Fend = Date.Now.AddDays(1)}
                   Assert.Empty(Answering(Sub() f.Show()))
                   Assert.Equal("101", f.Grid1(1, 2))
                   Assert.Equal("รายชั่วโมง", f.ComboBox1.Text)
                   PickGuest(f, "0822222222")
                   Assert.Equal("CU0101", f.TCusID.Text)
                   f.Button13.PerformClick()
                   Dim due As Decimal = CDec(f.Tpay.Text)
                   Assert.True(due > 0)

                   Dim msgs = Answering(Sub() f.Button7.PerformClick())
                   Assert.Equal({"ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "FormConfirmPay", "FormShowDEP", "บันทึกข้อมูลเรียบร้อยแล้ว"}, msgs)
                   Assert.False(f.Visible)
                   Dim doc = f.TdocNum.Text
                   Dim stay = connect("SELECT book_type, total_pay, room_deposit FROM MONEY_PAY WHERE booking_no = @p0 AND room_no = '101'", doc).Tables(0)
                   Assert.Equal("ลงทะเบียนเข้าพัก", stay.Rows(0)("book_type"))
                   Assert.Equal(due, CDec(stay.Rows(0)("total_pay")))
                   Assert.Equal(500D, CDec(stay.Rows(0)("room_deposit")))
                   Dim line = connect("SELECT salecode, Amount FROM T_BillCash WHERE noreceipt = @p0 AND Name = '101'", doc).Tables(0)
                   Assert.Equal(due, CDec(line.Rows(0)("Amount")))
                   Assert.Equal(1, connect("SELECT book_status FROM BOOK WHERE book_no = @p0 AND book_room_type LIKE '101-%'", doc).Tables(0).Rows(0)(0))
               End Sub)
    End Sub

    ' A room is booked ahead (checkin_mode "Book": the advance rate) without payment.
    <Fact>
    Public Sub Book_ARoom_StoresTheBookingAtTheAdvanceRate()
        Ui.Run(Sub()
                   checkin_mode = "Book"
                   Dim f As New FrmCheckIn With {.tmp_room = "201", .Fstart = Date.Now.AddDays(2), .Fend = Date.Now.AddDays(3)}
                   Assert.Empty(Answering(Sub() f.Show()))
                   Assert.Equal("ล่วงหน้า", f.ComboBox1.Text)
                   PickGuest(f, "0822222222")
                   Assert.Equal(1000D, CDec(f.Grid1(1, 8)))

                   Dim msgs = Answering(Sub() f.Button7.PerformClick())
                   Assert.Equal({"ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "FormShowDEP", "บันทึกข้อมูลเรียบร้อยแล้ว"}, msgs)
                   Dim book = connect("SELECT book_status, total_room, total_pay FROM BOOK WHERE book_no = @p0 AND book_room_type LIKE '201-%'", f.TdocNum.Text).Tables(0)
                   Assert.Equal(2, book.Rows(0)("book_status"))
                   Assert.Equal(1000D, CDec(book.Rows(0)("total_room")))
                   Assert.Equal(0D, CDec(book.Rows(0)("total_pay")))
               End Sub)
    End Sub

    ' An existing check-in is opened for edit and saved: the guest's changed name reaches the
    ' customer. The save's confirmation and the rest of its SQL are hidden strings (placeholders).
    <Fact>
    Public Sub EditCheckIn_LoadsTheStay_AndSavesTheGuest()
        Ui.Run(Sub()
                   Dim f As New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   Answering(Sub() f.Show())
                   Assert.Equal("102", f.Grid1(1, 2))
                   Assert.Equal("มานี", f.TcusName.Text)
                   f.TcusName.Text = "มานะ"

                   Dim msgs = Answering(Sub() f.Button7.PerformClick())
                   Assert.Equal(HiddenString.GetString(2664), msgs.First())
                   Assert.Equal(HiddenString.GetString(2792), msgs.Last())
                   Assert.Equal("มานะ", connect("SELECT [ชื่อผู้เข้าพัก] FROM Customer WHERE cusID = 'C00-00001'").Tables(0).Rows(0)(0))
               End Sub)
    End Sub
End Class
