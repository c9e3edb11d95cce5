Imports HOTEL.Module1

' The report forms that work: each opened as the main form opens it, its dates
' set, its button clicked, the result read from its list, from localdata and from the preview.
' Rows: 001_HOTEL/db/05-reports.sql (February 2024).
Public Class ReportTests
    ''' <summary>
    ''' Search sets the range from 00:00 to 23:00 of this day.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2024, 2, 15)

    ''' <summary>
    ''' Texts of every column of one row, the first column included.
    ''' </summary>
    Private Shared Function Texts(ByVal item As ListViewItem) As String()
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    Private Shared Function Lines(ByVal list As ListView) As List(Of ListViewItem)
        Return list.Items.Cast(Of ListViewItem).ToList()
    End Function

    ''' <summary>
    ''' The report document currently held by the viewer of the default FrmPrint instance, where the
    ''' print buttons tested here put their reports.
    ''' </summary>
    Private Shared Function Shown() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Return HOTEL.My.MyProject.Forms.FrmPrint.CrystalReportViewer1.ReportSource
    End Function

    ' Opens a list report, searches the day of the test rows and returns its rows.
    Private Shared Function Search(ByVal f As Form, ByVal list As ListView, ByVal from As DateTimePicker, ByVal [to] As DateTimePicker, ByVal button As Button) As List(Of ListViewItem)
        f.Show()
        ' Pumping after Show lets the messages queued by showing the form be handled before the
        ' range is set rather than after it.
        Ui.Pump()
        from.Value = Day
        ' The range ends at 23:00 of the same day, not at the next midnight.
        [to].Value = Day.AddHours(23)
        ' The click must raise no message and no unhandled error.
        Assert.Empty(Ui.Answering(Sub() button.PerformClick()))
        Return Lines(list)
    End Function

    <Fact>
    Public Sub ReportCleanRoom_PrintsTheAvailableRooms()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.ReportCleanRoom
                   f.Show()
                   Ui.Pump()
                   ' The click fills localdata.ReportDays (room number and type code in columns 2
                   ' and 3), puts CrystalReportCleanRoom in the viewer and disposes the form.
                   Assert.Empty(Ui.Answering(Sub() f.Button1.PerformClick()))
                   Assert.Equal({"101|STD", "201|DLX"}, localdata.ReportDays.Cast(Of DataRow).Select(Function(r) r(2) & "|" & r(3)))
                   Assert.IsType(Of HOTEL.CrystalReportCleanRoom)(Shown())
                   Assert.True(f.IsDisposed)
                   HOTEL.My.MyProject.Forms.FrmPrint.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmReportPower_ListsTheKeysWithTheirTimeOut_AndFiltersTheReturnedAndTheIssuedOnes()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportPower
                   Dim rows = Search(f, f.ListView1, f.DateTimePicker1, f.DateTimePicker2, f.Button3)
                   ' Room 201's key went out at 10:00 and came back at 12:30, so its time out
                   ' reads 2:30 and the row is drawn in blue.
                   Assert.Equal({"1", "201", "15/02/2567 10:00", "15/02/2567 12:30", "2:30", "กุญแจห้อง", "0", "แจ้งเตือน", ""}, Texts(rows(0)))
                   Assert.Equal(Drawing.Color.Blue, rows(0).ForeColor)
                   ' Room 102's key has no return time and no duration, and its row is marked
                   ' yellow.
                   Assert.Equal({"2", "102", "15/02/2567 11:00", "", ""}, Texts(rows(1)).Take(5))
                   Assert.Equal(Drawing.Color.Yellow, rows(1).BackColor)
                   ' The total row adds only the durations that exist, so it reads 2:30.
                   Assert.Equal({"รวม", "", "", "", "2:30"}, Texts(rows(2)).Take(5))

                   ' Each filter takes effect on the next click. In the checks below, the total
                   ' row (first column รวม) is read from column 0 and every other row by its room
                   ' number in column 1.
                   f.ComboBox1.Text = "เฉพาะคืน"
                   f.Button3.PerformClick()
                   ' This filter keeps only the returned key, 201, and the total row.
                   Assert.Equal({"201", "รวม"}, Lines(f.ListView1).Select(Function(i) i.SubItems(If(i.Text = "รวม", 0, 1)).Text))

                   f.ComboBox1.Text = "เฉพาะจ่าย"
                   f.Button3.PerformClick()
                   ' This filter keeps only the key still out, 102, and the total row.
                   Assert.Equal({"102", "รวม"}, Lines(f.ListView1).Select(Function(i) i.SubItems(If(i.Text = "รวม", 0, 1)).Text))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmReportCancel_And_FrmReportCancelSale_ListTheDaysCancellations()
        Ui.Run(Sub()
                   Dim c = HOTEL.My.MyProject.Forms.FrmReportCancel
                   ' Exactly one cancellation per form lies in the day's range; each form is
                   ' closed before the next one opens.
                   Assert.Equal({"1", "15/02/2567", "31", "อาคาร B", "ยกเลิกการจอง"}, Texts(Assert.Single(Search(c, c.ListView1, c.DateTimePicker1, c.DateTimePicker2, c.Button3))))
                   c.Close()
                   Dim s = HOTEL.My.MyProject.Forms.FrmReportCancelSale
                   Assert.Equal({"1", "ORD-01", "B-0001", "15/02/2567", "บริษัท ก", "ขายหน้าร้าน"}, Texts(Assert.Single(Search(s, s.ListView1, s.DateTimePicker1, s.DateTimePicker2, s.Button3))))
                   s.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrmReportMudjumRec_ListsTheRequisitionsWithTheirApproverAndTotal()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportMudjumRec
                   Dim rows = Search(f, f.ListView1, f.DateTimePicker1, f.DateTimePicker2, f.Button3)
                   ' Row 0 has an approval date (16/02/67, a two-digit Buddhist year) and is
                   ' yellow; row 1 has none and is red.
                   Assert.Equal({"1", "ครัว", "15/02/67", "อาหาร", "ไข่ไก่", "120.50", "ผจก.ส่วน", "สมหญิง", "16/02/67", "คลัง"}, Texts(rows(0)))
                   Assert.Equal(Drawing.Color.Yellow, rows(0).BackColor)
                   Assert.Equal({"2", "แม่บ้าน", "15/02/67", "ของใช้", "กระดาษชำระ", "250.00", "หัวหน้าบัญชี", "สมชาย", "", "คลัง"}, Texts(rows(1)))
                   Assert.Equal(Drawing.Color.Red, rows(1).BackColor)
                   ' The third row holds the sum of column 5: 120.50 + 250.00 = 370.50.
                   Assert.Equal("370.50", Texts(rows(2))(5))
                   f.Close()
               End Sub)
    End Sub

    ' The delete on FrmReportSale1's list is let through only with a code from authorize.
    <Fact>
    Public Sub FrmReportSale1_AsksToDeleteOnlyAfterTheAdminCode()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportSale1
                   f.Show()
                   ' The delete acts on the selected row, so the list must already hold a row once
                   ' the form is shown.
                   f.ListView1.Items(0).Selected = True
                   ' 1111 is refused with an error message; 9999 gets as far as the delete
                   ' question for the selected row.
                   Assert.Equal({"รหัสแอดมิน หรือ พนักงานไม่ถูกต้อง"}, WithPassword("1111", Sub() f.ลบToolStripMenuItem.PerformClick()))
                   Assert.Equal({"คุณต้องการลบรายชื่อผู้ใช้ 0 ?"}, WithPassword("9999", Sub() f.ลบToolStripMenuItem.PerformClick()))
                   f.Close()
               End Sub)
    End Sub

    ' Runs the action, typing text into FormPass when the program asks for the password; the message
    ' boxes that follow are closed (not answered Yes) and their texts returned.
    Private Shared Function WithPassword(ByVal text As String, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks only while messages are pumped, which the modal loops of
        ' FormPass and the message boxes do while action runs; every 50 ms it looks for them.
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' The open forms are copied to a list first because closing a
                                   ' window changes Application.OpenForms during the loop.
                                   For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       Dim pass = TryCast(w, HOTEL.FormPass)
                                       ' Unlike Ui.Answering, FormPass is answered by typing the
                                       ' code and pressing OK rather than closed, and only a
                                       ' visible instance is touched.
                                       If pass IsNot Nothing AndAlso pass.Visible Then
                                           pass.TextBox1.Text = text
                                           pass.ButtonOK.PerformClick()
                                       ElseIf w.GetType().Name.Contains("MessageBox") Then
                                           ' The text is read from the same private field of the
                                           ' message box window that Ui.MessageText reads.
                                           seen.Add(w.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(w))
                                           w.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' Unlike Ui.Answering, there is no Pump after the action and no unhandled errors are
            ' collected, so only the windows that showed while action ran are returned.
            action()
        End Using
        Return seen
    End Function
End Class
