Imports HOTEL
Imports HOTEL.Module1

' FrmCheckIn's jobs, opened as the main form opens it, against the seed of
' 001_HOTEL/db. Stays are saved ahead (no room taken today) except where a test checks a room in today.
Public Class CheckInJobTests

    ' Opens a check-in of room as the room map does, the stay from start (at 14:00) for one night.
    Private Shared Function Open(ByVal mode As String, ByVal room As String, ByVal start As Date) As FrmCheckIn
        checkin_mode = mode
        Dim f As New FrmCheckIn With {.tmp_room = room, .Fstart = start.Date.AddHours(14), .Fend = start.Date.AddDays(1).AddHours(12)}
        Assert.Empty(CheckInTests.Answering(Sub() f.Show()))
        Return f
    End Function

    Private Shared ReadOnly Saved As String() = {"ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "FormShowDEP", "บันทึกข้อมูลเรียบร้อยแล้ว"}

    ' A typed name with no match is saved as a new customer, each field in its column, and
    ' the stay names that customer, under a code no other customer has (an older one was deleted).
    <Fact>
    Public Sub NewGuest_IsSavedWithItsFieldsInTheirColumns()
        Ui.Run(Sub()
                   Dim next1 = CInt(connect("SELECT COUNT(*) FROM customer").Tables(0).Rows(0)(0)) + 2
                   connect("INSERT INTO customer (code_cus, cus_id, name_cus) VALUES (@p0, @p1, N'สมพร')", next1, "CU" & Format(next1, "0000"))
                   Dim f = Open("Book", "201", Today.AddDays(30))
                   f.TcusName.Text = "สมปอง" : f.Tc_moo.Text = "5" : f.Tc_road.Text = "สุขุมวิท" : f.Tw.Text = "บริษัท ก" : f.TwTax.Text = "0105555555555"
                   Assert.Equal(Saved, CheckInTests.Answering(Sub() f.Button7.PerformClick()))
                   Dim c = connect("SELECT c.cus_id, c.moo_c, c.road_c, c.name_w, c.tax_in_w, c.adddate FROM customer c JOIN BOOK b ON b.Cus_id = c.cus_id WHERE b.book_no = @p0 AND c.name_cus = N'สมปอง'", f.TdocNum.Text).Tables(0).Rows(0)
                   Assert.StartsWith("CU", CStr(c("cus_id")))
                   Assert.Equal(1, connect("SELECT COUNT(*) FROM customer WHERE cus_id = @p0", c("cus_id")).Tables(0).Rows(0)(0))
                   Assert.Equal({"5", "สุขุมวิท", "บริษัท ก", "0105555555555"}, {c("moo_c"), c("road_c"), c("name_w"), c("tax_in_w")})
                   Assert.Equal(Today, CDate(c("adddate")))
               End Sub)
    End Sub

    ' ButtonX5 with a known national ID fills the guest.
    <Fact>
    Public Sub IdLookUp_FillsTheGuest()
        Ui.Run(Sub()
                   checkin_mode = "CheckIn"
                   Dim f As New FrmCheckIn
                   CheckInTests.Answering(Sub() f.Show())
                   Assert.Equal({"เลขบัตรประชาชน : 3100100123456   ชื่อ : สมศรี มีสุข"}, CheckInTests.Answering(Sub() f.ButtonX5.PerformClick(), "3 1001 00123 45 6"))
                   Assert.Equal({"CU0102", "สมศรี", "มีสุข", "0833333333"}, {f.TCusID.Text, f.TcusName.Text, f.TCusName2.Text, f.Tc_tel.Text})
                   f.Close()
               End Sub)
    End Sub

    ' A loaded bill (BL-0001) is checked in without SQL errors.
    <Fact>
    Public Sub LoadedBill_IsCheckedIn()
        Ui.Run(Sub()
                   checkin_mode = "CheckIn"
                   Dim f As New FrmCheckIn With {.EDIT_ID = "BL-0001"}
                   Assert.Empty(CheckInTests.Answering(Sub() f.Show()))
                   Assert.Equal({"สมหญิง", "301"}, {f.TcusName.Text, CStr(f.Grid1(1, 2))})
                   Assert.Equal({"คุณเช็คลูกค้าเข้าพัก ใช่หรือไม่ ?", "กำลังปริ้นเอกสาร"}, CheckInTests.Answering(Sub() f.Button7.PerformClick()))
                   Assert.Equal(1, connect("SELECT COUNT(*) FROM History1 WHERE site = 'BL-0001' AND Stid = '301'").Tables(0).Rows(0)(0))
                   f.Close()
               End Sub)
    End Sub

    ' The nights of a stay checked in at 14:00 start on its day, not the day before.
    <Fact>
    Public Sub CheckIn_TheNightsStartOnItsDay()
        Ui.Run(Sub()
                   Dim f = Open("CheckIn", "201", Today.AddDays(40))
                   CheckInTests.PickGuest(f, "0822222222")
                   ' Back to full days from hourly, the afternoon check-in is still one night.
                   f.ButtonT2.PerformClick() : f.ButtonT1.PerformClick()
                   Assert.Equal(1, CInt(f.Grid1(1, 9)))
                   Assert.Equal(Saved, CheckInTests.Answering(Sub() f.Button7.PerformClick()))
                   Assert.Equal(Today.AddDays(40), CDate(connect("SELECT MIN(Chk_date) FROM BOOK_LISTROOM WHERE book_no = @p0", f.TdocNum.Text).Tables(0).Rows(0)(0)))
               End Sub)
    End Sub

    ' GET_DOC: each save takes the next document number of the month.
    <Fact>
    Public Sub TwoSaves_GetTheNextDocumentNumbers()
        Ui.Run(Sub()
                   Dim docs As New List(Of String)
                   For Each d In {50, 51}
                       Dim f = Open("Book", "201", Today.AddDays(d))
                       CheckInTests.PickGuest(f, "0822222222")
                       Assert.Equal(Saved, CheckInTests.Answering(Sub() f.Button7.PerformClick()))
                       docs.Add(f.TdocNum.Text)
                   Next
                   Dim n = CInt(docs(0).Substring(docs(0).IndexOf("-") + 1))
                   Assert.Equal({"IV" & Format(Now, "yyyyMM") & Format(n, "-0000"), "IV" & Format(Now, "yyyyMM") & Format(n + 1, "-0000")}, docs)
               End Sub)
    End Sub

    ' A room checked in today shows taken on the map, and a second check-in of it is refused.
    <Fact>
    Public Sub CheckedInRoom_ShowsTaken_AndIsRefusedASecondTime()
        Ui.Run(Sub()
                   Dim main = HOTEL.My.MyProject.Forms.frmMain1
                   Dim refused = {"ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "ห้อง ด้านล่างนี้ ถูก ผู้อื่นจอง เอาไว้ก่อน แล้ว 102 ท่านกรุณาตรวจสอบ อีกที่"}
                   For Each attempt In {Saved, refused.Skip(1).ToArray()}
                       checkin_mode = ""
                       Dim before = Application.OpenForms.Cast(Of Form).ToList()
                       CheckInTests.Answering(Sub() main.ButtonItem10_Click(Nothing, Nothing, "", "102"))
                       Dim f As FrmCheckIn = Application.OpenForms.Cast(Of Form).Except(before).Single()
                       CheckInTests.PickGuest(f, "0822222222")
                       Assert.Equal(attempt, CheckInTests.Answering(Sub() f.Button7.PerformClick()))
                       main.ListRooms()
                       Assert.Equal("102" & vbCrLf & "จอง", main.FlowLayoutPanel1.Controls("Room102").Text)
                   Next
               End Sub)
    End Sub

    ' ClickBook's check-in hands the room's booking (number 1) to FrmCheckIn, which loads it at the
    ' booking's own rate, whatever the code of the room type's promotion.
    <Fact>
    Public Sub BookingFromClickBook_LoadsIntoTheCheckIn()
        Ui.Run(Sub()
                   connect("UPDATE tb_promotion SET pro_code = 7 WHERE pro_id = 1")
                   Dim book As New ClickBook With {.RoomNo = "102"}
                   Dim before = Application.OpenForms.Cast(Of Form).ToList()
                   Dim steps As New Dictionary(Of String, Action(Of Form)) From {{"ClickBook", Sub(w) book.ButtonX2.PerformClick()}}
                   Assert.Equal({"ClickBook"}, CheckInTests.Answering(Sub() book.ShowDialog(), steps:=steps))
                   Dim f As FrmCheckIn = Application.OpenForms.Cast(Of Form).Except(before).Single()
                   Assert.Equal({"1", "สมชาย", "102", "800.00"}, {f.TbookNo.Text, f.TcusName.Text, CStr(f.Grid1(1, 2)), CStr(f.Grid1(1, 8))})
                   f.Close()
               End Sub)
    End Sub
End Class
