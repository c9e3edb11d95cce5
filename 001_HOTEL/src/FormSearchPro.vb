' Picks the code of an extra charge (a row of Room) for FrmCheckIn's service lines. SelectNO is
' "" when closed without a pick.
Public Class FormSearchPro
    Public SelectNO = ""

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub FormSearchPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on each Load so that a reused dialog closed by Button4 does not hand back the
        ' previous pick.
        SelectNO = ""
        Search()
    End Sub

    Sub Search()
        ' Only RoomNO is filtered, with the typed text matching anywhere in it; RoomTypeID and
        ' Price are only shown.
        Dim L As DataSet = connect("SELECT RoomNO, RoomTypeID, Price FROM Room WHERE RoomNO LIKE @p0 ORDER BY RoomNO", "%" & TextBox1.Text & "%")
        ListView1.Items.Clear()
        For i As Integer = 0 To L.Tables(0).Rows.Count - 1
            ' The first column is RoomNO, which the double-click hands back as SelectNO.
            With ListView1.Items.Add(L.Tables(0).Rows(i).Item("RoomNO").ToString)
                .SubItems.Add(L.Tables(0).Rows(i).Item("RoomTypeID").ToString)
                ' Price is shown with thousands separators and two decimals, e.g. 1500 as
                ' 1,500.00.
                .SubItems.Add(Format(L.Tables(0).Rows(i).Item("Price"), "#,##0.00"))
            End With
        Next
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Each change to the box runs the query again, so the list follows the typed text.
        Search()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        SelectNO = ListView1.SelectedItems(0).Text
        Me.Close()
    End Sub
End Class
