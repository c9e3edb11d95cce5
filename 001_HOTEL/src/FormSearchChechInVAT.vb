' Shows customers joined to their in-house room records in a ListView and lets the user pick one.
' Load clears SelectNO and runs Search, and each edit to either text box runs Search again with
' the room-number and name filters. Double-clicking a row stores its inhouseNO in SelectNO and
' closes the form, so SelectNO stays empty when the form closes without a pick.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class FormSearchChechInVAT
    Public SelectNO = ""

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub FormSearchLuandery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectNO = ""
        Search()


    End Sub
    Sub Search()
        Dim sql = ""
        If TextBox1.Text <> "" Then
            ' Each filter is added to the join's ON condition as a substring match, with single
            ' quotes doubled.
            sql &= " and RoomNo like '%" & Replace(TextBox1.Text, "'", "''") & "%'"
        End If
        If TextBox2.Text <> "" Then
            sql &= " and cusName like '%" & Replace(TextBox2.Text, "'", "''") & "%'"
        End If
        Dim L As DataSet = Module1.connect("SELECT dbo.Customer.*, dbo.RoomInHouse.RoomNo, dbo.RoomInHouse.inhouseNO, dbo.RoomInHouse.CusID FROM dbo.Customer INNER JOIN dbo.RoomInHouse ON dbo.Customer.cusID = dbo.RoomInHouse.CusID " & sql & " Order By dbo.Customer.cusID DESC")
        ListView1.Items.Clear()
        For i As Integer = 0 To L.Tables(0).Rows.Count - 1
            With (ListView1)
                ' The list is cleared first, so Items(i) is the row just added; column one is a
                ' 1-based counter.
                .Items.Add(i + 1)
                .Items(i).SubItems.Add(Format(L.Tables(0).Rows(i).Item("RoomNo"), ""))
                .Items(i).SubItems.Add(L.Tables(0).Rows(i).Item("inhouseNO"))
                .Items(i).SubItems.Add(L.Tables(0).Rows(i).Item("Address1").ToString())
                .Items(i).SubItems.Add(L.Tables(0).Rows(i).Item("cusName").ToString())
                .Items(i).SubItems.Add(L.Tables(0).Rows(i).Item("taxNo").ToString())
                .Items(i).SubItems.Add(Format(L.Tables(0).Rows(i).Item("Address2"), "@5"))
            End With
        Next

    End Sub

   
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        Search()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(2) holds inhouseNO, because index 0 is the counter and index 1 is RoomNo.
        SelectNO = ListView1.SelectedItems(0).SubItems(2).Text
        Me.Close()
    End Sub
End Class
