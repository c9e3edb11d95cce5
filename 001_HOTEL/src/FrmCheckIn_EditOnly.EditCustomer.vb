' Saves edits to a guest's customer record. EDIT_CUST builds one UPDATE statement from the form's
' text boxes, passing each value through SqlText, and hands the text to connect. Button7_Click
' checks that a name and at least one room are entered. It then copies a cleaned phone number into
' Tc_tel and calls SAVE_EDIT under a wait cursor.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Function SqlText(ByVal value As String) As String
        ' Nothing becomes an empty string, and each quote is doubled so it stays inside the SQL
        ' literal, e.g. O'Neil becomes O''Neil.
        Return If(value, "").Replace("'", "''")
    End Function

    Sub EDIT_CUST()
        Dim S2 As Object = "UPDATE CUSTOMER SET "
        S2 &= "ชื่อผู้เข้าพัก='" & SqlText(TcusName.Text) & "'"
        S2 &= ",ชื่อเอเจ้น='" & SqlText(TCusName2.Text) & "'"
        S2 &= ",ประเภท='" & SqlText(TCusType.Text) & "'"
        S2 &= ",กลุ่มประเภท ='" & SqlText(TCusTypeMain.Text) & "'"
        S2 &= ",email ='" & SqlText(TCusEmail.Text) & "'"
        S2 &= ",c_no='" & SqlText(Tc_no.Text) & "'"
        S2 &= ",c_moo='" & SqlText(Tc_moo.Text) & "'"
        S2 &= ",c_soi='" & SqlText(Tc_soi.Text) & "'"
        S2 &= ",c_road='" & SqlText(Tc_road.Text) & "'"
        S2 &= ",c_tambon='" & SqlText(Tc_tambon.Text) & "'"
        S2 &= ",c_ampore='" & SqlText(Tc_ampore.Text) & "'"
        S2 &= ",c_province='" & SqlText(Tc_province.Text) & "'"
        S2 &= ",c_code='" & SqlText(Tc_code.Text) & "'"
        S2 &= ",c_tel='" & SqlText(Tc_tel.Text) & "'"
        S2 &= ",c_fax='" & SqlText(Tc_fax.Text) & "'"
        S2 &= ",w_no='" & SqlText(Tw.Text) & "'"
        S2 &= ",w_no_no='" & SqlText(Tw_no.Text) & "'"
        S2 &= ",w_moo='" & SqlText(Tw_moo.Text) & "'"
        S2 &= ",w_soi='" & SqlText(Tw_soi.Text) & "'"
        S2 &= ",w_road='" & SqlText(Tw_road.Text) & "'"
        S2 &= ",w_tambon='" & SqlText(Tw_tambon.Text) & "'"
        S2 &= ",w_ampore='" & SqlText(Tw_ampore.Text) & "'"
        S2 &= ",w_province='" & SqlText(Tw_privince.Text) & "'"
        S2 &= ",w_code='" & SqlText(Tw_code.Text) & "'"
        S2 &= ",w_tel='" & SqlText(Tw_tel.Text) & "'"
        S2 &= ",w_fax='" & SqlText(Tw_fax.Text) & "'"
        S2 &= ",w_tax='" & SqlText(TwTax.Text) & "'"
        S2 &= ",t_perfix='" & SqlText(Tcusperfix.Text) & "'"
        S2 &= ",t_sex='" & SqlText(TcusSex.Text) & "'"
        S2 &= ",t_cardid='" & SqlText(TcusCardID.Text) & "'"
        S2 &= ",t_contry='" & SqlText(Tcontry.Text) & "'"
        ' Only rows whose cusid equals TCusID are changed; if none match, the UPDATE changes
        ' nothing.
        S2 &= " WHERE cusid='" & SqlText(TCusID.Text) & "'"
        Call connect(CStr(S2))
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The button is disabled before the checks, and every early exit turns it back on so the
        ' user can correct input and retry.
        Button7.Enabled = False
        If TcusName.Text = "" Then
            MessageBox.Show("ยังไม่ใส่ชื่อผู้จอง/เข้าพัก")
            Button7.Enabled = True
            Exit Sub
        End If
        Dim chkroom As Boolean = False
        ' Scanning starts at row 1, past the first row; CStr turns an empty cell into "", so a
        ' room counts only if column 1 holds text.
        For i As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1(i, 1)) <> "" Then
                chkroom = True
            End If
        Next
        If chkroom = False Then
            MessageBox.Show("ยังไม่ใส่ ห้องพัก")
            Button7.Enabled = True
            Exit Sub
        End If
        ' Dashes and plus signs are removed from the search text, so "+66-81" is stored as "6681".
        Tc_tel.Text = TCusSearch.Text.Replace("-", "").Replace("+", "")
        Me.Cursor = Cursors.WaitCursor
        SAVE_EDIT()
        Me.Cursor = Cursors.Default
    End Sub
End Class
