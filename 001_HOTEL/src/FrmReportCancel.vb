' Lists bookings whose dbook falls between the two pickers' values, showing booking date, id,
' project name and remark, and can preview the list for printing. Loading the form sets the range
' to today and runs search; Button3 reruns it for the chosen range, Button1 titles and previews
' the list, and Button2 closes the form.
Imports DevComponents.DotNetBar

Public Class FrmReportCancel

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        search()
    End Sub

    Sub search()
        Dim sql

        sql = "select roomterm.*,projectname,roomprice.pricename from " & vbCrLf & _
              "(select roomterm.roomtermID,btimein,roomterm.btimeout ,roomterm.dtimein,roomterm.dtimeout,roomterm.roomID,roomterm.dbook,roomterm.remark,roomterm.roompriceID from roomterm " & vbCrLf
        ' Both bounds use an invariant ISO format with a T, so the text does not depend on the
        ' machine's culture; between includes both ends.
        sql &= " where dbook between '" & DateTimePicker1.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "' and '" & DateTimePicker2.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "' "
        ' Left joins keep a booking that has no matching room, project or price; its projectname
        ' is then null and shows as an empty cell.
        sql &= ")roomterm " & _
               " LEFT join room On room.roomID=roomterm.roomID" & vbCrLf & _
               " left join project On room.projectID = project.projectID" & vbCrLf & _
               " LEFT join roomprice On roomterm.roompriceID=roomprice.roompriceID" & vbCrLf

        Dim ds As DataSet = connect(sql)
        Dim i As Integer
        ListView1.Items.Clear()
        Dim sumps As Decimal = 0
        Dim sumAdd As Decimal = 0
        For i = 0 To ds.Tables(0).Rows.Count - 1
            With ListView1
                ' Count is read before Add, so mit is the new item's index and mit + 1 is its row
                ' number; the first row has index 0 and shows 1.
                Dim mit As Integer = .Items.Count
                .Items.Add(mit + 1)

                .Items(mit).SubItems.Add(Format(ds.Tables(0).Rows(i)("dbook"), "dd/MM/yyyy"))
                .Items(mit).SubItems.Add(ds.Tables(0).Rows(i)("roomTermId"))
                .Items(mit).SubItems.Add(ds.Tables(0).Rows(i)("projectname").ToString)
                .Items(mit).SubItems.Add(ds.Tables(0).Rows(i)("remark").ToString)

            End With

        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ListView1.Title = "รายงานรายได้วันที่ " & Format(DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd/MM/yyyy")

        ListView1.Title3 = ""
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
    End Sub

    Private Sub FrmReportImcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Spans the whole current day, so the search on load lists today's bookings.
        DateTimePicker1.Value = Date.Now.Date & " 00:00:00.000"
        DateTimePicker2.Value = Date.Now.Date & " 23:59:59.000"
        search()
    End Sub

End Class
