' Validates and saves a check-in from this form and writes the form's customer fields back to the
' customers table. Button7 runs its checks in order: an open bill round, a customer name, at least
' one chosen grid row, room status for new entries, and a confirmation when payment exceeds debt.
' It then calls SAVE_ADD or SAVE_EDIT depending on whether EDIT_ID is empty. EDIT_CUST and the
' click handler read the same form controls and send SQL through connect.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Updates the tb_customers row whose c_id equals TCusID, doubling each single quote so a value
    ''' such as O'Neil is written as 'O''Neil'. The column names do not all match their controls:
    ''' c_email and c_email2 take the two type boxes, and c_email3 takes the email box.
    ''' </summary>
    Public Sub EDIT_CUST()

        Dim sql = ""
        sql &= "update  tb_customers set  "
        sql &= " c_name = '" & TcusName.Text.Replace("'", "''") & "'"
        sql &= ", c_name2 = '" & TCusName2.Text.Replace("'", "''") & "'"
        sql &= ", c_email = '" & TCusType.Text.Replace("'", "''") & "'"
        sql &= ", c_email2 = '" & TCusTypeMain.Text.Replace("'", "''") & "'"
        sql &= ", c_email3 = '" & TCusEmail.Text.Replace("'", "''") & "'"
        sql &= ", no = '" & Tc_no.Text.Replace("'", "''") & "'"
        sql &= ", moo = '" & Tc_moo.Text.Replace("'", "''") & "'"
        sql &= ", soi = '" & Tc_soi.Text.Replace("'", "''") & "'"
        sql &= ", road = '" & Tc_road.Text.Replace("'", "''") & "'"
        sql &= ", tambon = '" & Tc_tambon.Text.Replace("'", "''") & "'"
        sql &= ", ampore = '" & Tc_ampore.Text.Replace("'", "''") & "'"
        sql &= ", privince = '" & Tc_province.Text.Replace("'", "''") & "'"
        sql &= ", code = '" & Tc_code.Text.Replace("'", "''") & "'"
        sql &= ", tel = '" & Tc_tel.Text.Replace("'", "''") & "'"
        sql &= ", fax = '" & Tc_fax.Text.Replace("'", "''") & "'"
        sql &= ", Tw = '" & Tw.Text.Replace("'", "''") & "'"
        sql &= ", Tw_no = '" & Tw_no.Text.Replace("'", "''") & "'"
        sql &= ", Tw_moo = '" & Tw_moo.Text.Replace("'", "''") & "'"
        sql &= ", Tw_soi = '" & Tw_soi.Text.Replace("'", "''") & "'"
        sql &= ", Tw_road = '" & Tw_road.Text.Replace("'", "''") & "'"
        sql &= ", Tw_tambon = '" & Tw_tambon.Text.Replace("'", "''") & "'"
        sql &= ", Tw_ampore = '" & Tw_ampore.Text.Replace("'", "''") & "'"
        sql &= ", Tw_privince = '" & Tw_privince.Text.Replace("'", "''") & "'"
        sql &= ", Tw_code = '" & Tw_code.Text.Replace("'", "''") & "'"
        sql &= ", Tw_tel = '" & Tw_tel.Text.Replace("'", "''") & "'"
        sql &= ", Tw_fax = '" & Tw_fax.Text.Replace("'", "''") & "'"
        sql &= ", Tw_Tax = '" & TwTax.Text.Replace("'", "''") & "'"

        sql &= ", c_perfix = '" & Tcusperfix.Text.Replace("'", "''") & "'"
        sql &= ", c_sex = '" & TcusSex.Text.Replace("'", "''") & "'"
        sql &= ", c_cardid = '" & TcusCardID.Text.Replace("'", "''") & "'"
        sql &= ", c_contry = '" & Tcontry.Text.Replace("'", "''") & "'"
        ' If no row has this c_id, the update changes nothing and no error is raised here.
        sql &= " where c_id= '" & TCusID.Text.Replace("'", "''") & "'"
        connect(sql)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' The button is disabled first so a second click cannot start another save while this one
        ' runs. Every early Return below turns it back on.
        Button7.Enabled = False
        'reUSE RoundBill
        If check_round_bill() = False Then
            MessageBox.Show("ท่านยังไม่ได้ทำการ เปิดบิล ปัจจุบัน")
            Button7.Enabled = True
            Return
        End If
        'validation
        If TcusName.Text = "" Then
            MessageBox.Show("คุณยังไม่ได้ป้อน ชื่อลูกค้า")
            Button7.Enabled = True
            Return
        End If

        Dim ischeck As Boolean = False
        ' The loop starts at row 1, so row 0 is never checked. At least one later row must have
        ' text in column 1.
        For j As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1.Item(j, 1)) <> "" Then
                ischeck = True
            End If
        Next
        If ischeck = False Then
            MessageBox.Show("คุณยัง ไม่ได้เลือกห้องเลย")
            Button7.Enabled = True
            Return
        End If
        ' An empty EDIT_ID marks a new entry, and only new entries check whether their rooms are
        ' free.
        If EDIT_ID = "" Then
            'check room available
            Dim Strcheck As String = ""
            ' This builds a quoted IN list, for example rooms 101 and 102 become '101','102'.
            For j As Integer = 0 To TselectRoom.Items.Count - 1
                If Strcheck = "" Then
                    Strcheck = "'" & CStr(TselectRoom.Items(j)).Replace("'", "''") & "'"
                Else
                    Strcheck = Strcheck & ",'" & CStr(TselectRoom.Items(j)).Replace("'", "''") & "'"
                End If
            Next
            If Strcheck <> "" Then
                ' The query returns only the chosen rooms whose r_status differs from the quoted
                ' status literal. Any row it returns blocks the save.
                Dim ds = connect(" SELECT room_no,r_status from tb_rooms where room_no in (" & Strcheck & ") and r_status <>'ว่าง' ")
                If ds.Tables(0).Rows.Count <> 0 Then
                    Dim str As Object = ""
                    For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        If str = "" Then
                            str = ds.Tables(0).Rows(i).Item("room_no")
                        Else
                            str = str & " , " & ds.Tables(0).Rows(i).Item("room_no")
                        End If
                    Next
                    MessageBox.Show("ห้อง ด้านล่างนี้ ถูก ผู้อื่นจอง เอาไว้ก่อน แล้ว " & str & " ท่านกรุณาตรวจสอบ อีกที่")
                    Button7.Enabled = True
                    Return
                End If
            End If

        End If

        ' The search box text, with dashes and commas removed, replaces the phone field. For
        ' example, 081-234,5678 becomes 0812345678.
        Tc_tel.Text = TCusSearch.Text.Replace("-", "") _
                         .Replace(",", "")
        ' if over bill
        Dim payAmt As Decimal = If(Tpay.Text.Trim() = "", 0D, CType(Tpay.Text, Decimal))
        Dim debtAmt As Decimal = If(LabelDebt.Text.Trim() = "", 0D, CType(LabelDebt.Text, Decimal))
        ' For example, a payment of 1500 against a debt of 1200 shows 300.00 in the dialog. If
        ' ISOK stays false after the dialog closes, the save is cancelled.
        If payAmt > debtAmt Then
            'confirm  twice

            FormConfirmOverBill.LabelName.Text = Format$(payAmt - debtAmt, "#,##0.00")
            FormConfirmOverBill.ShowDialog()
            If Not FormConfirmOverBill.ISOK Then
                Button7.Enabled = True
                Return
            End If
        End If

        ' The wait cursor stays on while the save method runs and is reset only after that call
        ' returns.
        Cursor = Cursors.WaitCursor
        If EDIT_ID = "" Then
            SAVE_ADD()
        Else
            SAVE_EDIT()
        End If
        Cursor = Cursors.Default

    End Sub
End Class
