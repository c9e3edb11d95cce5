Public Class FormSearchCust
    Public SelectNO = ""

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub FormSearchCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared so that closing without a double-click leaves SelectNO empty.
        SelectNO = ""
        Search()
    End Sub

    Sub Search()
        Dim L As DataSet = Find("%" & TextBox1.Text & "%")
        ListView1.Items.Clear()
        For i As Integer = 0 To L.Tables(0).Rows.Count - 1
            ListView1.Items.Add(L.Tables(0).Rows(i).Item(0).ToString)
            For c As Integer = 1 To L.Tables(0).Columns.Count - 1
                ListView1.Items(i).SubItems.Add(L.Tables(0).Rows(i).Item(c).ToString)
            Next
        Next
    End Sub

    ' The rows listed for the typed pattern, first column the code picked. FormSearchRooms and
    ' FormSearchBooking are this list over another table.
    Protected Overridable Function Find(ByVal pattern As String) As DataSet
        Return connect("SELECT [cusID],[name],[tel],[typeprice] FROM [TABLE_CUSTOMER] WHERE [cusID] LIKE @p0 OR [name] LIKE @p0 ORDER BY [cusID]", pattern)
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Search()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' The first column is the code (here TABLE_CUSTOMER.cusID); the caller reads SelectNO after the dialog closes.
        SelectNO = ListView1.SelectedItems(0).Text
        Me.Close()
    End Sub
End Class
