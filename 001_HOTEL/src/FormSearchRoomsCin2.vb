' Picks the free rooms for FrmCheckIn: rooms marked free (tb_rooms 'ว่าง') with no booked night
' (BOOK_LISTROOM) from DateTimePicker1 up to DateTimePicker2, leaving out those in noRoom (the
' caller's quoted list of rooms already on the bill). SelectNO_ARR holds the rooms picked and is
' empty when the dialog is closed without a pick.
Public Class FormSearchRoomsCin2
    Public Days As Integer = 0
    Public noRoom As String = ""
    Public filter As String = ""
    Public SelectNO_ARR As New ArrayList

    Private Sub FormSearchRoomsCin2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectNO_ARR.Clear()
        LabelDays.Text = Days & " คืน"
        Search()
    End Sub

    Sub Search()
        Dim first As Date = DateTimePicker1.Value.Date
        Dim last As Date = If(DateTimePicker2.Value.Date > first, DateTimePicker2.Value.Date, first.AddDays(1))
        Dim L As DataSet = connect("SELECT r.room_no, t.Room_Type_ID FROM tb_rooms r LEFT JOIN check_room_semester_type t ON t.NO_Room = r.room_no" &
            " WHERE r.r_status = 'ว่าง' AND r.room_no LIKE @p0 AND r.room_no NOT IN (SELECT room_no FROM BOOK_LISTROOM WHERE Chk_date >= @p1 AND Chk_date < @p2) ORDER BY r.room_no",
            "%" & filter & "%", first, last)
        ListView1.Items.Clear()
        For i As Integer = 0 To L.Tables(0).Rows.Count - 1
            Dim room As String = L.Tables(0).Rows(i).Item("room_no").ToString
            If noRoom.Contains("'" & room & "'") Then Continue For
            ListView1.Items.Add(room).SubItems.Add(L.Tables(0).Rows(i).Item("Room_Type_ID").ToString)
        Next
    End Sub

    Private Sub DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker2.ValueChanged
        If Visible Then Search()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        For Each item As ListViewItem In ListView1.SelectedItems
            SelectNO_ARR.Add(item.Text)
        Next
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ButtonOK_Click(sender, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
