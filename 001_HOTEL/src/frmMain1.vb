''' <summary>
''' The main form: the room map (every room of tb_rooms with its state) and the menu that opens
''' the program's forms. ClickBook and ClickClean call ButtonItem10_Click to start a check-in.
''' </summary>
Public Class frmMain1

    Private Sub frmMain1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "HOTEL - " & loginName
        ListRooms()
    End Sub

    Private Sub frmMain1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' login is the application's main form: closing it ends the program.
        login.Close()
    End Sub

    ''' <summary>Fills the room map, one button a room, its text the room number and state.</summary>
    Public Sub ListRooms()
        FlowLayoutPanel1.Controls.Clear()
        Dim ds As DataSet = connect("SELECT room_no, r_status FROM tb_rooms ORDER BY room_no")
        For Each r As DataRow In ds.Tables(0).Rows
            Dim b As New DevComponents.DotNetBar.ButtonX
            b.Name = "Room" & r("room_no")
            b.Tag = r("room_no").ToString
            b.Text = r("room_no") & vbCrLf & r("r_status")
            b.Size = New Size(110, 70)
            b.BackColor = If(r("r_status").ToString = "ว่าง", Color.PaleGreen, Color.LightSalmon)
            AddHandler b.Click, AddressOf Room_Click
            FlowLayoutPanel1.Controls.Add(b)
        Next
        IsListroom = False
    End Sub

    ' A booked room opens ClickBook, a timed room ClickClean; any other room starts a check-in.
    Private Sub Room_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim room As String = sender.Tag
        If connect("SELECT ROOMNO FROM CHECK_MASTER_DATA WHERE ROOMNO = @p0", room).Tables(0).Rows.Count <> 0 Then
            Dim f As New ClickBook
            f.RoomNo = room
            f.ShowDialog() : f.Dispose()
            If f.ISOK Then ListRooms()
        ElseIf connect("SELECT ID FROM RoomTimeState WHERE RoomType = @p0 AND OUTDATE IS NULL", room).Tables(0).Rows.Count <> 0 Then
            Dim f As New ClickClean
            f.RoomNo = room
            f.ShowDialog() : f.Dispose()
            If f.ISOK Then ListRooms()
        Else
            ButtonItem10_Click(sender, e, "", room)
        End If
    End Sub

    ''' <summary>
    ''' Opens FrmCheckIn in checkin_mode (CheckIn unless the caller set Book): for a room when code
    ''' or extra is a room number (the room map, ClickClean), else for the booking numbered code
    ''' (ClickBook), else blank.
    ''' </summary>
    Public Sub ButtonItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal code As String = "", Optional ByVal extra As String = "") Handles ButtonItem10.Click
        If checkin_mode = "" Then checkin_mode = "CheckIn"
        Dim f As New FrmCheckIn
        Dim room As String = If(extra <> "", extra, code)
        If room <> "" AndAlso connect("SELECT room_no FROM tb_rooms WHERE room_no = @p0", room).Tables(0).Rows.Count <> 0 Then
            f.tmp_room = room
            f.Fstart = Now
            f.Fend = Today.AddDays(1).AddHours(12)
        ElseIf code <> "" Then
            f.TbookNo.Text = code
        End If
        f.Show()
    End Sub

    Private Sub MenuBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuBook.Click
        checkin_mode = "Book"
        ButtonItem10_Click(sender, e)
    End Sub

    ' FrmCheckIn_EditOnly edits one check-in, asked for by its number.
    Private Sub MenuFrmCheckIn_EditOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFrmCheckIn_EditOnly.Click
        Dim id As String = InputBox("เลขที่เอกสาร", "แก้ไขการเข้าพัก")
        If id = "" Then Exit Sub
        Dim f As New FrmCheckIn_EditOnly
        f.EDIT_ID = id
        f.Show()
    End Sub

    ' A save elsewhere sets IsListroom; the map reloads unless a room dialog is open.
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If IsListroom And Not CodeErr Then ListRooms()
    End Sub

    Private Sub MenuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuRefresh.Click
        ListRooms()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    ' Every other item is named Menu and the form it shows (its default instance).
    Private Sub MenuForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuForm1.Click, MenuFrmBookRooms.Click, MenuFrmBookMain2.Click, MenuFrmAddReg.Click, MenuFrmCustomers.Click, MenuFrmSETProType.Click, MenufrmTimeTable.Click, MenuFrmReportSale1.Click, MenuFormReportAll2.Click, MenuReportTax.Click, MenuReportDays.Click, MenuReportCleanRoom.Click, MenuFrmReportCancel.Click, MenuFrmReportCancelSale.Click, MenuFrmReportCoupon.Click, MenuFrmReportMudjumRec.Click, MenuFrmReportPower.Click, MenuFrmReportrepair.Click
        CType(CallByName(My.Forms, sender.Name.Substring(4), CallType.Get), Form).Show()
    End Sub

    ' The search windows are pickers: they close on a choice.
    Private Sub MenuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFormSearchChechInVAT.Click, MenuFormSearchChechInnotOut.Click
        CType(CallByName(My.Forms, sender.Name.Substring(4), CallType.Get), Form).ShowDialog()
    End Sub
End Class
