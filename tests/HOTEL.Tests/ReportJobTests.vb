Imports HOTEL.Module1

' Report jobs over rows the shipped seed lacks: each test inserts its rows on
' 15 February 2024 and around it, opens the form, searches the range and reads the list.
Public Class ReportJobTests
    ''' <summary>
    ''' Every search in this class starts at midnight on this day, so rows dated the 14th or the
    ''' 16th fall just outside its range.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2024, 2, 15)

    ''' <summary>
    ''' Runs one statement through connect inside Ui.Answering and requires that it raise no message
    ''' box or unhandled error; connect reports a failing statement by a message (see the backtick
    ''' test), so a bad insert fails the test at once.
    ''' </summary>
    Private Shared Sub Insert(ByVal sql As String)
        Assert.Empty(Ui.Answering(Sub() connect(sql)))
    End Sub

    ''' <summary>
    ''' Text of sub-item i in every row of the list, in list order; index 0 is the row's own text.
    ''' </summary>
    Private Shared Function Column(ByVal list As ListView, ByVal i As Integer) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(i).Text).ToArray()
    End Function

    <Fact>
    Public Sub FrmReportCoupon_ListsTheCouponsOfTheDays()
        Ui.Run(Sub()
                   ' Both coupons lie just outside 15 Feb 00:00 to 23:00, one at 23:30 the evening
                   ' before and one at 00:10 the morning after, so neither may appear in the
                   ' single row expected below.
                   Insert("INSERT INTO vcoupon_sale_coupon (saledent_date,saledent_netprice_coupon_wait,saledent_netprice,sale_type_name,saledent_coupon,saledent_ispay) VALUES ('2024-02-14 23:30',0,90,N'อาหารค่ำ',N'CP-000',0),('2024-02-16 00:10',0,60,N'อาหารว่าง',N'CP-002',0)")
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportCoupon
                   f.Show()
                   f.DateTimePicker1.Value = Day
                   f.DateTimePicker2.Value = Day.AddHours(23)
                   Assert.Empty(Ui.Answering(Sub() f.Button3.PerformClick()))
                   Dim row = Assert.Single(f.ListView1.Items.Cast(Of ListViewItem))
                   ' The year reads 2567 because the thread runs under th-TH, whose default
                   ' calendar is the Thai Buddhist one (2024 + 543).
                   Assert.Equal({"1", "07:30", "15/2/2567 7:30:00", ".00", "150.00", "อาหารเช้า", "CP-001", "ชำระแล้ว", ""}, row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmReportSale1_CountsTheBillsOfTheDaysByRoomTypeAndUnit()
        Ui.Run(Sub()
                   Insert("INSERT INTO productlist (productlistid,unitname) VALUES (1,N'ห้อง'),(2,N'ชั่วโมง')")
                   ' Only bills dated 15 Feb count. Room type 1 has one bill in unit 1 and one in
                   ' unit 2, and type 2 has one in unit 1, giving 1|1 with count 2 and 1|0 with
                   ' count 1; the total row sums these to 2|1 and 3. The 23:00 bill is counted
                   ' although both pickers hold midnight.
                   Insert("INSERT INTO bill (roomtype,productlistname,typebill,dateout) VALUES (1,1,N'b','2024-02-15 10:00'),(1,2,N'b','2024-02-15 23:00'),(2,1,N'b','2024-02-15 12:00'),(2,2,N'b','2024-02-14 22:00'),(1,1,N'b','2024-02-16 08:00')")
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportSale1
                   ' No button is clicked: showing the form and setting its dates must fill the
                   ' list by themselves, and any message raised on the way fails the test.
                   Assert.Empty(Ui.Answering(Sub()
                                                 f.Show()
                                                 f.DateTimePicker1.Value = Day
                                                 f.DateTimePicker2.Value = Day
                                             End Sub))
                   Assert.Equal({"รายการ", "ห้อง", "ชั่วโมง", "รวมราคา", "จำนวนครั้ง"}, f.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
                   Assert.Equal({"Standard|1|1|0|2", "Deluxe|1|0|0|1", "รวม|2|1|0|3"},
                                f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FormSearchChechInnotOut_ListsTheCheckInsOfTheNameTyped()
        Ui.Run(Sub()
                   ' Item's No matches the No of [Check In Out], which puts K1 in room 101 and K2
                   ' in room 102; Customers supplies the two name columns.
                   Insert("INSERT INTO Item (No,Roomdate,Room) VALUES (1,2,N'101'),(2,3,N'102')")
                   Insert("INSERT INTO [Check In Out] (No,In_Out,CheckTime,CustomerNo) VALUES (1,0,'2024-02-15 14:00',N'K1'),(2,1,'2024-02-15 15:00',N'K2')")
                   Insert("INSERT INTO Customers (CustomerNo,CustomerName1,CustomerName2) VALUES (N'K1',N'Nguyen',N'An'),(N'K2',N'Tran',N'Binh')")
                   Dim f = HOTEL.My.MyProject.Forms.FormSearchChechInnotOut
                   Assert.Empty(Ui.Answering(Sub() f.Show()))
                   Assert.Equal({"K1", "K2"}, Column(f.ListView1, 2))
                   ' In_Out 0 reads IN and 1 reads OUT.
                   Assert.Equal({"IN", "OUT"}, Column(f.ListView1, 6))
                   Assert.Equal(Drawing.Color.LightPink, f.ListView1.Items(0).BackColor)
                   ' Typing alone filters the list, with no click. Only the Tran row is left,
                   ' renumbered 1, and its date is shown as dd/MM with the Buddhist year.
                   f.TextBox1.Text = "Tran"
                   Assert.Equal({"1|15/02/2567|K2|102|Tran|Binh|OUT"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                   f.Close()
               End Sub)
    End Sub

    ' Two runs in one session: the program's culture stays th-TH and both list the month's invoices,
    ' the last day's too.
    <Fact>
    Public Sub ReportTax_ListsTheInvoicesOfTheMonth_TwiceUnderThaiCulture()
        Ui.Run(Sub()
                   Insert("INSERT INTO Bill (Bill_No,Bill_Name,Bill_Status,Bill_TaxNo) VALUES (N'T-1',N'บริษัท ก',N'',N'0105500000001'),(N'T-2',N'บริษัท ข',N'',N''),(N'T-3',N'บริษัท ค',N'',N''),(N'T-4',N'บริษัท ง',N'',N'')")
                   ' February 2024 has 29 days, so T-2 at 18:00 on the 29th is inside the month,
                   ' while T-3 on 1 March and T-4 on 31 January are not.
                   Insert("INSERT INTO Invoice (Inv_No,Inv_SaleNo,Inv_Date,Inv_Price,Inv_Vat) VALUES (1,N'T-1','2024-02-01 00:00',107,7),(2,N'T-2','2024-02-29 18:00',214,14),(3,N'T-3','2024-03-01 00:00',107,7),(4,N'T-4','2024-01-31 23:00',107,7)")
                   Dim f = HOTEL.My.MyProject.Forms.ReportTax
                   f.Show()
                   ' Only the month of this date shows in the expected rows: the 15th still yields
                   ' the invoices of 1 and 29 February.
                   f.DateTimePicker6.Value = Day
                   For run As Integer = 1 To 2
                       Assert.Empty(Ui.Answering(Sub() f.Button7.PerformClick()))
                       Assert.Equal("th-TH", Threading.Thread.CurrentThread.CurrentCulture.Name)
                       Dim rows = localdata.ReportVat.Cast(Of DataRow).ToList()
                       Assert.Equal(17, rows.Count)
                       ' Amounts are price less VAT, 107 - 7 = 100 and 214 - 14 = 200, numbered
                       ' with four digits; the other 15 of the 17 rows have an empty second
                       ' column.
                       Assert.Equal({"0001|T-1|บริษัท ก|100", "0002|T-2|บริษัท ข|200"}, rows.Where(Function(r) r(1) <> "").Select(Function(r) r(1) & "|" & r(2) & "|" & r(3) & "|" & r(4)))
                       ' The last of the 17 rows carries the month's total in column 8: 100 + 200
                       ' = 300.
                       Assert.Equal("300", rows(16)(8))
                   Next
                   ' The viewer form is closed as well, so the next test starts without it.
                   HOTEL.My.MyProject.Forms.FrmPrint.Close()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Connect_AnswersABacktickWithSqlServersError()
        ' connect does not throw on the backtick-quoted name; it reports SQL Server's error text
        ' in exactly one message box, whose text Answering returns.
        Ui.Run(Sub() Assert.StartsWith("Incorrect syntax near '`'.", Assert.Single(Ui.Answering(Sub() connect("SELECT * FROM `productunit`")))))
    End Sub
End Class
