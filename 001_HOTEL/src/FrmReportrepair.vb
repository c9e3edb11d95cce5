''' <summary>
''' Lists repair records within a chosen date range and prints them. On load, the two pickers are
''' set to the start and end of today and search runs at once; Button3 reruns it with the picked
''' range. search builds one SQL query, passes it to connect and refills ListView1 with one numbered
''' row per result. Button1 titles the list from the same two dates and opens a print preview of
''' whatever the last search loaded.
''' </summary>
Public Class FrmReportrepair

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        search()
    End Sub
    ''' <summary>
    ''' The query joins three derived tables. T1 links each booking to its run number, room status
    ''' and prefix and name fields. T2 gives each room's name and type. t3 ties each repair to the
    ''' stock name reached from its user through Login. Repairs match bookings on room id.
    ''' </summary>
    Sub search()
        Dim S = "select * from(SELECT roomstatusnamesql.roomstatusname,statusicon_tranvideo.statusroom,TBBooking_hotel.RoomID,Prefix.Name as pname,Refix_cou.Refix_Name as nname,Refix_cou.Refix_SURNAME as namer"
            S = S & " From TBBooking_hotel INNER JOIN"
            S = S & " Prefix ON TBBooking_hotel.RefixID = Prefix.PrefixID INNER JOIN"
            S = S & " Refix_cou ON TBBooking_hotel.RefixcouID = Refix_cou.Refix_ID INNER JOIN"
            S = S & " TBBooking_hotel_runid inner join "
            S = S & " statusicon_tranvideo on statusicon_tranvideo.runnum = TBBooking_hotel_runid.runnum inner join"
            S = S & " roomstatusnamesql on roomstatusnamesql.runnum = TBBooking_hotel_runid.runnum ON "
        S = S & " TBBooking_hotel.Runnum = TBBooking_hotel_runid.runnum"
        S = S & ") as T1 inner join "
        S = S & "(SELECT dbo.RIND_RoomName.RoomID as R2,RIND_RoomName.RoomName,TypeRoom.Type"
        S = S & " FROM   RIND_RoomName INNER JOIN dbo.TypeRoom ON dbo.RIND_RoomName.TyperoomID = dbo.TypeRoom.TyperoomID) as T2 on T2.R2 = t1.roomid"
        S = S & " Inner join"
        S = S & " (select ID as noid,id_repair,REPAIR.User_Repair,DataStocks.NameStock,REPAIR.Date as DateR,REPAIR.Room,REPAIR.Detile,Status_Repair"
        S = S & " From REPAIR"
        S = S & " inner join Login on Login.NAME=REPAIR.User_Repair"
        S = S & " inner join TB_Dep_Stocks on TB_Dep_Stocks.Stockid=Login.Stockid"
        S = S & " inner join DataStocks on DataStocks.id=TB_Dep_Stocks.id_DataStock) as t3 on t3.Room=t1.roomid"
        S = S & " where   "
        ' The picker values are concatenated as text between literal delimiters, so the date
        ' comparison depends on how those values render as strings.
        S = S & "DateR >= ????" & DateTimePicker1.Value & "???? and DateR <=????" & DateTimePicker2.Value & "????"
        S = S & ""

        Dim rs = connect(S)


        ' Clearing first stops a repeated search from appending to earlier rows.
        ListView1.Items.Clear()

        Dim totalQty As Decimal = 0
        Dim totalprice As Decimal = 0

        For i As Integer = 0 To rs.Tables(0).Rows.Count - 1

            ' The first column is a running row number, and each SubItems.Add below targets the
            ' item just added.
            ListView1.Items.Add(ListView1.Items.Count + 1)

            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(rs.Tables(0).Rows(i)("DateR"), "dd/MM/yyyy"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(rs.Tables(0).Rows(i)("NameStock"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(rs.Tables(0).Rows(i)("room").ToString)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(rs.Tables(0).Rows(i)("pname"))

        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' The title comes from the pickers rather than the rows, so it reflects the current picker
        ' dates even if search has not rerun.
        ListView1.Title = "รายงานแจ้งซ่อม วันที่ " & Format(DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd/MM/yyyy")
        ListView1.Title3 = " "
        ListView1.Atto_กระดาษแนวนอน = False

        ListView1.PrintPreview()

    End Sub

    Private Sub FrmReportImcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Spanning midnight to 23:59:59 of the current day makes the first search show today's
        ' repairs.
        DateTimePicker1.Value = Date.Now.Date & " 00:00:00"
        DateTimePicker2.Value = Date.Now.Date & " 23:59:59"

        search()
    End Sub

End Class
