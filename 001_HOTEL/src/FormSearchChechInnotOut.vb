''' <summary>
''' Shows check-in/check-out records joined with their item, customer and room (hidden rooms
''' excluded), filtered by two customer-name boxes and sorted by room. Search runs on load and on
''' every text change in either box, rebuilding the list each time. A double-click stores the row's
''' customer number in SelectNO and closes the form. SelectNO is reset to empty on load, so callers
''' reading it afterwards see empty when nothing was picked.
''' </summary>
Public Class FormSearchChechInnotOut
    Public SelectNO = ""
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub FormSearchLuandery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectNO = ""
        Search()
    End Sub
    Sub Search()

        Dim sqlInsert As Object = " WHERE Room.Hide=0 "
        If TextBox1.Text <> "" Then
            ' No wildcards are added, so the typed name must match the whole stored name unless
            ' the user types LIKE wildcards. Doubling quotes keeps a name such as O'Neil valid in
            ' the SQL string.
            sqlInsert &= " and Customers.CustomerName1 like N'" & Replace(TextBox1.Text, "'", "''") & "'"
        End If
        If TextBox2.Text <> "" Then
            sqlInsert &= " and Customers.CustomerName2 like N'" & Replace(TextBox2.Text, "'", "''") & "'"
        End If

        Dim ds As DataSet = connect("SELECT In_Out,CheckTime,Item.Roomdate,Room,Customers.CustomerNO,Customers.CustomerName1,Customers.CustomerName2 FROM [Check In Out] " & _
            " INNER JOIN Item On Item.No =[Check In Out].No" & _
            " INNER JOIN  Customers ON [Check In Out].CustomerNo= Customers.CustomerNo " & _
            " INNER JOIN Room ON Room.Namephong= Item.Room " & sqlInsert & " ORDER BY Item.Room ")
        ListView1.Items.Clear()

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            With ListView1
                ' The list was just cleared, so Items(i) is the row added here; its text is a
                ' 1-based counter.
                .Items.Add(i + 1)
                .Items(i).SubItems.Add(Format(ds.Tables(0).Rows(i)("CheckTime"), "dd/MM/yyyy"))
                .Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CustomerNO"))
                .Items(i).SubItems.Add(ds.Tables(0).Rows(i)("Room"))
                .Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CustomerName1"))
                .Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CustomerName2"))
                ' In_Out 0 means IN (pink). A nonzero value that differs from the item's Roomdate
                ' shows OUT (yellow), and an equal value shows RETURN (green).
                If ds.Tables(0).Rows(i)("In_Out") = 0 Then
                    .Items(i).SubItems.Add("IN")
                    .Items(i).BackColor = Color.LightPink
                ElseIf ds.Tables(0).Rows(i)("In_Out") <> ds.Tables(0).Rows(i)("Roomdate") Then
                    .Items(i).SubItems.Add("OUT")
                    .Items(i).BackColor = Color.Yellow
                Else
                    .Items(i).SubItems.Add("RETURN")
                    .Items(i).BackColor = Color.LightGreen
                End If
            End With
        Next
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        Search()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ' Count is used as a Boolean, so any nonzero count means a row is selected.
        If ListView1.SelectedItems.Count Then
            ' SubItems(2) is the customer number, since index 0 is the counter and 1 is the date.
            SelectNO = ListView1.SelectedItems(0).SubItems(2).Text
            Me.Close()
        End If
    End Sub
End Class
