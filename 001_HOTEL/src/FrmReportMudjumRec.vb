''' <summary>
''' Lists request records from Mudjum_RequestBuy_Total whose DeliveryDate falls between the two
''' pickers' days, one ListView row per record, then appends a totals row. Search builds the query,
''' passes it to connect for a DataSet and fills ListView1; it runs on load and on Button3. Button1
''' sets the list's titles and landscape flag and previews whatever the last Search left in it.
''' </summary>
Public Class FrmReportMudjumRec

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Search()
    End Sub
    Sub Search()
        Me.Cursor = Cursors.WaitCursor
        Dim Sql As Object = "SELECT * FROM Mudjum_RequestBuy_Total "
        Sql &= " WHERE (Mudjum_RequestBuy_Total.Mudjum_RequestBuy  = 'ใบขอเบิกของ') " & _
        " AND DeliveryDate BETWEEN '" & DateTimePicker1.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "' AND '" & DateTimePicker2.Value.Date.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"
        Sql &= " Order by DeliveryDate Asc,Layer2 Asc "

        ListView1.Items.Clear()
        Dim da As DataSet = connect(Sql)
        Dim No As Integer = 0, SumT As Decimal = 0
        For i As Integer = 0 To da.Tables(0).Rows.Count - 1
            ' No is read before Add, so it indexes the item just added.
            No = ListView1.Items.Count
            ListView1.Items.Add(i + 1)
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("Layer2").ToString)
            ListView1.Items(No).SubItems.Add(Format(da.Tables(0).Rows(i)("DeliveryDate"), "dd/MM/yy"))
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("Layer3").ToString)
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("Description").ToString)
            ListView1.Items(No).SubItems.Add(Format(da.Tables(0).Rows(i)("ValueTotal"), "#,##0.00"))
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("ApproveTotalName"))
            ' The approver name picks the row colour: one title gives white on red, another a
            ' yellow background, and any other keeps the defaults.
            If da.Tables(0).Rows(i)("ApproveTotalName").ToString = "หัวหน้าบัญชี" Then
                ListView1.Items(No).ForeColor = Color.White
                ListView1.Items(No).BackColor = Color.Red
            ElseIf da.Tables(0).Rows(i)("ApproveTotalName").ToString = "ผจก.ส่วน" Then
                ListView1.Items(No).BackColor = Color.Yellow
            End If
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("NameRequestBuy").ToString)
            ' An empty DateApprove still adds a blank cell, so later columns stay aligned.
            If da.Tables(0).Rows(i)("DateApprove").ToString <> "" Then
                ListView1.Items(No).SubItems.Add(Format(da.Tables(0).Rows(i)("DateApprove"), "dd/MM/yy"))
            Else
                ListView1.Items(No).SubItems.Add("")
            End If
            ListView1.Items(No).SubItems.Add(da.Tables(0).Rows(i)("Systems").ToString)
            ' Sums the raw ValueTotal, not the formatted text.
            SumT += da.Tables(0).Rows(i)("ValueTotal")
        Next

        ' The totals row has ten cells, matching a data row, with the sum in the sixth, under
        ' ValueTotal. With no matches it still shows 0.00.
        No = ListView1.Items.Count
        ListView1.Items.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add(Format(SumT, "#,##0.00"))
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        ListView1.Items(No).SubItems.Add("")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The title takes the full picker values and shows only their dates.
        ListView1.Title = "ใบขอเบิกของ " & Format(Me.DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(Me.DateTimePicker2.Value, "dd/MM/yyyy")
        ListView1.Title3 = "ติดตามการของ"
        ListView1.Atto_กระดาษแนวนอน = True
        ListView1.PrintPreview()

    End Sub

    Private Sub FrmReportImcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The 08:00 and 17:00 times are dropped by Search's .Date.
        DateTimePicker1.Value = Date.Now.Date & " 08:00"
        DateTimePicker2.Value = Date.Now.Date & " 17:00"
        Search()
    End Sub
End Class
