' Lists cancelled sales whose date falls between two chosen date-times, fetching rows through
' connect and filling ListView1 with a running number and order, bill, date, company and model
' columns. Load sets the range to the whole current day and runs search right away. Button3 reruns
' the search, Button1 titles the list with the same range and opens a print preview, and Button2
' closes the form.
Imports System.Drawing.Printing

Public Class FrmReportCancelSale

    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        search()
    End Sub

    Sub search()
       
        ' The salecancel_key <> '' condition lets each later filter be appended starting with AND.
        Dim strsql = "select sale_key,salecancel_order,salecancel_billnumber,salecancel_price,salecancel_total,salecancel_receive,salecancel_change,salecancel_companyname, salecancel_date,salemodel_name from tbsalecancel where salecancel_key <> '' "

        ' InvariantCulture with yyyy-MM-dd HH:mm:ss keeps the date text independent of the
        ' machine's culture; BETWEEN includes both ends.
        strsql &= " AND salecancel_date between '" & DateTimePicker1.Value.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & DateTimePicker2.Value.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
        strsql &= " Order By salecancel_key"

        Dim MyDataSet As DataSet
        MyDataSet = connect(strsql)
        ' Clearing first makes each rerun replace the list instead of adding to it.
        ListView1.Items.Clear()
        Dim total As Decimal = 0.0
        Dim totalprofit As Decimal = 0.0

        For i As Integer = 0 To MyDataSet.Tables(0).Rows.Count - 1
            ' The first column is a 1-based row number taken from the current item count.
            ListView1.Items.Add(ListView1.Items.Count + 1)
            ' Each SubItems.Add writes to the item just added, so the call order sets the column
            ' order.
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("salecancel_order"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("salecancel_billnumber"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(MyDataSet.Tables(0).Rows(i).Item("salecancel_date"), "dd/MM/yyyy"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("salecancel_companyname"))
            ' ToString turns a DBNull model name into an empty string.
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("salemodel_name").ToString)

        Next

    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        ListView1.Title = "รายงานยกเลิกขาย วันที่ " & Format(DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd/MM/yyyy")
        ListView1.Title3 = ""
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
    End Sub

    Private Sub FrmReportImcome_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The time text joined to today's date converts back to Date, so the two pickers cover
        ' 00:00:00 to 23:59:59.
        DateTimePicker1.Value = Date.Now.Date & " 00:00:00"
        DateTimePicker2.Value = Date.Now.Date & " 23:59:59"
        search()
    End Sub

End Class
