Imports HOTEL.Module1

' More booking jobs, with BookingTests' helpers.
Partial Public Class BookingTests

    ''' <summary>
    ''' Two rooms are booked for one day and the first line is then removed, so both the total shown
    ''' and the total saved are that of the remaining line alone.
    ''' </summary>
    <Fact>
    Public Sub FrmBookRooms_TotalsTheLinesLeft_AfterARemoval()
        Ui.Run(Sub()
                   Dim day = Date.Today.AddDays(90)
                   ' Any booking already stored for that day is removed first, so earlier rows of
                   ' that day don't stand in the way of this one.
                   connect("DELETE FROM [_booking] WHERE [DateInRoom]=@p0", day)
                   Dim f = HOTEL.My.MyProject.Forms.FrmBookRooms
                   f.Show()
                   Ui.Pump()
                   f.Button6.PerformClick()
                   Modal(Sub() f.Button2.PerformClick(), Steps("FormSearchCust", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchCust.ListView1, "C001")))
                   For Each room In {"101", "201"}
                       ' Each room is picked in FormSearchRooms and given the day, then added as a
                       ' line by Button4.
                       Modal(Sub() f.Button3.PerformClick(), Steps("FormSearchRooms", Sub(w) Pick(HOTEL.My.MyProject.Forms.FormSearchRooms.ListView1, room)))
                       f.Tstart.Value = day
                       f.Button4.PerformClick()
                   Next
                   ' The two lines sum to 1,700.00, and removing the first (101) leaves 1,000.00,
                   ' so 101's line was 700 and 201's was 1,000.
                   Assert.Equal("1,700.00", f.LabelTotal.Text)
                   f.ListView1.Items(0).Selected = True
                   f.Button5.PerformClick()
                   Assert.Equal("1,000.00", f.LabelTotal.Text)
                   Dim no = f.TdocNum.Text
                   Modal(Sub() f.Button7.PerformClick(), NoWindows())
                   ' The stored total matches the remaining line, 1000, not the sum from before
                   ' the removal.
                   Assert.Equal({"1000"}, Rows("SELECT CAST([total] AS INT) FROM [__booking] WHERE [doc_num]=@p0", no))
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' A work type still named by a row of pro is refused deletion, and once its code is edited to
    ''' W2 it can be deleted.
    ''' </summary>
    <Fact>
    Public Sub FrmSETProType_EditsAWorkType_AndDeletesIt()
        Ui.Run(Sub()
                   ' Both codes are cleared so the inserts below don't clash with rows left from
                   ' earlier runs.
                   connect("DELETE FROM [pro_type] WHERE [Pro_type_code] IN ('W1','W2')")
                   connect("INSERT INTO [pro_type] ([Pro_type_code],[Pro_type_name]) VALUES ('W1',N'ซักรีด')")
                   connect("INSERT INTO [pro] ([pro_id],[pro_type_id]) VALUES ('P1','W1')")
                   Dim f = HOTEL.My.MyProject.Forms.FrmSETProType
                   f.Show()
                   Ui.Pump()
                   ' Selects the list row whose second column holds the given code.
                   Dim pick = Sub(code As String) f.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = code).Selected = True
                   pick("W1")
                   ' A type that a row of pro uses is not deleted.
                   Assert.Equal({" คุณต้องการลบ ซักรีด หรือไม่ ", "มีข้อมูลลูกข่ายไม่สามารถลบได้"}, Modal(Sub() f.ลบToolStripMenuItem.PerformClick(), NoWindows()))
                   Assert.Single(Rows("SELECT * FROM [pro_type] WHERE [Pro_type_code]='W1'"))
                   f.แกไขToolStripMenuItem.PerformClick()
                   Assert.Equal({"W1", "ซักรีด", "แก้ไข"}, {f.TextBox1.Text, f.TextBox2.Text, f.Button1.Text})
                   f.TextBox1.Text = "W2"
                   f.TextBox2.Text = "ซักแห้ง"
                   Assert.Equal({"อัปเดทเรียบร้อย"}, Modal(Sub() f.Button1.PerformClick(), NoWindows()))
                   Assert.Equal({"ซักแห้ง"}, Rows("SELECT [Pro_type_name] FROM [pro_type] WHERE [Pro_type_code]='W2'"))

                   ' The pro row still names W1, so W2 has no rows under it and the delete goes
                   ' through.
                   pick("W2")
                   Assert.Equal({" คุณต้องการลบ ซักแห้ง หรือไม่ ", "ลบเรียบร้อย"}, Modal(Sub() f.ลบToolStripMenuItem.PerformClick(), NoWindows()))
                   Assert.Empty(Rows("SELECT * FROM [pro_type] WHERE [Pro_type_code]='W2'"))
                   Assert.DoesNotContain("W2", f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                   f.Close()
               End Sub)
    End Sub
End Class
