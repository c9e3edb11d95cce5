Imports HOTEL

' FrmCheckIn_EditOnly's jobs (open another stay, documents, a new guest's save) and the Thai ID card read
' through the reader stand-ins, opened as the main form opens them, against the seed of 001_HOTEL/db.
Public Class EditOnlyTests

    ' A card in the reader stand-ins (THAIID_CARD): a new guest with a photo. The program folder, where the
    ' reader's programs lie, is HOTEL.exe's (the test host runs from elsewhere).
    Private Shared Sub PutCard()
        Path_Program = AppDomain.CurrentDomain.BaseDirectory & "\"
        Dim jpg As New IO.MemoryStream
        Using b As New Drawing.Bitmap(20, 25)
            b.Save(jpg, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim card = IO.Path.Combine(IO.Path.GetTempPath(), "hotel-tests-card.txt")
        IO.File.WriteAllLines(card, {"1101700203451", "นาย#สมศักดิ์##ทดสอบ", "Mr.#Somsak##Thodsob", "25300115", "1", "", "", "",
                                     "99#4###พหลโยธิน#คลองหนึ่ง#คลองหลวง#ปทุมธานี", Convert.ToBase64String(jpg.ToArray())})
        Environment.SetEnvironmentVariable("THAIID_CARD", card)
    End Sub

    ' Button1 lists the stays (HOTEL_CHECK_IN); the one picked is loaded.
    <Fact>
    Public Sub Button1_OpensAnotherStay()
        Ui.Run(Sub()
                   connect("INSERT INTO HOTEL_CHECK_IN (CL_EDIT_ID, CL_CHECK_IN_ID, CL_CUS_ID) VALUES ('H2030-0002', 'H2030-0002', 'C00-00001')")
                   connect("INSERT INTO HOTEL_CHECK_IN_PRICE_DAY (CL_EDIT_ID, CL_CIPD_DATE_IN, CL_CIPD_DATE_OUT, CL_CIPD_ROOM_NO, CL_CIPD_PRICE) VALUES ('H2030-0002', '2030-02-01 14:00', '2030-02-02 12:00', '103', 900)")
                   Dim f As New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   CheckInTests.Answering(Sub() f.Show())
                   Dim msgs = CheckInTests.Answering(Sub() f.Button1.PerformClick(), steps:=New Dictionary(Of String, Action(Of Form)) From {{"FormSearchChechIn",
                                        Sub(d)
                                            Dim list = CType(d.Controls.Find("ListView1", True)(0), ListView)
                                            list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "H2030-0002").Selected = True
                                            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty})
                                        End Sub}})
                   Assert.Equal({"FormSearchChechIn"}, msgs)
                   Assert.Equal("H2030-0002", f.TdocNum.Text)
                   Assert.Equal("103", f.Grid1(1, 2))
                   f.Close()
               End Sub)
    End Sub

    ' Button5 adds the charge picked in FormSearchPro (its ProCus row) at the price of the guest's customer type.
    <Fact>
    Public Sub Button5_AddsTheCharge_AtTheCustomerTypesPrice()
        Ui.Run(Sub()
                   Dim f As New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   CheckInTests.Answering(Sub() f.Show())
                   connect("INSERT INTO ProCus (Num_Stock, Cus_ID, Cus_Name, Cus_Type_Name) VALUES ('101', 'P9', N'ค่าซักรีด', N'บริการ')")
                   connect("INSERT INTO Customer (cus_id, Cus_Type_ID) VALUES ('P9', @p0)", f.TCusType.Text)
                   connect("INSERT INTO TypeOfCustomer (Cus_Type_ID, Price) VALUES (N'อื่น', 100), (@p0, 250)", f.TCusType.Text)
                   f.TselectRoom.Text = "103"
                   Dim msgs = CheckInTests.Answering(Sub() f.Button5.PerformClick(), steps:=New Dictionary(Of String, Action(Of Form)) From {{"FormSearchPro",
                                        Sub(d) BookingTests.Pick(CType(d.Controls.Find("ListView1", True)(0), ListView), "101")}})
                   Assert.Equal({"FormSearchPro"}, msgs)
                   Dim row = Enumerable.Range(1, f.Grid2.Rows.Count - 1).Single(Function(r) CStr(f.Grid2(r, 4)) = "ค่าซักรีด")
                   Assert.Equal("250.00", CStr(f.Grid2(row, 7)))
                   f.Close()
               End Sub)
    End Sub

    ' A document recorded through ButtonX1 (FrmAddSaveImage) shows as a button of the stay.
    <Fact>
    Public Sub ButtonX1_AttachedDocument_ShowsItsButton()
        Ui.Run(Sub()
                   Dim f As New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   CheckInTests.Answering(Sub() f.Show())
                   Dim msgs = CheckInTests.Answering(Sub() f.ButtonX1.PerformClick(), steps:=New Dictionary(Of String, Action(Of Form)) From {{"FrmAddSaveImage",
                                        Sub(d)
                                            CType(d, FrmAddSaveImage).ComboBox1.Text = "passport"
                                            CType(d, FrmAddSaveImage).ButtonSave.PerformClick()
                                        End Sub}})
                   Assert.Equal({"FrmAddSaveImage"}, msgs)
                   Dim item = f.ItemPanel1.Items.Cast(Of DevComponents.DotNetBar.ButtonItem).Single(Function(b) b.Text.StartsWith("passport,"))
                   ' A click on it shows that document.
                   Dim shown As String = Nothing
                   CheckInTests.Answering(Sub() item.PerformClick(), steps:=New Dictionary(Of String, Action(Of Form)) From {{"FrmShowเอกสารMain",
                                        Sub(d)
                                            shown = CType(d, FrmShowเอกสารMain).showID
                                            d.Close()
                                        End Sub}})
                   Assert.Equal(item.Name, shown)
                   f.Close()
               End Sub)
    End Sub

    ' The card read through ReadThaiIDCard.exe puts a new guest on the stay; the save stores the customer
    ' (custom) and the stay's Book row; the statements built from hidden texts show their placeholders.
    <Fact>
    Public Sub NewGuestFromTheCard_SaveStoresTheCustomer()
        Ui.Run(Sub()
                   PutCard()
                   Dim f As New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   CheckInTests.Answering(Sub() f.Show())
                   Assert.Empty(CheckInTests.Answering(Sub() f.ButtonX7.PerformClick()))
                   Assert.Equal({"", "สมศักดิ์", "ทดสอบ", "ปทุมธานี"}, {f.TCusID.Text, f.TcusName.Text, f.TCusName2.Text, f.Tc_province.Text})
                   Assert.Equal(1, connect("SELECT COUNT(*) FROM ptu_pic WHERE cus_id = @p0", f.tmp_no).Tables(0).Rows(0)(0))

                   ' A room line of the stay reprices only the stay's own Book_Room row, not another booking's.
                   connect("INSERT INTO Book_Room (book_no, Room, roompricepro) VALUES (2, '105', 700)")
                   f.Grid2(1, 1) = "1" : f.Grid2(1, 2) = "102" : f.Grid2(1, 6) = 900D
                   Dim msgs = CheckInTests.Answering(Sub() f.Button7.PerformClick())
                   Assert.Equal(700D, CDec(connect("SELECT roompricepro FROM Book_Room WHERE book_no = 2").Tables(0).Rows(0)(0)))
                   Assert.Equal(HiddenString.GetString(2664), msgs.First())
                   Assert.Equal(HiddenString.GetString(2792), msgs.Last())
                   Assert.All(msgs.Skip(1).Take(msgs.Count - 2), Sub(m) Assert.Contains("{", m)) ' only the hidden statements fail
                   Dim cus = connect("SELECT cus_no, c_privince FROM custom WHERE cus_name = 'สมศักดิ์'").Tables(0)
                   Assert.Equal({"C00-00002", "ปทุมธานี"}, {cus.Rows(0)("cus_no"), cus.Rows(0)("c_privince")})
                   Assert.Equal(1, connect("SELECT COUNT(*) FROM Book WHERE book_no = 'H2030-0001' AND cust_num = 'C00-00002'").Tables(0).Rows(0)(0))
                   f.Close()

                   ' The card of a stored guest (Customer_Type) fills the form from that row.
                   connect("INSERT INTO Customer_Type (TypeID, ID_Card, cus_per, cus_name, cus_lastname, tel, Cus_HomeProvince) VALUES ('C00-00009', '1101700203451', 'นาย', 'สมศักดิ์', 'ทดสอบ', '0899999999', 'ปทุมธานี')")
                   f = New FrmCheckIn_EditOnly With {.EDIT_ID = "H2030-0001"}
                   CheckInTests.Answering(Sub() f.Show())
                   Dim read = CheckInTests.Answering(Sub() f.ButtonX7.PerformClick())
                   connect("DELETE FROM Customer_Type WHERE TypeID = 'C00-00009'")
                   Assert.Empty(read)
                   Assert.Equal({"C00-00009", "สมศักดิ์", "0899999999"}, {f.TCusID.Text, f.TcusName.Text, f.Tc_tel.Text})
                   f.Close()
               End Sub)
    End Sub

    ' FrmCheckIn's ButtonX7 runs Kernel.exe: the card's guest fills the form and its photo is stored.
    <Fact>
    Public Sub CheckIn_ReadsTheIdCard_ThroughKernelExe()
        Ui.Run(Sub()
                   PutCard()
                   checkin_mode = "CheckIn"
                   Dim f As New FrmCheckIn With {.tmp_room = "101", .Fstart = Date.Now, .Fend = Date.Now.AddDays(1)}
                   CheckInTests.Answering(Sub() f.Show())
                   Assert.Empty(CheckInTests.Answering(Sub() f.ButtonX7.PerformClick()))
                   Assert.Equal({"1101700203451", "นาย", "สมศักดิ์", "ชาย", "99", "คลองหลวง"}, {f.TcusCardID.Text, f.Tcusperfix.Text, f.TcusName.Text, f.TcusSex.Text, f.Tc_no.Text, f.Tc_ampore.Text})
                   Assert.Equal(1, connect("SELECT COUNT(*) FROM customer_id WHERE cus_id = @p0 AND cus_pic IS NOT NULL", f.tmp_no).Tables(0).Rows(0)(0))
                   f.Close()
               End Sub)
    End Sub
End Class
