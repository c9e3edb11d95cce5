Imports HOTEL.Module1

' The booking and room pop-up jobs: each form opened as the main form
' opens it, its dialogs and message boxes answered from here, the result read from the screen and
' the database. Rows: 001_HOTEL/db/02-seed.sql and 07-booking.sql.
Public Class BookingTests

    ' Runs open, which shows a window modally. Each window named in steps gets its step once it
    ' shows; message boxes are answered Yes (or OK). Returns the messages and the names of the
    ' windows answered, in order.
    Private Shared Function Modal(ByVal open As Action, ByVal steps As Dictionary(Of String, Action(Of Form))) As List(Of String)
        ' Collects, in the order they happen, each answered message box's text and each stepped
        ' window's Name. This list is the function's result.
        Dim seen As New List(Of String)
        ' Holds the forms that were visible at the previous tick, so a window is handled once,
        ' when it first appears. Without it, a window still open would get its step again every 50
        ' ms.
        Dim up As New List(Of Form)
        ' A Windows Forms timer ticks through the message loop, and that includes the nested loop
        ' of a ShowDialog. Its handler therefore keeps running while open() is blocked in a modal
        ' window. Using disposes the timer once Ui.Pump returns.
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim shown = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
                                   ' Only forms visible now but not at the last tick are new. A
                                   ' form that was hidden and then shown again counts as new once
                                   ' more.
                                   For Each f In shown.Except(up)
                                       ' The lambdas below capture w, and they run later through
                                       ' BeginInvoke.
                                       Dim w = f
                                       ' Message boxes are recognised by their form type's name.
                                       ' Their text is read from that form's non-public instance
                                       ' field msgbox_text.
                                       If w.GetType().Name.Contains("MessageBox") Then
                                           seen.Add(CStr(w.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(w)))
                                           ' Yes is preferred, then OK. If neither button exists,
                                           ' yes is Nothing and the box is closed instead.
                                           Dim yes = w.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Yes" OrElse b.Text = "OK")
                                           ' BeginInvoke runs the answer after this tick handler
                                           ' returns. The handler sets up before any dialog the
                                           ' click opens starts its own loop. Otherwise the next
                                           ' tick would treat the same window as new again.
                                           w.BeginInvoke(Sub() If yes Is Nothing Then w.Close() Else yes.PerformClick())
                                       ElseIf steps.ContainsKey(w.Name) Then
                                           ' The window's name is recorded before its step runs,
                                           ' so it comes before any message the step causes.
                                           seen.Add(w.Name)
                                           ' Steps are keyed by the form's Name, not its type;
                                           ' FrmAddBook2 is a FrmAddBook. The step receives the
                                           ' form itself.
                                           w.BeginInvoke(Sub() steps(w.Name)(w))
                                       End If
                                   Next
                                   ' Windows that closed drop out of up. If one reopens, it is
                                   ' answered again, as the InputBox is in the housekeeping test.
                                   up = shown
                               End Sub
            ' The timer must start before open(), because open() does not return until its modal
            ' window closes.
            t.Start()
            open()
            Ui.Pump()
        End Using
        Return seen
    End Function

    Private Shared Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of String)
        Return connect(sql, values).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToList()
    End Function

    ' Picks the row whose first column is text, as the user double-clicks it.
    Friend Shared Sub Pick(ByVal list As ListView, ByVal text As String)
        ' First throws if no item has that text, so a missing row fails the test here. Selecting
        ' the item first lets the double-click handler see it as selected.
        list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text).Selected = True
        ' OnDoubleClick is protected on Control, so it is called through reflection. This raises
        ' DoubleClick the way a user's double-click would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Builds a one-entry step table. Callers add more windows with Add.
    ''' </summary>
    Private Shared Function Steps(ByVal name As String, ByVal [step] As Action(Of Form)) As Dictionary(Of String, Action(Of Form))
        Return New Dictionary(Of String, Action(Of Form)) From {{name, [step]}}
    End Function

    ' Only message boxes are answered.
    Private Shared Function NoWindows() As Dictionary(Of String, Action(Of Form))
        ' An empty table, so Modal answers message boxes only.
        Return New Dictionary(Of String, Action(Of Form))
    End Function

    ''' <summary>
    ''' Drives the whole path from the room map: the booked room opens ClickBook, the booking is
    ''' cancelled, and the room then starts a check-in.
    ''' </summary>
    <Fact>
    Public Sub ClickBook_CancelsTheRoomsBooking()
        Ui.Run(Sub()
                   ' Puts booking 1 back into its booked status, so the result does not depend on
                   ' the order the tests run in.
                   connect("UPDATE [TMP_ROOM] SET [STATUS]=N'จอง' WHERE [CODE]='1'")
                   ' The default instance of the main form. Show runs its Load and ListRooms, so
                   ' the Room102 button exists afterwards.
                   Dim main = HOTEL.My.MyProject.Forms.frmMain1
                   main.Show()
                   ' A lookup, not a stored button: ListRooms clears the panel and builds new
                   ' buttons. After the dialog reports ISOK, the earlier button is gone and only a
                   ' fresh lookup by name finds the current one.
                   Dim room = Function() CType(main.FlowLayoutPanel1.Controls("Room102"), Button)
                   Dim f As HOTEL.ClickBook = Nothing
                   ' Room_Click opens ClickBook because a CHECK_MASTER_DATA row exists for room
                   ' 102. The step presses ButtonX3, and Modal answers the confirmation that
                   ' follows with Yes.
                   Dim seen = Modal(Sub() room().PerformClick(), Steps("ClickBook", Sub(w)
                                                                                          f = w
                                                                                          f.ButtonX3.PerformClick()
                                                                                      End Sub))
                   ' ClickBook is named first because its step ran first; the box's text follows.
                   Assert.Equal({"ClickBook", "ั้คุณต้องการยกเลิกใบจอง ใช่หรือไม่ !!"}, seen)
                   Assert.Equal("เลขที่ห้อง 102", f.Text)
                   ' ISOK is what makes Room_Click reload the map. CodeErr must be False, or
                   ' Timer1_Tick would not reload it.
                   Assert.True(f.ISOK)
                   Assert.False(CodeErr)
                   Assert.Equal({"ยกเลิกการจอง"}, Rows("SELECT [STATUS] FROM [TMP_ROOM] WHERE [CODE]='1'"))
                   Assert.Equal({"1|102"}, Rows("SELECT [RECONCILE_CD],[RECONCILE_TEXT] FROM [LOG_DATA] WHERE [RECONCILE_CD]='1'"))
                   ' The room is free on the map: a click starts a check-in.
                   Dim before = Application.OpenForms.Cast(Of Form).ToList()
                   Ui.Answering(Sub() room().PerformClick())
                   ' ButtonItem10_Click opens FrmCheckIn with Show, not ShowDialog, so it is found
                   ' among the forms that are open after the click.
                   Dim shown = Application.OpenForms.Cast(Of Form).Except(before).ToList()
                   ' FrmCheckIn alone means neither ClickBook nor ClickClean opened. The room
                   ' therefore has no CHECK_MASTER_DATA row and no open RoomTimeState row.
                   Assert.Equal({"FrmCheckIn"}, shown.Select(Function(x) x.Name))
                   ' Closed so that later tests do not find it among the open forms.
                   shown.ForEach(Sub(x) x.Close())
                   ' The other ClickBook tests open this booking.
                   connect("INSERT INTO [CHECK_MASTER_DATA] ([ROOMNO],[LOGID]) VALUES (N'102',N'1')")
               End Sub)
    End Sub

    ''' <summary>
    ''' Opens ClickBook directly, the way Room_Click does, and checks that its ButtonX4 leads to the
    ''' booking entry window.
    ''' </summary>
    <Fact>
    Public Sub ClickBook_OpensTheBookingEntryOfItsType()
        Ui.Run(Sub()
                   Dim f As New HOTEL.ClickBook
                   f.RoomNo = "102"
                   Dim entry As HOTEL.FrmAddBook = Nothing
                   ' The step uses f, which is the same object as w. ButtonX4 then opens the entry
                   ' window modally from inside ClickBook.
                   Dim answers = Steps("ClickBook", Sub(w) f.ButtonX4.PerformClick())
                   answers.Add("FrmAddBook2", Sub(w)
                                                  entry = w
                                                  w.Close()
                                              End Sub)
                   ' The order shows the entry window opened from within ClickBook's own modal
                   ' loop.
                   Assert.Equal({"ClickBook", "FrmAddBook2"}, Modal(Sub() f.ShowDialog(), answers))
                   ' The entry window is filled with the booking number and the room that
                   ' ClickBook was opened for.
                   Assert.Equal("1", entry.TbookNo.Text)
                   Assert.Equal("102", entry.TroomNo.Text)
                   Assert.True(f.ISOK)
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks the timed-room checkout: the package charge and the power record.
    ''' </summary>
    <Fact>
    Public Sub ClickClean_ChargesTheHourlyPackage_AndSwitchesThePowerOff()
        Ui.Run(Sub()
                   ' Clears the fields under test on every row, so the values read afterwards come
                   ' only from this run.
                   connect("UPDATE [RoomTimeState] SET [Type]='', [RcvMoney]=0, [Remark1]=''")
                   ' A second open timed row, for room 201, shows that only room 101's row gets
                   ' charged.
                   connect("INSERT INTO [RoomTimeState] ([ID],[RoomType]) VALUES (2,N'201')")
                   Dim f As New HOTEL.ClickClean
                   f.RoomNo = "101"
                   Assert.Equal({"ClickClean"}, Modal(Sub() f.ShowDialog(), Steps("ClickClean", Sub(w)
                                                                                                    f.RichTextBox1.Text = "late"
                                                                                                    f.ButtonX3.PerformClick()
                                                                                                End Sub)))
                   ' The title is a fixed text followed by the room number.
                   Assert.Equal("計時功能101", f.Text)
                   Assert.True(f.ISOK)
                   ' The other open timed room is left as it was.
                   Assert.Equal({"|0.00|"}, Rows("SELECT [Type], [RcvMoney], [Remark1] FROM [RoomTimeState] WHERE [ID]=2"))
                   ' Once row 2 is gone, the select without a WHERE below reads the first
                   ' remaining row.
                   connect("DELETE FROM [RoomTimeState] WHERE [ID]=2")
                   Dim r = connect("SELECT [Type], [RcvMoney], [Remark1] FROM [RoomTimeState]").Tables(0).Rows(0)
                   Assert.Equal("計時包房", r(0))
                   ' The charge stored for the hourly package is 100.
                   Assert.Equal(100D, CDec(r(1)))
                   ' Remark1 starts with the user and the room, each between slashes. Only its
                   ' start and end are checked.
                   Assert.StartsWith("/" & loginName & "/101/", r(2).ToString)
                   Assert.EndsWith("/late|M01|7|", r(2).ToString)
                   ' TOP 1 ordered by ID DESC reads the newest power record for room 101. It must
                   ' be off, give the same package text as Type, and name the logged-in user.
                   Assert.Equal({"off|計時包房|" & loginName}, Rows("SELECT TOP 1 [State],[Reason],[UserName] FROM [RoomPower] WHERE [RoomNo]='101' ORDER BY [ID] DESC"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickClean_ReportsARepair()
        Ui.Run(Sub()
                   ' Every RcvMoney is zeroed and row 2 is recreated at 0, so the check below
                   ' shows that only row 1 was paid.
                   connect("UPDATE [FREE_RoomState] SET [RcvMoney]=0")
                   connect("DELETE FROM [FREE_RoomState] WHERE [ID]=2")
                   connect("INSERT INTO [FREE_RoomState] ([ID],[RcvMoney]) VALUES (2,0)")
                   connect("UPDATE [RoomTimeState] SET [Remark1]=''")
                   Dim f As New HOTEL.ClickClean
                   f.RoomNo = "101"
                   Modal(Sub() f.ShowDialog(), Steps("ClickClean", Sub(w)
                                                                       f.RichTextBox1.Text = "leak"
                                                                       ' ButtonX6 reports the repair, and the text typed
                                                                       ' into RichTextBox1 becomes its detail.
                                                                       f.ButtonX6.PerformClick()
                                                                   End Sub))
                   Assert.True(f.ISOK)
                   ' Only the room's own row gets its money.
                   Assert.Equal({"1|100.00", "2|0.00"}, Rows("SELECT [ID],[RcvMoney] FROM [FREE_RoomState] ORDER BY [ID]"))
                   ' The repair detail is stored in Remark1 after the REPAIR! marker, followed by
                   ' the same ending as a checkout.
                   Assert.EndsWith("/REPAIR!leak|M01|7|", Rows("SELECT [Remark1] FROM [RoomTimeState]")(0))
                   ' The newest REPAIR row holds the user, the room and the typed detail.
                   Assert.Equal(loginName & "|101|leak", Rows("SELECT [User_Repair],[Room],[Detile] FROM [REPAIR] ORDER BY [ID] DESC").First())
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickClean_SwitchesThePowerOnAndOff_WhenManualPowerIsAllowed()
        Ui.Run(Sub()
                   ' Removes earlier rows for room 201, so the list ordered by ID holds only this
                   ' test's switches.
                   connect("DELETE FROM [RoomPower] WHERE [RoomNo]='201'")
                   Dim f As New HOTEL.ClickClean
                   Dim states As New List(Of String)
                   ' Records "ButtonX14.Enabled/ButtonX15.Enabled" each time it is called.
                   Dim look = Sub() states.Add(f.ButtonX14.Enabled & "/" & f.ButtonX15.Enabled)
                   f.RoomNo = "201"
                   Modal(Sub() f.ShowDialog(), Steps("ClickClean", Sub(w)
                                                                       look()
                                                                       f.ButtonX14.PerformClick()
                                                                       look()
                                                                       f.ButtonX15.PerformClick()
                                                                       look()
                                                                       f.Close()
                                                                   End Sub))
                   ' Only one of the two power buttons is enabled at a time, and each press swaps
                   ' which one it is. A room that starts with no power record starts with
                   ' ButtonX14 enabled.
                   Assert.Equal({"True/False", "False/True", "True/False"}, states)
                   Assert.Equal({"on|人工啟動", "off|人工關閉"}, Rows("SELECT [State],[Reason] FROM [RoomPower] WHERE [RoomNo]='201' ORDER BY [ID]"))
                   ' The power presses are enough to set ISOK; the form is closed without any
                   ' other action.
                   Assert.True(f.ISOK)

                   ' MANUAL_POWER is a shared setting. Finally restores it, so a failed assert
                   ' cannot leave it off for other tests.
                   MANUAL_POWER = False
                   Try
                       f = New HOTEL.ClickClean
                       f.RoomNo = "201"
                       Modal(Sub() f.ShowDialog(), Steps("ClickClean", Sub(w)
                                                                           look()
                                                                           f.Close()
                                                                       End Sub))
                   Finally
                       MANUAL_POWER = True
                   End Try
                   ' With manual power off, both buttons are disabled from the start.
                   Assert.Equal("False/False", states.Last())
                   ' A ClickClean closed with no action leaves ISOK False.
                   Assert.False(f.ISOK)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickClean_ChangesTheMonitoring()
        Ui.Run(Sub()
                   Dim f As New HOTEL.ClickClean
                   f.RoomNo = "101"
                   Modal(Sub() f.ShowDialog(), Steps("ClickClean", Sub(w) f.ButtonX2.PerformClick()))
                   Assert.True(f.ISOK)
                   ' ButtonX2 writes a power-on record that carries its own reason.
                   Assert.Equal("on|更換監控", Rows("SELECT [State],[Reason] FROM [RoomPower] WHERE [RoomNo]='101' ORDER BY [ID] DESC").First())
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmBookRooms_RecordsABooking_WithTheCustomerAndRoomPickedInTheSearches()
        Ui.Run(Sub()
                   ' With __booking empty, Button6 gives the first document number. Room 101 also
                   ' starts with no booked nights.
                   connect("DELETE FROM [_booking] WHERE [roomNo]='101'")
                   connect("DELETE FROM [__booking]")
                   ' Thirty days ahead keeps the nights clear of seed rows near today.
                   Dim day = Date.Today.AddDays(30)
                   Dim f = HOTEL.My.MyProject.Forms.FrmBookRooms
                   f.Show()
                   Ui.Pump()
                   f.Button6.PerformClick()
                   Assert.Equal("BK-0000001", f.TdocNum.Text)
                   ' The search windows are default instances, so Pick works on the same
                   ' FormSearchCust that Button2 showed. Choosing C001 fills in the customer name
                   ' and price class.
                   Assert.Equal({"FormSearchCust"}, Modal(Sub() f.Button2.PerformClick(), Steps("FormSearchCust", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchCust.ListView1, "C001"))))
                   Assert.Equal({"บริษัท ทดสอบ จำกัด", "A"}, {f.TcusName.Text, f.TcusPrice.Text})
                   Assert.Equal({"FormSearchRooms"}, Modal(Sub() f.Button3.PerformClick(), Steps("FormSearchRooms", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchRooms.ListView1, "101"))))
                   ' The room's price for class A is 700.
                   Assert.Equal(700D, CDec(f.Tprice.Text))
                   f.Tstart.Value = day
                   f.Tend.Value = day.AddDays(2)
                   f.Button4.PerformClick()
                   Dim line = f.ListView1.Items(0)
                   ' SubItems 1, 5, 7 and 8 are the room, nights, amount and status. Two nights at
                   ' 700 give 1,400.00.
                   Assert.Equal({"101", "2", "1,400.00", "สถานะปกติ ว่าง"}, {line.SubItems(1).Text, line.SubItems(5).Text, line.SubItems(7).Text, line.SubItems(8).Text})
                   Assert.Equal("1,400.00", f.LabelTotal.Text)
                   ' The confirmation is answered Yes, then the done message is answered OK.
                   Assert.Equal({"ต้องการบันทึกข้อมูลหรือแก้ไขข้อมูลนี้ใช่หรือไม่", "บันทึกข้อมูลการจองห้องเรียบร้อยแล้ว"}, Modal(Sub() f.Button7.PerformClick(), NoWindows()))
                   ' total is cast to INT so the row reads 1400, not a decimal text.
                   Assert.Equal("BK-0000001|C001|บริษัท ทดสอบ จำกัด|1400", Rows("SELECT TOP 1 [doc_num],[cus_id],[cusName],CAST([total] AS INT) FROM [__booking] ORDER BY [id] DESC").First())
                   ' One _booking row is written per night: day and day+1, but not the end date.
                   ' Both sides are formatted as yyyy-MM-dd with the invariant culture, so any
                   ' time part is dropped.
                   Assert.Equal({day, day.AddDays(1)}.Select(Function(d) d.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)), connect("SELECT [DateInRoom] FROM [_booking] WHERE [roomNo]='101' AND [DocNumERP]='BK-0000001' ORDER BY [DateInRoom]").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0)).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)))
                   ' Saving empties the room list for the next document.
                   Assert.Equal(0, f.ListView1.Items.Count)

                   ' A second booking gets the next number and can't take the first one's night.
                   f.Button6.PerformClick()
                   ' The number goes up by one after a saved document.
                   Assert.Equal("BK-0000002", f.TdocNum.Text)
                   Modal(Sub() f.Button2.PerformClick(), Steps("FormSearchCust", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchCust.ListView1, "C001")))
                   Modal(Sub() f.Button3.PerformClick(), Steps("FormSearchRooms", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchRooms.ListView1, "101")))
                   f.Tstart.Value = day.AddDays(1)
                   f.Button4.PerformClick()
                   ' The status column shows the night that the first booking holds, as dd/MM/yyyy
                   ' followed by two spaces.
                   Assert.Equal("จองแล้ว " & day.AddDays(1).ToString("dd/MM/yyyy") & "  ", f.ListView1.Items(0).SubItems(8).Text)
                   ' A line with a taken night stops the save with a single message, before any
                   ' confirmation.
                   Assert.Equal({"กรุณาตรวจไม่มีเลขที่ห้องไม่ถูกต้อง หรือไม่ว่าง"}, Modal(Sub() f.Button7.PerformClick(), NoWindows()))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickClean_InHousekeepingMode_ReportsTheRepairUnderTheMembersCard()
        Ui.Run(Sub()
                   Dim f As New HOTEL.ClickClean
                   ' card starts as a card the seed rows do not hold. The step presses repair
                   ' twice and switches card to M01 in between, so the first InputBox gets X9 and
                   ' the second gets M01.
                   Dim card = "X9"
                   Dim answers = Steps("ClickClean", Sub(w)
                                                         f.ButtonX6.PerformClick()
                                                         card = "M01"
                                                         f.ButtonX6.PerformClick()
                                                     End Sub)
                   ' The InputBox window has no name.
                   answers.Add("", Sub(w)
                                       ' card is read when the InputBox shows, so each box gets
                                       ' the value set just before its press.
                                       w.Controls.OfType(Of TextBox).First().Text = card
                                       w.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                   End Sub)
                   ' HouseWifeMode is shared and is restored in Finally, like MANUAL_POWER.
                   HouseWifeMode = True
                   Try
                       f.RoomNo = "101"
                       ' The sequence is ClickClean, then the first InputBox, the unknown-card
                       ' message, and the second InputBox. Each InputBox has an empty Name.
                       Assert.Equal({"ClickClean", "", "無此會員身分", ""}, Modal(Sub() f.ShowDialog(), answers))
                   Finally
                       HouseWifeMode = False
                   End Try
                   Assert.True(f.ISOK)
                   ' The repair is recorded under the name the seed rows tie to card M01, not
                   ' under loginName.
                   Assert.Contains("/amy/101/", Rows("SELECT [Remark1] FROM [RoomTimeState]")(0))
                   Assert.Equal("amy|101", Rows("SELECT [User_Repair],[Room] FROM [REPAIR] ORDER BY [ID] DESC").First())
                   ' In this mode the repair also writes a power-on record.
                   Assert.Equal("on|報修", Rows("SELECT [State],[Reason] FROM [RoomPower] WHERE [RoomNo]='101' ORDER BY [ID] DESC").First())
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmBookRooms_OpensASavedBooking_AndMarksANightTakenByAnotherOne()
        Ui.Run(Sub()
                   ' Sixty days ahead keeps these nights apart from the other FrmBookRooms test.
                   Dim day = Date.Today.AddDays(60)
                   connect("DELETE FROM [_booking] WHERE [roomNo]='201'")
                   connect("DELETE FROM [__booking] WHERE [doc_num]='BK-0000900'")
                   connect("DELETE FROM [___booking] WHERE [doc_num]='BK-0000900'")
                   ' Booking 900 has a header and one line for room 201 from day to day+1, worth
                   ' 1100.
                   connect("INSERT INTO [__booking] ([id],[doc_num],[cus_id],[cusName],[CusPrice],[total],[status]) VALUES (900,'BK-0000900','C001',N'บริษัท ทดสอบ จำกัด','B',1100,N'จอง')")
                   connect("INSERT INTO [___booking] ([id],[doc_num],[roomNo],[startDate],[endDate],[qty],[price],[sum]) VALUES (900,'BK-0000900','201',@p0,@p1,1,1100,1100)", day, day.AddDays(1))
                   ' The _booking night for room 201 on day belongs to another document,
                   ' BK-0000899, so it conflicts with booking 900's line.
                   connect("INSERT INTO [_booking] ([id],[roomNo],[DateInRoom],[typeCus],[customer],[DocNumERP]) VALUES (900,'201',@p0,N'จอง','x','BK-0000899')", day)
                   Dim f = HOTEL.My.MyProject.Forms.FrmBookRooms
                   f.Show()
                   Ui.Pump()
                   ' Picking BK-0000900 in FormSearchBooking loads it into FrmBookRooms.
                   Assert.Equal({"FormSearchBooking"}, Modal(Sub() f.Button1.PerformClick(), Steps("FormSearchBooking", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchBooking.ListView1, "BK-0000900"))))
                   ' A loaded booking switches Button7 to its edit caption, and the total is
                   ' recomputed from its lines.
                   Assert.Equal({"BK-0000900", "บริษัท ทดสอบ จำกัด", "B", "แก้ไขข้อมูล", "1,100.00"}, {f.TdocNum.Text, f.TcusName.Text, f.TcusPrice.Text, f.Button7.Text, f.LabelTotal.Text})
                   Assert.Equal("201", f.ListView1.Items(0).SubItems(1).Text)

                   ' After Button9, the line shows the conflicting night and turns LightSalmon.
                   f.Button9.PerformClick()
                   Assert.Equal("จองแล้ว " & day.ToString("dd/MM/yyyy") & "  ", f.ListView1.Items(0).SubItems(8).Text)
                   Assert.Equal(Drawing.Color.LightSalmon, f.ListView1.Items(0).BackColor)
                   ' The conflict blocks saving the edit with the same message a new booking gets.
                   Assert.Equal({"กรุณาตรวจไม่มีเลขที่ห้องไม่ถูกต้อง หรือไม่ว่าง"}, Modal(Sub() f.Button7.PerformClick(), NoWindows()))
                   f.Close()
               End Sub)
    End Sub

    ' FrmBookMain2's list comes from hidden SQL and its Load converts hidden month texts, so the
    ' first Show stops in Load and its search finds nothing; the row the search would list is put
    ' in by hand.
    Private Shared Function OpenBookMain2(ByVal bookingNo As String) As HOTEL.FrmBookMain2
        Dim f = HOTEL.My.MyProject.Forms.FrmBookMain2
        f.Show()
        f.Show()
        Ui.Pump()
        ' The list gets one row. Its second column holds the booking number, which is the column
        ' these tests set and change.
        f.ListView1.Items.Clear()
        f.ListView1.Items.Add("1").SubItems.Add(bookingNo)
        Return f
    End Function

    ''' <summary>
    ''' Confirms the room use for booking 1 from FrmBookMain2.
    ''' </summary>
    <Fact>
    Public Sub FrmBookMain2_ConfirmsTheRoomUse()
        Ui.Run(Sub()
                   connect("UPDATE [TMP_ROOM] SET [STATUS]=N'จอง' WHERE [CODE]='1'")
                   Dim f = OpenBookMain2("1")
                   ' A row must be selected before ButtonItem1 is pressed.
                   Dim seen = Modal(Sub()
                                        f.ListView1.Items(0).Selected = True
                                        f.ButtonItem1.PerformClick()
                                    End Sub, NoWindows())
                   ' Contains is used, not Equal, so only these two texts are checked. seen may
                   ' hold more.
                   Assert.Contains("ต้องการยืนยันการใช้หรือไม่" & vbNewLine & "ยืนยันการใช้ห้อง", seen)
                   Assert.Contains("เรียบร้อย", seen)
                   ' Both the room row and the booking info row of booking 1 change status.
                   Assert.Equal({"ยืนยันการใช้ห้อง"}, Rows("SELECT [STATUS] FROM [TMP_ROOM] WHERE [CODE]='1'"))
                   Assert.Equal({"ผู้เข้าพัก"}, Rows("SELECT [STATUS] FROM [TMP_BOOKING_INFO] WHERE [BOOKING_NO]='1'"))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmBookMain2_EntersANewBooking()
        Ui.Run(Sub()
                   Dim f = OpenBookMain2("1")
                   Dim no = ""
                   ' The new-booking item is drawn inside the side panel and clicked there.
                   Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(all(x)))
                   ' Single fails unless exactly one button in the panel has that text.
                   Dim item = all(f.ItemPanel2).OfType(Of Button).Single(Function(b) b.Text = "ยกเลิก")
                   Assert.True(item.Visible)
                   ' The button's rectangle must lie inside the panel's client area, so it is not
                   ' clipped out of view.
                   Assert.True(f.ItemPanel2.ClientRectangle.Contains(f.ItemPanel2.RectangleToClient(item.RectangleToScreen(item.ClientRectangle))))
                   ' The step reads the number the entry window generated, sets room 201 and saves
                   ' with ButtonX1.
                   Dim seen = Modal(Sub() item.PerformClick(), Steps("FrmAddBook2", Sub(w)
                                                                                                  Dim b As HOTEL.FrmAddBook = w
                                                                                                  no = b.TbookNo.Text
                                                                                                  b.TroomNo.Text = "201"
                                                                                                  b.ButtonX1.PerformClick()
                                                                                              End Sub))
                   Assert.Equal("FrmAddBook2", seen(0))
                   ' The saved booking is found under that number in TMP_ROOM, CHECK_MASTER_DATA
                   ' and DATA_CONN.
                   Assert.Equal({"จอง"}, Rows("SELECT [STATUS] FROM [TMP_ROOM] WHERE [CODE]=@p0", no))
                   Assert.Equal({"201"}, Rows("SELECT [ROOMNO] FROM [CHECK_MASTER_DATA] WHERE [LOGID]=@p0", no))
                   Assert.Equal({"3|2"}, Rows("SELECT [CONN_TYPE],[CONN_CD] FROM [DATA_CONN] WHERE [CONN_DATA]=@p0", no))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmBookMain2_ShowsTheInvoiceOfABooking_ButNotOfACancelledOne()
        Ui.Run(Sub()
                   connect("UPDATE [TMP_ROOM] SET [STATUS]=N'จอง' WHERE [CODE]='1'")
                   ' The row lists booking 2. The test expects the cancelled-booking message for
                   ' it instead of an invoice.
                   Dim f = OpenBookMain2("2")
                   Assert.Contains("ท่านได้ยกเลิกการจอง", Modal(Sub()
                                                                  f.ListView1.Items(0).Selected = True
                                                                  f.ButtonItem4.PerformClick()
                                                              End Sub, NoWindows()))
                   ' Changing the row's booking column to 1 shows the invoice without reopening
                   ' the form.
                   f.ListView1.Items(0).SubItems(1).Text = "1"
                   Dim inv As HOTEL.FormBookingInvoice = Nothing
                   Modal(Sub() f.ButtonItem4.PerformClick(), Steps("FormBookingInvoice", Sub(w)
                                                                                            inv = w
                                                                                            w.Close()
                                                                                        End Sub))
                   ' The invoice shows booking 1's number and status.
                   Assert.Equal({"1", "จอง"}, {inv.LabelNo.Text, inv.LabelStatus.Text})
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmAddReg_AddsARegistrationCard_AndEditsIt()
        Ui.Run(Sub()
                   ' With REG empty, numbering starts at 0001.
                   connect("DELETE FROM [REG]")
                   Dim f As HOTEL.FrmAddReg, id As Integer
                   ' Cards of one month are numbered yy/0001, yy/0002, ...
                   For Each no In {"0001", "0002"}
                       f = HOTEL.My.MyProject.Forms.FrmAddReg
                       ' IEdit 0 opens the form for a new card.
                       f.IEdit = 0
                       ' Showing a new card raises no message box.
                       Assert.Empty(Modal(Sub() f.Show(), NoWindows()))
                       ' The number is the two-digit year, a slash and a four-digit counter.
                       Assert.Equal(Format(Date.Now, "yy") & "/" & no, f.Ano.Text)
                       f.AName.Text = "John Smith"
                       f.Aroom.Text = "101"
                       f.Anation.Text = "UK"
                       Assert.Equal({"ยืนยันในการบันทึกข้อมูลใช่หรือไม่"}, Modal(Sub() f.ButtonX2.PerformClick(), NoWindows()))
                       ' A confirmed save hides the form.
                       Assert.False(f.Visible)
                       ' The highest Guest_id is the card just saved.
                       id = CInt(Rows("SELECT MAX([Guest_id]) FROM [REG]")(0))
                       Assert.Equal({Format(Date.Now, "yy") & "/" & no & "|101|John Smith|UK"}, Rows("SELECT [TREFNO],[TROOM],[TNAME],[Tnation] FROM [REG] WHERE [Guest_id]=@p0", id))
                   Next

                   f = HOTEL.My.MyProject.Forms.FrmAddReg
                   ' A nonzero IEdit loads that card and switches the form's title and save button
                   ' to editing.
                   f.IEdit = id
                   Modal(Sub() f.Show(), NoWindows())
                   Assert.Equal({"Update : Registration", "แก้ไข", "John Smith"}, {f.Text, f.ButtonX2.Text, f.AName.Text})
                   f.AName.Text = "John Smyth"
                   Modal(Sub() f.ButtonX2.PerformClick(), NoWindows())
                   ' The edit changes only the name. Room and nationality stay as saved.
                   Assert.Equal({"101|John Smyth|UK"}, Rows("SELECT [TROOM],[TNAME],[Tnation] FROM [REG] WHERE [Guest_id]=@p0", id))
               End Sub)
    End Sub
End Class
