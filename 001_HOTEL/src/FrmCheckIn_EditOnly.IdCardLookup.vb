Imports DevComponents.DotNetBar
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Looks up a customer by an ID card or passport number typed into a prompt, then fills the
    ''' guest fields from one matching Customers row. With no match, it clears the fields and leaves
    ''' the typed number in the search box.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        'exit method if currently processing form
        If Labelจอง.Visible = True Then
            ' While Labelจอง is visible the lookup is refused with an error box, so an entry in
            ' progress is not overwritten.
            MessageBox.Show("กรุณาดำเนินการให้เสร็จเรียบร้อย ก่อนทำรายการอื่น", "Processing", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim r = InputBox("ระบุ เลขที่บัตรประชาชน หรือ เลขที่หนังสือเดินทาง", "ระบุ เลขที่บัตรประชาชน หรือ เลขที่หนังสือเดินทาง")
        ' Cancelling the prompt returns an empty string, so nothing changes.
        If r <> "" Then
            ' Quotes and asterisks are dropped, as are spaces, dashes and dots. The query strips
            ' spaces, dashes and dots from the stored number as well. Typing 1-23 4 becomes 1234,
            ' which matches a stored 1.234-5 once that is stripped to 12345.
            r = Trim(r).Replace("'", "").Replace("*", "").Replace("""", "").Replace(" ", "").Replace("-", "").Replace(".", "")
            ' The % on both sides accepts a partial number, and TOP 1 keeps a single row when
            ' several contain it. A null card ID becomes '.', which is stripped to empty and
            ' cannot match, and blank card IDs are excluded.
            Dim ds As DataSet = connect("SELECT TOP 1 * FROM Customers WHERE  replace(replace(replace(isnull(TCusCardID,'.'),' ',''),'-',''),'.','') LIKE '%" & r & "%' and TCusCardID<>' ' ")
            If ds.Tables(0).Rows.Count <> 0 Then
                ' The message shows the cleaned number and both names of the matched customer.
                MessageBox.Show("หมายเลขที่ท่านระบุ: " & r & vbNewLine & "เป็นของ : " & ds.Tables(0).Rows(0).Item("TcusName") & "'" & ds.Tables(0).Rows(0).Item("TCusName2"), "ไม่พบรายชื่อ", MessageBoxButtons.OK)
                ' Clearing the search box here, and writing the phone number into it below, each
                ' raise TextChanged and refill the customer list.
                TCusSearch.Text = ""
                ' Columns assigned without .ToString raise an error when they hold DBNull. Only
                ' prefix, sex, card ID, tax number and country read a null as empty text.
                TCusID.Text = ds.Tables(0).Rows(0).Item("CusID")
                TcusName.Text = ds.Tables(0).Rows(0).Item("TcusName")
                TCusName2.Text = ds.Tables(0).Rows(0).Item("TCusName2")
                TCusTypeMain.Text = ds.Tables(0).Rows(0).Item("TCusTypeMain")
                TCusType.Text = ds.Tables(0).Rows(0).Item("TCusType")
                TCusEmail.Text = ds.Tables(0).Rows(0).Item("TCusEmail")
                Tcusperfix.Text = ds.Tables(0).Rows(0).Item("TCusPerfix").ToString
                TcusSex.Text = ds.Tables(0).Rows(0).Item("TCusSex").ToString
                TcusCardID.Text = ds.Tables(0).Rows(0).Item("TCusCardID").ToString
                Tc_no.Text = ds.Tables(0).Rows(0).Item("Tc_no")
                Tc_moo.Text = ds.Tables(0).Rows(0).Item("Tc_moo")
                Tc_soi.Text = ds.Tables(0).Rows(0).Item("Tc_soi")
                Tc_road.Text = ds.Tables(0).Rows(0).Item("Tc_road")
                Tc_tambon.Text = ds.Tables(0).Rows(0).Item("Tc_tambon")
                Tc_ampore.Text = ds.Tables(0).Rows(0).Item("Tc_ampore")
                Tc_province.Text = ds.Tables(0).Rows(0).Item("Tc_province")
                Tc_code.Text = ds.Tables(0).Rows(0).Item("Tc_code")
                Tc_tel.Text = ds.Tables(0).Rows(0).Item("Tc_tel")
                TCusSearch.Text = ds.Tables(0).Rows(0).Item("Tc_tel")
                Tc_fax.Text = ds.Tables(0).Rows(0).Item("Tc_fax")
                Tw.Text = ds.Tables(0).Rows(0).Item("Tw")
                Tw_no.Text = ds.Tables(0).Rows(0).Item("Tw_no")
                Tw_moo.Text = ds.Tables(0).Rows(0).Item("Tw_moo")
                Tw_soi.Text = ds.Tables(0).Rows(0).Item("Tw_soi")
                Tw_road.Text = ds.Tables(0).Rows(0).Item("Tw_road")
                Tw_tambon.Text = ds.Tables(0).Rows(0).Item("Tw_tambon")
                Tw_ampore.Text = ds.Tables(0).Rows(0).Item("Tw_ampore")
                Tw_privince.Text = ds.Tables(0).Rows(0).Item("Tw_privince")
                Tw_code.Text = ds.Tables(0).Rows(0).Item("Tw_code")
                Tw_tel.Text = ds.Tables(0).Rows(0).Item("Tw_tel")
                Tw_fax.Text = ds.Tables(0).Rows(0).Item("Tw_fax")
                ''ข้อมูลบริษัท
                TwTax.Text = ds.Tables(0).Rows(0).Item("WTax").ToString
                Tcontry.Text = ds.Tables(0).Rows(0).Item("Tcontry").ToString
                RefreshScan()
                PanelCust.Visible = False


                Button3.Focus()
            Else
                ' With no match the form is reset and the cleaned number goes into the search box,
                ' whose TextChanged refills the list. Focus then moves to the name field so a new
                ' guest can be entered.
                clear_Add_cus()
                TCusSearch.Text = r
                TcusName.Focus()
            End If
        End If
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Clear(False)
    End Sub
End Class
