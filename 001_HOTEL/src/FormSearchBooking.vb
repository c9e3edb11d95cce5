' FrmBookRooms' booking search: FormSearchCust's list over __booking. SelectNO is the booking
' document number (__booking.doc_num) picked, "" when closed without a pick.
Public Class FormSearchBooking
    Inherits FormSearchCust

    Public Sub New()
        Me.Name = "FormSearchBooking"
        Me.Text = "ค้นหาใบจอง"
        Me.Label8.Text = "เลขที่/ชื่อ"
        Me.ListView1.Columns.Clear()
        Me.ListView1.Columns.Add("เลขที่ใบจอง", 120)
        Me.ListView1.Columns.Add("ชื่อลูกค้า", 250)
        Me.ListView1.Columns.Add("ยอดรวม", 100)
        Me.ListView1.Columns.Add("สถานะ", 100)
    End Sub

    Protected Overrides Function Find(ByVal pattern As String) As DataSet
        Return connect("SELECT [doc_num],[cusName],[total],[status] FROM [__booking] WHERE [doc_num] LIKE @p0 OR [cusName] LIKE @p0 ORDER BY [doc_num] DESC", pattern)
    End Function
End Class
