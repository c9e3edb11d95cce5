' Handles the booking list's menu buttons, each acting on the booking selected in ListView1, whose
' second column (SubItems(1)) holds the booking code. Every action except creating a booking first
' reads that code's TMP_ROOM row and refuses based on its STATUS. Confirming writes a new status
' to four tables, calls SET_STATUS_BOOKING, then refreshes with Search. Creating and editing open
' FrmAddBook2 modally and refresh afterwards. Printing and invoicing pass the code to Print_Report
' and FormBookingInvoice.
Partial Public Class FrmBookMain2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการท่ีต้องการ")
            Exit Sub
        End If
        ' Single quotes in the code are doubled so they stay inside the SQL literal. Rows(0)
        ' assumes a matching row exists.
        Dim DS As DataSet = connect("SELECT * FROM [TMP_ROOM] WHERE [CODE]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
        ' Cancelled or checked-in bookings only get a message. Any other status goes on to the
        ' Yes/No prompt.
        If DS.Tables(0).Rows(0).Item("STATUS").ToString = "ยกเลิกการจอง" Then
            MessageBox.Show("ท่านได้ยกเลิกการจอง")
        ElseIf DS.Tables(0).Rows(0).Item("STATUS").ToString = "เช็คอิน" Then
            MessageBox.Show("ท่านได้เช็คอิน")
        Else
            If MessageBox.Show("ต้องการยืนยันการใช้หรือไม่" & vbNewLine & "ยืนยันการใช้ห้อง", "ยกเลิกการจอง", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                ' The four updates are separate connect calls run in this order, all keyed on the
                ' same escaped code.
                connect("UPDATE [TMP_ROOM] SET [STATUS]='ยืนยันการใช้ห้อง' where [CODE]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                connect("UPDATE [TMP_BOOKING_INFO] SET [STATUS]='ผู้เข้าพัก' WHERE [BOOKING_NO]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                connect("UPDATE [TMP_BOOKING_INFO_DETAIL] SET [STATUS]='ผู้เข้าพัก' WHERE [BOOKING_NO]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                connect("UPDATE [TMP_PRICE] SET [STATUS]='ผู้เข้าพัก' WHERE [BOOKING_NO]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                ' Unlike the SQL above, the code is passed here unescaped, together with True.
                SET_STATUS_BOOKING(ListView1.SelectedItems(0).SubItems(1).Text, True)
                MessageBox.Show("เรียบร้อย")
                ' Refreshes the list so it shows the new status.
                Search()
            End If
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' No EDIT_ID is set here, which is what separates creating a booking from editing one in
        ' ButtonItem2_Click.
        Dim FM As New FrmAddBook2
        ' ShowDialog blocks, so Search runs only after the dialog closes.
        FM.ShowDialog()
        Search()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการท่ีต้องการ")
            Exit Sub
        End If
        Dim DS As DataSet = connect("SELECT * FROM [TMP_ROOM] WHERE [CODE]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
        If DS.Tables(0).Rows(0).Item("STATUS").ToString = "ยกเลิกการจอง" Then
            MessageBox.Show("ท่านได้ยกเลิกการจอง")
        ElseIf DS.Tables(0).Rows(0).Item("STATUS").ToString = "เช็คอิน" Then
            MessageBox.Show("ท่านได้เช็คอิน")
        Else
            Dim FM As New FrmAddBook2
            ' EDIT_ID carries the selected code into FrmAddBook2 before it is shown.
            FM.EDIT_ID = ListView1.SelectedItems(0).SubItems(1).Text
            FM.ShowDialog()
            Search()
        End If

    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการท่ีต้องการ")
            Exit Sub
        End If
        Dim DS As DataSet = connect("SELECT * FROM [TMP_ROOM] WHERE [CODE]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
        ' Printing blocks only cancelled bookings, so a checked-in booking can still be printed.
        If DS.Tables(0).Rows(0).Item("STATUS").ToString = "ยกเลิกการจอง" Then
            MessageBox.Show("ท่านได้ยกเลิกการจอง")
        Else
            Print_Report.print_booking(ListView1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการท่ีต้องการ")
            Exit Sub
        End If
        Dim DS As DataSet = connect("SELECT * FROM [TMP_ROOM] WHERE [CODE]='" & ListView1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
        If DS.Tables(0).Rows(0).Item("STATUS").ToString = "ยกเลิกการจอง" Then
            MessageBox.Show("ท่านได้ยกเลิกการจอง")
        Else
            Dim FM As New FormBookingInvoice
            ' BOOKING_NO must be set before ShowDialog. No Search follows this dialog.
            FM.BOOKING_NO = ListView1.SelectedItems(0).SubItems(1).Text
            FM.ShowDialog()
        End If
    End Sub

End Class
