''' <summary>The invoice of a booking: its number and status, printed through print_inv_booking.</summary>
Public Class FormBookingInvoice
    ''' <summary>
    ''' The caller sets this before showing the form, and Load matches it against TMP_ROOM.CODE.
    ''' </summary>
    Public BOOKING_NO As String = ""

    Private Sub FormBookingInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelNo.Text = BOOKING_NO
        Dim ds As DataSet = connect("SELECT [STATUS] FROM [TMP_ROOM] WHERE [CODE]=@p0", BOOKING_NO)
        ' A number with no TMP_ROOM row leaves the status blank instead of failing on Rows(0).
        LabelStatus.Text = If(ds.Tables(0).Rows.Count = 0, "", ds.Tables(0).Rows(0)(0).ToString)
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Print_Report.print_inv_booking(BOOKING_NO)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
