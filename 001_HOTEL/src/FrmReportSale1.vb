''' <summary>
''' Builds a sales summary grid from the database and prints it. The grid has one row per room type
''' and one column per product unit, followed by a price-total column and a count column. Each call
''' to search clears and rebuilds the whole grid from the two date pickers. It then tallies one hit
''' per bill into the matching room-type row and unit column, and adds row totals and a green
''' summary row. Form load and every change to either date picker call search, and the delete menu
''' calls it again after removing a record.
''' </summary>
Public Class FrmReportSale1
    Sub search()
        Dim next1 As Integer = 0
        ListView1.Items.Clear()
        ListView1.Columns.Clear()
        Dim da As DataSet = connect("SELECT * FROM productunit ORDER BY unitnumber asc")
        next1 = da.Tables(0).Rows.Count
        ' Sizes the label column from the unit count. With 3 units, 150+300+200=650, which is not
        ' over 700, so the width is 850-650=200. With 4 units the sum is 750, so the width falls
        ' back to 150.
        If 150 + next1 * 100 + 200 > 700 Then
            ListView1.Columns.Add("รายการ", 150)
        Else
            ListView1.Columns.Add("รายการ", 850 - (150 + next1 * 100 + 200))
        End If
        ' Columns 1 to next1 follow unitnumber order, so later lookups find a unit's column by
        ' matching its header text against unitname.
        For i As Integer = 0 To next1 - 1 Step +1
            ListView1.Columns.Add(da.Tables(0).Rows(i).Item("unitname"), 100, HorizontalAlignment.Center)
        Next
        ListView1.Columns.Add("รวมราคา", 100, HorizontalAlignment.Center)
        ListView1.Columns.Add("จำนวนครั้ง", 100, HorizontalAlignment.Center)
        Dim da3 As DataSet = connect("SELECT * FROM roomtype ORDER BY roomtypeid asc")
        ' Each row starts with zeros in every unit cell and in both trailing cells, so the later
        ' CDec and Decimal sums always parse a number.
        For i As Integer = 0 To da3.Tables(0).Rows.Count - 1 Step +1
            ListView1.Items.Add(da3.Tables(0).Rows(i).Item("roomtypename").ToString)
            For j = 0 To next1 - 1 Step +1
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
            Next
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
        Next
        Dim da2 As DataSet = connect("SELECT * FROM productlist ORDER BY productlist.productlistid")
        ' BETWEEN on the date of dateout includes both end days. The inner joins leave out bills whose
        ' room type or product has no match.
        Dim da4 As DataSet = connect("SELECT roomtypeid,roomtypename,productlistname,CONVERT(date,dateout) FROM bill INNER JOIN roomtype ON bill.roomtype = roomtype.roomtypeid INNER JOIN productlist ON bill.productlistname = productlist.productlistid WHERE typebill='b' AND CONVERT(date,dateout)between @p0 and @p1 ORDER BY bill.dateout ASC", DateTimePicker1.Value.Date, DateTimePicker2.Value.Date)
        For k = 0 To da4.Tables(0).Rows.Count - 1 Step +1
            ' A value of -1 means no match yet for the room-type row or the unit column.
            Dim items As Integer = -1
            Dim columns As Integer = -1
            For i As Integer = 0 To ListView1.Items.Count - 1 Step +1
                If ListView1.Items(i).SubItems(0).Text = da4.Tables(0).Rows(k).Item("roomtypename").ToString Then
                    items = i
                    Exit For
                End If
            Next
            ' A bill whose room-type name matches no existing row gets a new zero-filled row,
            ' labelled with roomtypeid rather than the name.
            If items = -1 Then
                ListView1.Items.Add(da4.Tables(0).Rows(k).Item("roomtypeid").ToString)
                For j = 0 To next1 - 1 Step +1
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
                Next
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
                items = ListView1.Items.Count - 1
            End If
            For i As Integer = 1 To ListView1.Columns.Count - 1 Step +1
                If ListView1.Columns(i).Text = da4.Tables(0).Rows(k).Item("productlistname").ToString Then
                    columns = i
                    Exit For
                End If

            Next
            ' The bill's product id is mapped to its unit name through productlist. That column
            ' match replaces any earlier match on the raw product value. If no id matches, name
            ' keeps the product value itself.
            Dim name As String = ""
            For i = 0 To da2.Tables(0).Rows.Count - 1 Step +1
                name = da4.Tables(0).Rows(k).Item("productlistname")
                If da2.Tables(0).Rows(i).Item("productlistid") = name Then
                    name = da2.Tables(0).Rows(i).Item("unitname")
                    Exit For
                End If
            Next
            For i As Integer = 1 To ListView1.Columns.Count - 1 Step +1
                If ListView1.Columns(i).Text = name Then
                    columns = i
                    Exit For
                End If
            Next
            ' An unmatched bill is counted in the first of the two trailing columns, at index
            ' Count-2.
            If columns = -1 Then
                columns = ListView1.Columns.Count - 2
            End If
            ' Each bill adds exactly 1 to its cell, so cells hold counts of bills, not amounts.
            ListView1.Items(items).SubItems(columns).Text = CDec(ListView1.Items(items).SubItems(columns).Text) + 1
        Next
        ListView1.Items.Add("รวม")
        For i As Integer = 0 To next1 - 1 Step +1
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
        Next
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(0)
        ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen
        ' Each row's cells from 1 to Count-2 (every unit plus the fallback column) are summed into
        ' the last column. For example, a row with cells 2, 1 and 0 ends with 3.
        For i As Integer = 0 To ListView1.Items.Count - 1 Step +1
            Dim total As Decimal = 0
            For j As Integer = 1 To ListView1.Columns.Count - 2 Step +1
                total += ListView1.Items(i).SubItems(j).Text
            Next
            ListView1.Items(i).SubItems(ListView1.Columns.Count - 1).Text = total

        Next
        ' The summary row is still zero while its own column is summed, so it adds nothing to its
        ' own total.
        For i As Integer = 1 To ListView1.Columns.Count - 1 Step +1
            Dim total As Decimal = 0
            For j As Integer = 0 To ListView1.Items.Count - 1 Step +1
                total += ListView1.Items(j).SubItems(i).Text
            Next
            ListView1.Items(ListView1.Items.Count - 1).SubItems(i).Text = total
        Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The title carries both picker dates so the printout shows the period covered.
        ListView1.Title = "สรุปการขาย  " & Format(DateTimePicker1.Value, "dd/MMM/yyyy") & "-" & Format(DateTimePicker2.Value, "dd/MMM/yyyy")
        ListView1.Title3 = "สรุปการขาย"
        ListView1.Atto_กระดาษแนวนอน = False

        ListView1.PrintPreview()
    End Sub

    Private Sub FrmReportImcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        search()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes before text is placed inside quoted SQL, so O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then

            ' An empty entry in the password dialog ends the handler without deleting. Otherwise
            ' the entry must match an editrecipe value in authorize.
            FormPass.ShowDialog()
            If FormPass.TextBox1.Text <> "" Then
                Dim check As DataSet = connect("SELECT * FROM authorize WHERE editrecipe = '" & SqlText(FormPass.TextBox1.Text) & "'")

                If check.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("รหัสแอดมิน หรือ พนักงานไม่ถูกต้อง")
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            ' The confirmation and the delete both use the second cell of the first selected row,
            ' and the grid is rebuilt afterwards.
            If MessageBox.Show("คุณต้องการลบรายชื่อผู้ใช้" & " " & ListView1.SelectedItems(0).SubItems(1).Text & " ?", "ลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                connect("DELETE FROM employee WHERE employeeid='" & SqlText(ListView1.SelectedItems(0).SubItems(1).Text) & "'")
                search()
            End If
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        search()
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        search()
    End Sub
End Class
