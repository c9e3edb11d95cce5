' Module1's check-in members: the settings FrmCheckIn and FrmCheckIn_EditOnly read, the routines
' their saves call (receipt numbers, payment lines, customer credit, coupons, bill round, card reader)
' and the hidden ObjectsLanguage texts of FrmCheckIn_EditOnly.SaveEdit.vb.
Partial Module Module1
#Region "Check-in settings"
    ' A check-in up to this time of day (HHmm) counts the night before.
    Public CHK_IN_Before As Integer = 600
    ' The standard checkout time, a number in HHmm form.
    Public CHK_Out As Integer = 1200
    ' The least hours an hourly stay is sold for; the hourly rate is the product's price over it.
    Public รายชั่วโมงขั้นต่ำ As Integer = 3
    ' Raise the customer's class by age when a customer is picked.
    Public AutoCalCust As Boolean = False
    ' Print at once after a save when set to the text the form compares with ("ให้ปริ้นเลย" in
    ' SAVE_ADD, "ON" in SAVE_EDIT); shipped printing after a new stay's save.
    Public Receipt_print As String = "ให้ปริ้นเลย"
    Public Cin_Print As String = "ให้ปริ้นเลย"
    Public Cupon_Report As String = "ให้ปริ้นเลย"
#End Region

    ' The next receipt number, RC and six digits, one past the highest on a receipt line. It is not
    ' reserved: until a line carries it, the next call returns the same number.
    Public Function GetSIR_PAY() As String
        Dim ds As DataSet = connect("SELECT MAX(vn) AS vn FROM T_BillCash WHERE vn LIKE 'RC%'")
        Dim last As Integer = 0
        If ds.Tables(0).Rows.Count <> 0 AndAlso Not IsDBNull(ds.Tables(0).Rows(0)("vn")) Then last = CInt(Mid(ds.Tables(0).Rows(0)("vn"), 3))
        Return "RC" & Format(last + 1, "000000")
    End Function

    ' Writes one line of receipt receiptNo (the rows Print_Sale prints): the charge item for the
    ' room on document docNo and the amount taken for it.
    Public Sub Insert_Pay(ByVal docNo As String, ByVal roomNo As String, ByVal payDate As Date, ByVal cash As Decimal, ByVal credit As Decimal,
                          ByVal item As String, ByVal amount As Decimal, ByVal unit As String, ByVal receiptNo As String, ByVal customerId As String,
                          ByVal payType As String, ByVal qty As Decimal, ByVal total As Decimal, ByVal price As Decimal, ByVal note As String,
                          ByVal free As Decimal, ByVal transfer As Decimal, ByVal web As Decimal)
        connect("INSERT INTO T_BillCash (vn, Name, namemed, DateV, noreceipt, [date], salecode, Amount, DisCount, Vat) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0, 0)",
                receiptNo, roomNo, note, payDate, docNo, Format(payDate, "dd/MM/yyyy"), item, amount)
    End Sub

    ' Takes the credit a save used (the deposit columns of the grids) off the customer's balance.
    Public Sub UPDATE_MONEY(ByVal customerId As String, ByVal amount As Decimal, ByVal kind As String, ByVal note As String)
        If amount = 0 Then Exit Sub
        connect("UPDATE Tb_customer SET [Over] = [Over] - @p0 WHERE C_ID = @p1", amount, customerId)
    End Sub

    ' Writes the food coupons of one night of a room: count rows of document docNo, the ones
    ' Print_coupon_from_no prints.
    Public Sub GEN_Cupon(ByVal roomNo As String, ByVal docNo As String, ByVal couponDate As Date, ByVal count As Integer, ByVal isBooking As Boolean)
        For i As Integer = 1 To count
            connect("INSERT INTO cin (cin_no, [day], order_time, cupon_credit, room_no, customer_type) VALUES (@p0, @p1, @p2, @p1, @p3, @p4)",
                    docNo, couponDate, Date.Now, roomNo, If(isBooking, "จอง", "เข้าพัก"))
        Next
    End Sub

    ' The work (cash round) number a document was issued in; 0 when it has none.
    Public Function GET_WORK_NUMBER(ByVal docNo As Object) As Integer
        Dim ds As DataSet = connect("SELECT works FROM SHOWHISTORY WHERE invoicenumber = @p0", CStr(docNo))
        If ds.Tables(0).Rows.Count = 0 Then Return 0
        Return CInt(ds.Tables(0).Rows(0)("works"))
    End Function

    ' True while a bill round (cash round) is open, i.e. has no closing time.
    Public Function check_round_bill() As Boolean
        Return connect("SELECT work_no FROM BILL_ROUND WHERE close_time IS NULL").Tables(0).Rows.Count <> 0
    End Function

    ' Readies PathF for the card reader: the files of an earlier card are removed, so only this
    ' card's output can be read.
    Public Sub GenSmartCard()
        IO.Directory.CreateDirectory(PathF)
        For Each f As String In {"Cardid.txt", "IDCard.txt", "Pic.jpg", "Pic.bmp"}
            If IO.File.Exists(PathF & f) Then IO.File.Delete(PathF & f)
        Next
    End Sub

