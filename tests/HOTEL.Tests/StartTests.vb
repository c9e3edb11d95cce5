Imports HOTEL.Module1

' Jobs 1 and 2: the program's start (login) and its main form. They need the seeded user
' admin / 1234 (001_HOTEL/db/03-users.sql) and the seeded rooms.
Public Class StartTests

    <Fact>
    Public Sub Login_RefusesAWrongPassword_AndLetsAGoodUserIntoTheMainForm()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.login
                   f.Show()
                   Ui.Pump()
                   ' The pump lets the form finish loading, after which its logo image must be
                   ' set.
                   Assert.NotNull(f.ReflectionImage1.Image)

                   ' loginName is shared state from Module1; a refused login must leave it as it
                   ' was.
                   Dim before = loginName
                   f.TextBoxX1.Text = "admin"
                   f.TextBoxX2.Text = "wrong"
                   Dim msgs = Ui.Answering(Sub() f.ButtonX1.PerformClick())
                   Assert.Equal({"ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง"}, msgs)
                   ' A refusal keeps the login form open.
                   Assert.True(f.Visible)
                   Assert.Equal(before, loginName)

                   f.TextBoxX2.Text = "1234"
                   ' A good login raises no message, sets loginName, hides login and shows
                   ' frmMain1's default instance.
                   msgs = Ui.Answering(Sub() f.ButtonX1.PerformClick())
                   Assert.Empty(msgs)
                   Assert.Equal("admin", loginName)
                   Assert.False(f.Visible)
                   Assert.True(HOTEL.My.MyProject.Forms.frmMain1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainForm_ShowsTheRoomsWithTheirState_AndOpensEveryFormFromItsMenu()
        Ui.Run(Sub()
                   Dim main = HOTEL.My.MyProject.Forms.frmMain1
                   main.Show()
                   ' Refresh and a pump come before the panel's buttons are compared with
                   ' tb_rooms.
                   main.MenuRefresh.PerformClick()
                   Ui.Pump()
                   Dim rooms = connect("SELECT room_no, r_status FROM tb_rooms ORDER BY room_no").Tables(0).Rows.Cast(Of DataRow)
                   Assert.NotEmpty(rooms)
                   ' There is one button per room in room_no order, and each button's text is the
                   ' room number, a CRLF, then the status.
                   Assert.Equal(rooms.Select(Function(r) CStr(r("room_no") & vbCrLf & r("r_status"))).ToList(),
                                main.FlowLayoutPanel1.Controls.Cast(Of Control).Select(Function(c) c.Text).ToList())

                   ' FrmCheckIn_EditOnly asks for a check-in number first.
                   Dim skip = {"MenuRefresh", "MenuExit", "MenuFrmCheckIn_EditOnly"}
                   ' Only the second-level items are clicked; the top-level items just hold them.
                   For Each top In main.MenuStrip1.Items.Cast(Of ToolStripMenuItem).ToList()
                       For Each item In top.DropDownItems.Cast(Of ToolStripMenuItem).ToList()
                           If skip.Contains(item.Name) Then Continue For
                           Dim before = Application.OpenForms.Cast(Of Form).ToList()
                           ' Answering closes and names the modal windows; forms that stay open
                           ' are found by comparing Application.OpenForms before and after the
                           ' click.
                           Dim opened = Ui.Answering(Sub() item.PerformClick())
                           Dim shown = Application.OpenForms.Cast(Of Form).Except(before).ToList()
                           opened.AddRange(shown.Select(Function(x) x.Name))
                           ' The expected form is the item name without its first four characters,
                           ' so MenuFrmReportPower gives FrmReportPower; ButtonItem10 and MenuBook
                           ' both open FrmCheckIn.
                           Dim target = If(item.Name = "ButtonItem10" Or item.Name = "MenuBook", "FrmCheckIn", item.Name.Substring(4))
                           Assert.True(opened.Contains(target), item.Name & " opened " & String.Join(",", opened))
                           ' The new forms are closed under Answering, so any question raised on
                           ' closing is dismissed too.
                           Ui.Answering(Sub() shown.ForEach(Sub(x) x.Close()))
                       Next
                   Next

                   ' A booked room (CHECK_MASTER_DATA) opens ClickBook, a timed one (RoomTimeState)
                   ' ClickClean, a free one FrmCheckIn.
                   For Each room In rooms.Select(Function(r) CStr(r("room_no")))
                       ' A room found in CHECK_MASTER_DATA counts as booked even if RoomTimeState
                       ' also has an open row for it; RoomTimeState is matched on its RoomType
                       ' column where OUTDATE is null.
                       Dim expected = If(connect("SELECT * FROM CHECK_MASTER_DATA WHERE ROOMNO = @p0", room).Tables(0).Rows.Count > 0, "ClickBook",
                                      If(connect("SELECT * FROM RoomTimeState WHERE RoomType = @p0 AND OUTDATE IS NULL", room).Tables(0).Rows.Count > 0, "ClickClean", "FrmCheckIn"))
                       Dim before = Application.OpenForms.Cast(Of Form).ToList()
                       ' Each room's button is named Room followed by the room number.
                       Dim opened = Ui.Answering(Sub() CType(main.FlowLayoutPanel1.Controls("Room" & room), Button).PerformClick())
                       Dim shown = Application.OpenForms.Cast(Of Form).Except(before).ToList()
                       Assert.Contains(expected, opened.Concat(shown.Select(Function(x) x.Name)))
                       Ui.Answering(Sub() shown.ForEach(Sub(x) x.Close()))
                   Next
               End Sub)
    End Sub
End Class
