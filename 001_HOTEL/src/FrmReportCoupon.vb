' Builds a report of coupon sales between two picked dates in ListView1 and prints it. Loading the
' form sets both pickers to today and runs Search. Search queries a view and adds one list row per
' sale. The print button takes its title from the same pickers and shows a preview.
Imports System.Data.OleDb

Public Class FrmReportCoupon

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Search()
    End Sub

    Public Sub Search()
        Me.Cursor = Cursors.WaitCursor
        Dim strsql As Object = vbCrLf & "SELECT * FROM  vcoupon_sale_coupon where 1=1 "

        ' Both sides are compared as yyyy-MM-dd text, so the time part is dropped and the range
        ' covers whole days; a sale at 18:30 on the end date still matches.
        strsql &= vbCrLf & " AND CONVERT(char(10),saledent_date,126)>='" & DateTimePicker1.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'" & _
            vbCrLf & " AND CONVERT(char(10),saledent_date,126)<='" & DateTimePicker2.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'"
        strsql &= vbCrLf & " order by saledent_date,saledent_coupon"
        ListView1.Items.Clear()
        Dim dsHIS As DataSet = connect(strsql)
        Dim lastpay As Decimal = 0

        Dim row As Integer
        For i As Integer = 0 To dsHIS.Tables(0).Rows.Count - 1
            ' Count is read before Add, so row indexes the item just added.
            row = ListView1.Items.Count
            ListView1.Items.Add(i + 1)
            ListView1.Items(row).SubItems.Add(Format(dsHIS.Tables(0).Rows(i).Item("saledent_date"), "HH:mm"))
            ListView1.Items(row).SubItems.Add(dsHIS.Tables(0).Rows(i).Item("saledent_date"))
            ListView1.Items(row).SubItems.Add(Format(dsHIS.Tables(0).Rows(i).Item("saledent_netprice_coupon_wait"), "#,###.00"))
            ListView1.Items(row).SubItems.Add(Format(dsHIS.Tables(0).Rows(i).Item("saledent_netprice"), "#,###.00"))
            ListView1.Items(row).SubItems.Add(dsHIS.Tables(0).Rows(i).Item("sale_type_name").ToString())
            ListView1.Items(row).SubItems.Add(dsHIS.Tables(0).Rows(i).Item("saledent_coupon"))
            ' A value of 0 gets one status label; any other value gets the other label and a light
            ' green background.
            If dsHIS.Tables(0).Rows(i).Item("saledent_ispay") = 0 Then
                ListView1.Items(row).SubItems.Add("ยังไม่ชำระ")
            Else
                ListView1.Items(row).SubItems.Add("ชำระแล้ว")
                ListView1.Items(row).BackColor = Color.LightGreen
            End If

            ListView1.Items(row).SubItems.Add("")
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the title comes from the pickers here; the rows are not queried again, so the
        ' preview shows whatever the last search listed.
        ListView1.Title = "คูปอง ระหว่างวันที่ " & Format(DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd/MM/yyyy")
        ListView1.Title3 = ""
        ListView1.Atto_กระดาษแนวนอน = True
        ListView1.PrintPreview()
        Exit Sub
    End Sub

    Private Sub FrmReportImcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the range to all of today and fills the list at once.
        DateTimePicker1.Value = Date.Now.Date & " 00:00:00"
        DateTimePicker2.Value = Date.Now.Date & " 23:59:59"
        Call Search()
    End Sub
End Class
