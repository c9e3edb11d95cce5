''' <summary>
''' Lists rows of pow_details whose dt_tb_time falls between the two date pickers in a ListView,
''' optionally narrowed to one room_code and by whether dt_tb_time_rtr is empty, and ends the list
''' with a totals row. On load the pickers are set to today, list_room fills the room combo, and
''' search runs; Button3 reruns search and Button1 sends the current list to print preview. search
''' builds its SQL as text and reads the DataSet that connect returns.
''' </summary>
Public Class FrmReportPower

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        search()
    End Sub
    Sub search()
        Dim da As DataSet
        Dim sql As Object

        sql = "select * from pow_details where dt_tb_time between "
        ' Both bounds use the invariant culture, so the text sent to the database does not depend
        ' on the machine's regional settings; BETWEEN includes both ends.
        sql &= "'" & DateTimePicker1.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "' and '" & DateTimePicker2.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        If ComboBox2.Text <> "เลือกทั้งหมด" Then
            ' Doubling single quotes keeps a room code that contains an apostrophe inside the
            ' string literal. The compared text is the first entry list_room adds, which skips the
            ' room filter.
            sql &= " and room_code = '" & Replace(ComboBox2.Text, "'", "''") & "'"
        End If
        ' Each branch appends its own ORDER BY, so if ComboBox1 text matches none of the three,
        ' rows come back unordered.
        If ComboBox1.Text = "เลือกทั้งหมด" Then
            sql &= " order by dt_tb_time asc"
        ElseIf ComboBox1.Text = "เฉพาะจ่าย" Then
            sql &= " and dt_tb_time_rtr='' order by dt_tb_time asc"
        ElseIf ComboBox1.Text = "เฉพาะคืน" Then
            sql &= " and dt_tb_time_rtr<>'' order by dt_tb_time asc"
        End If
        da = connect(sql)

        ListView1.Items.Clear()
        Dim sum_time, sum_time_hrs As Decimal

        Dim num As Integer = 0
        Dim i As Integer

        ' A row with an empty dt_tb_time_rtr gets two blank cells and a yellow background and adds
        ' nothing to num; otherwise its minutes are added, e.g. 10:00 to 12:30 gives 150.
        For i = 0 To da.Tables(0).Rows.Count - 1
            With ListView1
                Dim k As Integer = .Items.Count
                .Items.Add(k + 1)
                .Items.Item(k).SubItems.Add(da.Tables(0).Rows(i).Item("room_code").ToString) '2
                .Items.Item(k).SubItems.Add(Format(da.Tables(0).Rows(i).Item("dt_tb_time"), "dd/MM/yyyy H:mm")) '2
                If da.Tables(0).Rows(i).Item("dt_tb_time_rtr").ToString = "" Then
                    .Items.Item(k).SubItems.Add("")
                    .Items.Item(k).SubItems.Add("")
                    .Items.Item(k).BackColor = Color.Yellow
                Else
                    .Items.Item(k).SubItems.Add(Format(da.Tables(0).Rows(i).Item("dt_tb_time_rtr"), "dd/MM/yyyy H:mm"))
                    Dim time As Integer = DateDiff(DateInterval.Minute, da.Tables(0).Rows(i).Item("dt_tb_time"), da.Tables(0).Rows(i).Item("dt_tb_time_rtr")) '2
                    .Items.Item(k).SubItems.Add(Convert_Minites_TO_Hour(time)) '2
                    num += time
                End If
                .Items.Item(k).SubItems.Add(da.Tables(0).Rows(i).Item("dt_tb_itm")) '2
                .Items.Item(k).SubItems.Add(da.Tables(0).Rows(i).Item("dt_tb_budget")) '2
                .Items.Item(k).SubItems.Add(da.Tables(0).Rows(i).Item("dt_tb_detailq")) '4
                .Items.Item(k).SubItems.Add(da.Tables(0).Rows(i).Item("dt_tb_room_q")) '8

                If da.Tables(0).Rows(i).Item("dt_tb_detailq").ToString.IndexOf("แจ้งเตือน") <> -1 Then
                    .Items.Item(k).ForeColor = Color.Blue
                End If
                ' This check runs after the blue one, so a row matching both texts ends red.
                If da.Tables(0).Rows(i).Item("dt_tb_room_q").ToString.IndexOf("ถูกทำโทษ") <> -1 Then
                    .Items.Item(k).ForeColor = Color.Red
                End If

            End With
        Next
        ' The totals row shows num, which counts only rows that have dt_tb_time_rtr, in the same
        ' column as each row's duration.
        With ListView1
            Dim k As Integer = .Items.Count
            .Items.Add("รวม")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add(Convert_Minites_TO_Hour(num))
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).SubItems.Add("")
            .Items.Item(k).BackColor = Color.LightGreen
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Title = "รายการจ่าย/คืน กุญแจ ระหว่างวันที่ " & Format(DateTimePicker1.Value, "dd-MM-yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd-MM-yyyy")
        ListView1.Title3 = ""
        ListView1.Atto_กระดาษแนวนอน = True
        ListView1.PrintPreview()
    End Sub
    Private Sub FrmReportImcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The default range starts at 00:01, so rows in the first minute of today are outside it
        ' until the picker is changed.
        DateTimePicker1.Value = Date.Now.Date & " 00:01:00"
        DateTimePicker2.Value = Date.Now.Date & " 23:59:00"
        list_room()
        ComboBox1.SelectedIndex = 0
        search()
    End Sub
    Sub list_room()
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add("เลือกทั้งหมด")
        ' Rooms come only from pow_details itself, so a room with no rows never appears in the
        ' filter.
        Dim data = connect("select distinct(room_code) from pow_details order by room_code asc")
        Dim i As Integer
        For i = 0 To data.Tables(0).Rows.Count - 1
            ComboBox2.Items.Add(data.Tables(0).Rows(i).Item("room_code"))
        Next
        ComboBox2.SelectedIndex = 0
    End Sub

End Class
