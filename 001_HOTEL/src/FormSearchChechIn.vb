' Searches what its caller loads: the check-in bills (ACC_hd, BILL rows) for FrmCheckIn's "open bill",
' the stays (HOTEL_CHECK_IN) when Stays is set (FrmCheckIn_EditOnly). SelectNO is the number picked,
' "" when closed without a pick.
Public Class FormSearchChechIn
    Public SelectNO = ""
    ''' <summary>
    ''' The caller sets this before showing the form; the stay query aliases its columns to the bill
    ''' query's names, so the listing code reads both the same way.
    ''' </summary>
    Public Stays As Boolean = False

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub FormSearchChechIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectNO = ""
        Search()
    End Sub

    Sub Search()
        ' The typed text is wrapped in % so it matches anywhere in the number, and for stays
        ' doc_d2 is the earliest priced night.
        Dim L As DataSet = connect(If(Stays, "SELECT CL_EDIT_ID AS doc_ac, CL_CUS_ID AS doc_cus, (SELECT MIN(CL_CIPD_DATE_IN) FROM HOTEL_CHECK_IN_PRICE_DAY d WHERE d.CL_EDIT_ID = h.CL_EDIT_ID) AS doc_d2 FROM HOTEL_CHECK_IN h WHERE CL_EDIT_ID LIKE @p0 ORDER BY CL_EDIT_ID DESC",
                                   "SELECT doc_ac, doc_cus, doc_d2 FROM ACC_hd WHERE BILL_CN = 'BILL' AND doc_ac LIKE @p0 ORDER BY doc_ac DESC"), "%" & TextBox1.Text & "%")
        ListView1.Items.Clear()
        For i As Integer = 0 To L.Tables(0).Rows.Count - 1
            ' Column 0 is a running count from 1, so the picked number sits in SubItems(1).
            With ListView1.Items.Add(CStr(i + 1))
                .SubItems.Add(L.Tables(0).Rows(i).Item("doc_ac").ToString)
                .SubItems.Add(L.Tables(0).Rows(i).Item("doc_cus").ToString)
                .SubItems.Add(Format(L.Tables(0).Rows(i).Item("doc_d2"), "dd/MM/yyyy"))
            End With
        Next
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Every change to the box queries the database again.
        Search()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        SelectNO = ListView1.SelectedItems(0).SubItems(1).Text
        Me.Close()
    End Sub
End Class
