' FrmBookRooms' room search: FormSearchCust's list over _rooms_master. SelectNO is the room number
' (_rooms_master.No) picked, "" when closed without a pick.
Public Class FormSearchRooms
    Inherits FormSearchCust

    Public Sub New()
        Me.Name = "FormSearchRooms"
        Me.Text = "ค้นหาห้องพัก"
        Me.Label8.Text = "ห้อง"
        Me.ListView1.Columns.Clear()
        Me.ListView1.Columns.Add("เลขที่ห้อง", 100)
        Me.ListView1.Columns.Add("ราคา A", 90)
        Me.ListView1.Columns.Add("ราคา B", 90)
        Me.ListView1.Columns.Add("ราคาปกติ", 90)
    End Sub

    Protected Overrides Function Find(ByVal pattern As String) As DataSet
        Return connect("SELECT [No],[Aprice],[Bprice],[nomalPrice] FROM [_rooms_master] WHERE [No] LIKE @p0 ORDER BY [No]", pattern)
    End Function
End Class