#Region "Hidden texts of FrmCheckIn_EditOnly.SaveEdit.vb: placeholders made from their keys"
    Public ReadOnly ObjectsLanguage10 As String = HiddenString.GetString(10)
    Public ReadOnly ObjectsLanguage2664 As String = HiddenString.GetString(2664)
    Public ReadOnly ObjectsLanguage2666 As String = HiddenString.GetString(2666)
    Public ReadOnly ObjectsLanguage2668 As String = HiddenString.GetString(2668)
    Public ReadOnly ObjectsLanguage2680 As String = HiddenString.GetString(2680)
    Public ReadOnly ObjectsLanguage2697 As String = HiddenString.GetString(2697)
    Public ReadOnly ObjectsLanguage2699 As String = HiddenString.GetString(2699)
    Public ReadOnly ObjectsLanguage2700 As String = HiddenString.GetString(2700)
    Public ReadOnly ObjectsLanguage2701 As String = HiddenString.GetString(2701)
    Public ReadOnly ObjectsLanguage2702 As String = HiddenString.GetString(2702)
    Public ReadOnly ObjectsLanguage2703 As String = HiddenString.GetString(2703)
    Public ReadOnly ObjectsLanguage2704 As String = HiddenString.GetString(2704)
    Public ReadOnly ObjectsLanguage2705 As String = HiddenString.GetString(2705)
    Public ReadOnly ObjectsLanguage2706 As String = HiddenString.GetString(2706)
    Public ReadOnly ObjectsLanguage2707 As String = HiddenString.GetString(2707)
    Public ReadOnly ObjectsLanguage2708 As String = HiddenString.GetString(2708)
    Public ReadOnly ObjectsLanguage2711 As String = HiddenString.GetString(2711)
    Public ReadOnly ObjectsLanguage2775 As String = HiddenString.GetString(2775)
    Public ReadOnly ObjectsLanguage2776 As String = HiddenString.GetString(2776)
    Public ReadOnly ObjectsLanguage2777 As String = HiddenString.GetString(2777)
    Public ReadOnly ObjectsLanguage2778 As String = HiddenString.GetString(2778)
    Public ReadOnly ObjectsLanguage2779 As String = HiddenString.GetString(2779)
    Public ReadOnly ObjectsLanguage2780 As String = HiddenString.GetString(2780)
    Public ReadOnly ObjectsLanguage2781 As String = HiddenString.GetString(2781)
    Public ReadOnly ObjectsLanguage2782 As String = HiddenString.GetString(2782)
    Public ReadOnly ObjectsLanguage2783 As String = HiddenString.GetString(2783)
    Public ReadOnly ObjectsLanguage2784 As String = HiddenString.GetString(2784)
    Public ReadOnly ObjectsLanguage2785 As String = HiddenString.GetString(2785)
    Public ReadOnly ObjectsLanguage2786 As String = HiddenString.GetString(2786)
    Public ReadOnly ObjectsLanguage2787 As String = HiddenString.GetString(2787)
    Public ReadOnly ObjectsLanguage2788 As String = HiddenString.GetString(2788)
    Public ReadOnly ObjectsLanguage2789 As String = HiddenString.GetString(2789)
    Public ReadOnly ObjectsLanguage2790 As String = HiddenString.GetString(2790)
    Public ReadOnly ObjectsLanguage2791 As String = HiddenString.GetString(2791)
    Public ReadOnly ObjectsLanguage2792 As String = HiddenString.GetString(2792)
    Public ReadOnly ObjectsLanguage2793 As String = HiddenString.GetString(2793)
    Public ReadOnly ObjectsLanguage2794 As String = HiddenString.GetString(2794)
    Public ReadOnly ObjectsLanguage2795 As String = HiddenString.GetString(2795)
    Public ReadOnly ObjectsLanguage2796 As String = HiddenString.GetString(2796)
    Public ReadOnly ObjectsLanguage2797 As String = HiddenString.GetString(2797)
    Public ReadOnly ObjectsLanguage2798 As String = HiddenString.GetString(2798)
    Public ReadOnly ObjectsLanguage2799 As String = HiddenString.GetString(2799)
    Public ReadOnly ObjectsLanguage2800 As String = HiddenString.GetString(2800)
    Public ReadOnly ObjectsLanguage2801 As String = HiddenString.GetString(2801)
    Public ReadOnly ObjectsLanguage2802 As String = HiddenString.GetString(2802)
    Public ReadOnly ObjectsLanguage2803 As String = HiddenString.GetString(2803)
    Public ReadOnly ObjectsLanguage2804 As String = HiddenString.GetString(2804)
    Public ReadOnly ObjectsLanguage2805 As String = HiddenString.GetString(2805)
#End Region
End Module
