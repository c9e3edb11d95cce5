''' <summary>
''' Booking entry of the room map: a booking number (TMP_ROOM.CODE) and its room, kept where
''' ClickBook looks a booked room up (CHECK_MASTER_DATA, LOG_DATA, DATA_CONN). A blank EDIT_ID
''' enters a new booking; otherwise that booking's room can be changed.
''' </summary>
Public Class FrmAddBook
    Public EDIT_ID As String = ""
    ' DATA_CONN.CONN_CD of the bookings this form keeps: 1 here, 2 in FrmAddBook2.
    Protected ConnCd As Integer = 1

    Private Sub FrmAddBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TroomNo.Text = ""
        If EDIT_ID = "" Then
            ' The next number after the highest one, e.g. 3 gives 4 (the check-in reads numbers).
            Dim last As Object = connect("SELECT MAX(CAST([CODE] AS INT)) FROM [TMP_ROOM]").Tables(0).Rows(0)(0)
            TbookNo.Text = If(IsDBNull(last), 0, last) + 1
        Else
            TbookNo.Text = EDIT_ID
            Dim ds As DataSet = connect("SELECT [ROOMNO] FROM [CHECK_MASTER_DATA] WHERE [LOGID]=@p0", EDIT_ID)
            If ds.Tables(0).Rows.Count <> 0 Then TroomNo.Text = ds.Tables(0).Rows(0)(0)
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If TroomNo.Text = "" Then
            MessageBox.Show("กรุณาระบุห้องพัก")
            Exit Sub
        End If
        If EDIT_ID = "" Then
            connect("INSERT INTO [TMP_ROOM] ([CODE],[STATUS]) VALUES (@p0,@p1)", TbookNo.Text, "จอง")
            connect("INSERT INTO [LOG_DATA] ([RECONCILE_CD],[RECONCILE_TEXT]) VALUES (@p0,@p1)", TbookNo.Text, TroomNo.Text)
            connect("INSERT INTO [DATA_CONN] ([CONN_DATA],[CONN_TYPE],[CONN_CD]) VALUES (@p0,@p1,@p2)", TbookNo.Text, "3", ConnCd)
            connect("INSERT INTO [CHECK_MASTER_DATA] ([ROOMNO],[LOGID]) VALUES (@p0,@p1)", TroomNo.Text, TbookNo.Text)
        Else
            connect("UPDATE [CHECK_MASTER_DATA] SET [ROOMNO]=@p0 WHERE [LOGID]=@p1", TroomNo.Text, EDIT_ID)
        End If
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
