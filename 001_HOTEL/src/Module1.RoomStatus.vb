' The rest of Module1: id numbers, booking status, repairs and the room-power relay.
Partial Module Module1
    ' Housekeeping mode: ClickClean asks for a member card instead of using loginName.
    Public HouseWifeMode As Boolean = False
    ' The manual power on/off buttons of ClickClean are allowed.
    Public MANUAL_POWER As Boolean = True
    ' The room-power control is installed.
    Public POWER_USED As Boolean = True

    ''' <summary>
    ''' The next free id of a table's column: its highest value plus one, 1 for an empty table.
    ''' A table of that one column only is a counter (nothing else writes it): the id is recorded
    ''' there. A query given as the table is counted on its first column.
    ''' </summary>
    Public Function get_id(ByVal table As String, ByVal column As String) As Integer
        Dim last As Object = DBNull.Value
        If table.TrimStart.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
            For Each r As DataRow In connect(table).Tables(0).Rows
                If Not IsDBNull(r(0)) AndAlso (IsDBNull(last) OrElse CInt(r(0)) > last) Then last = CInt(r(0))
            Next
        Else
            last = connect("SELECT MAX(" & column & ") FROM " & table).Tables(0).Rows(0)(0)
        End If
        Dim id As Integer = If(IsDBNull(last), 0, CInt(last)) + 1
        If Not table.Contains(" ") AndAlso connect("SELECT * FROM " & table & " WHERE 1=0").Tables(0).Columns.Count = 1 Then
            connect("INSERT INTO " & table & " (" & column & ") VALUES (@p0)", id)
        End If
        Return id
    End Function

    ''' <summary>A booking (TMP_ROOM.CODE) is cancelled (False) or its room use confirmed (True).</summary>
    Public Sub SET_STATUS_BOOKING(ByVal bookingNo As String, ByVal confirmed As Boolean)
        connect("UPDATE [TMP_ROOM] SET [STATUS]=@p0 WHERE [CODE]=@p1", If(confirmed, "ยืนยันการใช้ห้อง", "ยกเลิกการจอง"), bookingNo)
    End Sub

    ''' <summary>A repair request for the room, by the user, with the detail text.</summary>
    Public Sub INSERT_REPAIR(ByVal roomNo As String, ByVal user As String, ByVal detail As String)
        connect("INSERT INTO [REPAIR] ([ID],[User_Repair],[Date],[Room],[Detile]) VALUES (@p0,@p1,@p2,@p3,@p4)",
                get_id("REPAIR", "ID"), user, Date.Now, roomNo, detail)
    End Sub

    ''' <summary>
    ''' Switches the room's power relay ("on", "off", "IN" at check-in, "" at booking) with the
    ''' reason. The relay is a device: this stand-in records each switching in RoomPower.
    ''' </summary>
    Public Sub Power_set(ByVal roomNo As String, ByVal state As String, ByVal extra As String, ByVal reason As String)
        connect("INSERT INTO [RoomPower] ([RoomNo],[State],[Reason],[UserName],[SetTime]) VALUES (@p0,@p1,@p2,@p3,@p4)",
                roomNo, state, reason, loginName, Date.Now)
    End Sub

    ''' <summary>The room's last power state; "off" while it was never switched.</summary>
    Public Function Power_Status(ByVal roomNo As String) As String
        Dim ds As DataSet = connect("SELECT TOP 1 [State] FROM [RoomPower] WHERE [RoomNo]=@p0 ORDER BY [ID] DESC", roomNo)
        If ds.Tables(0).Rows.Count = 0 Then Return "off"
        Return ds.Tables(0).Rows(0)(0).ToString
    End Function
End Module
