' Reopens a saved bill on the check-in form and fills the form's lookup combo boxes. LoadBill runs
' four queries keyed on EDIT_ID: the bill header, its room lines, its usage lines and its
' deposits. After resetting the form, it copies the header and the matching customer record into
' the text fields. It then fills Grid1, Grid2 and ListView2 from the other result sets and enables
' buttons by work type and by whether any room line has status "FC". LoadType and LoadTypeM bind
' the customer type combo boxes to their tables.
Imports System.Drawing.Printing
Imports System.Printing
Imports Printing
Imports Microsoft.Win32
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' All four queries run before the header row count is checked, so the line, usage and deposit
    ''' queries run even when no bill is found. Single quotes in EDIT_ID are doubled so the ID fits
    ''' inside the SQL string literal.
    ''' </summary>
    Public Sub LoadBill()
        Dim tb As DataSet = connect("select * from ACC_hd WHERE BILL_CN='BILL' and doc_ac='" & Replace(EDIT_ID, "'", "''") & "'")
        Dim tb2 As DataSet = connect("select * from ACC_hd WHERE BILL_CN='BILLSUB' and doc_ac='" & Replace(EDIT_ID, "'", "''") & "' order by doc_d2 asc")
        Dim tb3 As DataSet = connect("select * from ACC_hd2 WHERE BILL_CN='BILLSUB' and doc_ac='" & Replace(EDIT_ID, "'", "''") & "'")
        Dim tb_DE As DataSet = connect("select * from ACC_hd WHERE BILL_CN='BILLDEP' and doc_ac='" & Replace(EDIT_ID, "'", "''") & "'")
        If tb.Tables(0).Rows.Count = 0 Then
            ' A missing header only shows a message with the ID appended, and the form is left
            ' unchanged.
            MessageBox.Show("ไม่พบข้อมูลเลขที่ใบแจ้งหนี้" & EDIT_ID)
        Else
            ' Clear(False) runs first, so values left from an earlier bill are reset before the
            ' new ones are written.
            Clear(False)
            Me.Button11.Visible = False
            ComboBox1.Enabled = False
            ' The stored doc_wor value is used directly as the combo index. The same index later
            ' picks which of ButtonT1 to ButtonT3 is enabled.
            Me.ComboBox1.SelectedIndex = tb.Tables(0).Rows(0).Item("doc_wor")
            EDIT_ID = tb.Tables(0).Rows(0).Item("doc_ac")
            TCusID.Text = tb.Tables(0).Rows(0).Item("doc_cus")
            TdocNum.Text = tb.Tables(0).Rows(0).Item("doc_ac")
            Me.TbookNo.Text = tb.Tables(0).Rows(0).Item("book_no")
            CheckBox1.Checked = tb.Tables(0).Rows(0).Item("CLEARING_DEPOSIT")
            ' WORK_ID is derived from the header's doc_ac, not from the text box.
            Me.WORK_ID = GET_WORK_NUMBER(tb.Tables(0).Rows(0).Item("doc_ac"))

            ' The customer fields are filled only when cus_id matches a row. Otherwise they keep
            ' whatever Clear left in them.
            Dim tb4 As DataSet = connect("select * from customer_m WHERE cus_id='" & Replace(Me.TCusID.Text, "'", "''") & "'")
            If tb4.Tables(0).Rows.Count <> 0 Then

                ' TCusSearch is blanked here and then set to the customer's c_tel further down.
                Me.TCusSearch.Text = ""
                Me.TCusID.Text = tb4.Tables(0).Rows(0).Item("cus_id")
                Me.TcusName.Text = tb4.Tables(0).Rows(0).Item("cus_name")
                Me.TCusName2.Text = tb4.Tables(0).Rows(0).Item("cus_short")


                Me.TCusTypeMain.Text = tb4.Tables(0).Rows(0).Item("cus_typemain")
                Me.TCusType.Text = tb4.Tables(0).Rows(0).Item("cus_type")
                Me.TCusEmail.Text = tb4.Tables(0).Rows(0).Item("cus_email")

                Me.Tcusperfix.Text = tb4.Tables(0).Rows(0).Item("cus_prefix").ToString
                Me.TcusSex.Text = tb4.Tables(0).Rows(0).Item("cus_sex").ToString
                Me.TcusCardID.Text = tb4.Tables(0).Rows(0).Item("cus_taxcard").ToString

                Me.Tc_no.Text = tb4.Tables(0).Rows(0).Item("c_no")
                Me.Tc_moo.Text = tb4.Tables(0).Rows(0).Item("c_moo")
                Me.Tc_soi.Text = tb4.Tables(0).Rows(0).Item("c_soi")
                Me.Tc_road.Text = tb4.Tables(0).Rows(0).Item("c_road")
                Me.Tc_tambon.Text = tb4.Tables(0).Rows(0).Item("c_tambon")
                Me.Tc_ampore.Text = tb4.Tables(0).Rows(0).Item("c_ampore")
                Me.Tc_province.Text = tb4.Tables(0).Rows(0).Item("c_privince")
                Me.Tc_code.Text = tb4.Tables(0).Rows(0).Item("c_code")
                Me.Tc_tel.Text = tb4.Tables(0).Rows(0).Item("c_tel")
                Me.TCusSearch.Text = tb4.Tables(0).Rows(0).Item("c_tel")
                Me.Tc_fax.Text = tb4.Tables(0).Rows(0).Item("c_fax")

                Me.Tw.Text = tb4.Tables(0).Rows(0).Item("name_t")
                Me.Tw_no.Text = tb4.Tables(0).Rows(0).Item("w_no")
                Me.Tw_moo.Text = tb4.Tables(0).Rows(0).Item("w_moo")
                Me.Tw_soi.Text = tb4.Tables(0).Rows(0).Item("w_soi")
                Me.Tw_road.Text = tb4.Tables(0).Rows(0).Item("w_road")
                Me.Tw_tambon.Text = tb4.Tables(0).Rows(0).Item("w_tambon")
                Me.Tw_ampore.Text = tb4.Tables(0).Rows(0).Item("w_ampore")
                Me.Tw_privince.Text = tb4.Tables(0).Rows(0).Item("w_privince")
                Me.Tw_code.Text = tb4.Tables(0).Rows(0).Item("w_code")
                Me.Tw_tel.Text = tb4.Tables(0).Rows(0).Item("w_tel")
                Me.Tw_fax.Text = tb4.Tables(0).Rows(0).Item("w_fax")
                Me.TwTax.Text = tb4.Tables(0).Rows(0).Item("w_tax").ToString
                Me.Tover.Text = tb4.Tables(0).Rows(0).Item("cus_over")
                RefreshScan()
                Me.Button3.Focus()
            End If

            Me.TCarID.Text = tb.Tables(0).Rows(0).Item("car_id")
            Me.TCarType.Text = tb.Tables(0).Rows(0).Item("doc_car")

            ' kept becomes True once any room line has doc_st "FC".
            Dim kept As Boolean = False
            For x As Integer = 0 To tb2.Tables(0).Rows.Count - 1

                ' Tstart and Tend are overwritten on every pass. Because the query sorts by doc_d2
                ' ascending, they end up holding the dates of the last line.
                Me.Tstart.Value = tb2.Tables(0).Rows(x).Item("doc_us")
                Me.Tend.Value = tb2.Tables(0).Rows(x).Item("doc_up")
                ' Data row x goes into grid row x+1. For example, the first line (x=0) lands in
                ' row 1 with sequence number 1.
                Grid1(x + 1, 1) = x + 1
                Grid1(x + 1, 2) = tb2.Tables(0).Rows(x).Item("room_id")
                Grid1(x + 1, 3) = tb2.Tables(0).Rows(x).Item("doc_ro")
                Grid1(x + 1, 4) = tb2.Tables(0).Rows(x).Item("doc_us")
                Grid1(x + 1, 5) = tb2.Tables(0).Rows(x).Item("doc_up")
                Grid1(x + 1, 6) = tb2.Tables(0).Rows(x).Item("doc_st")
                Grid1(x + 1, 7) = tb2.Tables(0).Rows(x).Item("room_type")
                Grid1(x + 1, 8) = tb2.Tables(0).Rows(x).Item("doc_ug")

                Grid1(x + 1, 9) = tb2.Tables(0).Rows(x).Item("doc_rat")
                Grid1(x + 1, 10) = tb2.Tables(0).Rows(x).Item("doc_rm")

                Grid1(x + 1, 11) = tb2.Tables(0).Rows(x).Item("doc_disc")
                Grid1(x + 1, 12) = tb2.Tables(0).Rows(x).Item("doc_rmdi")
                ' Column 13 is the room amount minus the discount amount. For example, doc_rm 1500
                ' and doc_rmdi 200 give 1300.
                Grid1(x + 1, 13) = tb2.Tables(0).Rows(x).Item("doc_rm") - tb2.Tables(0).Rows(x).Item("doc_rmdi")
                Grid1(x + 1, 14) = ""
                ' Column 15 is set to True only for "FC" or "MENU" lines. For other statuses it
                ' keeps its value from Clear.
                If tb2.Tables(0).Rows(x).Item("doc_st") = "FC" Or tb2.Tables(0).Rows(x).Item("doc_st") = "MENU" Then
                    Grid1(x + 1, 15) = True
                End If
                Grid1(x + 1, 16) = tb2.Tables(0).Rows(x).Item("doc_ro")
                Grid1(x + 1, 17) = tb2.Tables(0).Rows(x).Item("id")
                Grid1(x + 1, 18) = tb2.Tables(0).Rows(x).Item("TagStatus")
                If tb2.Tables(0).Rows(x).Item("doc_st") = "FC" Then
                    kept = True
                End If
            Next
            ' With no "FC" line, Button7 and Button3 are disabled and LabelButton7 is shown. If
            ' kept is True, their state is left as it was.
            If kept = False Then
                Button7.Enabled = False
                Button3.Enabled = False
                LabelButton7.Visible = True
            End If
            ' Usage lines come from ACC_hd2 and are placed the same way, with data row x going
            ' into Grid2 row x+1.
            For x As Integer = 0 To tb3.Tables(0).Rows.Count - 1
                Grid2(x + 1, 1) = x + 1
                Grid2(x + 1, 2) = tb3.Tables(0).Rows(x).Item("room_id")
                Grid2(x + 1, 3) = tb3.Tables(0).Rows(x).Item("doc_ro")
                Grid2(x + 1, 4) = tb3.Tables(0).Rows(x).Item("doc_st")
                Grid2(x + 1, 5) = tb3.Tables(0).Rows(x).Item("doc_tr")
                Grid2(x + 1, 6) = tb3.Tables(0).Rows(x).Item("room_type")
                Grid2(x + 1, 7) = tb3.Tables(0).Rows(x).Item("doc_start_min")
                Grid2(x + 1, 8) = tb3.Tables(0).Rows(x).Item("doc_end_min")
                Grid2(x + 1, 9) = tb3.Tables(0).Rows(x).Item("usag")
                ' Column 10 is doc_end_min minus usag. For example, 120 and 45 give 75.
                Grid2(x + 1, 10) = tb3.Tables(0).Rows(x).Item("doc_end_min") - tb3.Tables(0).Rows(x).Item("usag")
                Grid2(x + 1, 11) = ""
                Grid2(x + 1, 12) = tb3.Tables(0).Rows(x).Item("doc_total")
                Grid2(x + 1, 13) = tb3.Tables(0).Rows(x).Item("doc_paytax")
                Grid2(x + 1, 14) = ""

            Next

            ' Each deposit row is appended after any items already in ListView2, numbered from the
            ' current count plus one. Its third sub-item is the current Tcontry2 text, not a value
            ' from the row.
            For x As Integer = 0 To tb_DE.Tables(0).Rows.Count - 1
                With ListView2
                    Dim i As Integer = .Items.Count
                    .Items.Add(i + 1)
                    .Items(i).SubItems.Add(tb_DE.Tables(0).Rows(x).Item("DOC_DATE_TAX"))
                    .Items(i).SubItems.Add(tb_DE.Tables(0).Rows(x).Item("DOC_TAX"))
                    .Items(i).SubItems.Add(Tcontry2.Text)
                End With
            Next
            ' These calls run only after both grids and the deposit list have been filled.
            AddItemInCombobox()
            sum()
            Me.Button_REG.Enabled = True

            Me.Button11.Visible = False
            Check_Deposit()
            ' Work type index 0, 1 or 2 enables exactly one of ButtonT1, ButtonT2 and ButtonT3.
            ' Any other index leaves all three unchanged.
            If ComboBox1.SelectedIndex = 0 Then
                Me.ButtonT1.Enabled = True
                ButtonT2.Enabled = False
                ButtonT3.Enabled = False
            End If
            If ComboBox1.SelectedIndex = 1 Then
                Me.ButtonT1.Enabled = False
                ButtonT2.Enabled = True
                ButtonT3.Enabled = False
            End If
            If ComboBox1.SelectedIndex = 2 Then
                Me.ButtonT1.Enabled = False
                ButtonT2.Enabled = False
                ButtonT3.Enabled = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Binds TCusType to every customer_type row: the combo shows ctype_name and exposes ctype_id
    ''' as its value.
    ''' </summary>
    Public Sub LoadType()
        Dim tb As DataSet = connect("select * from customer_type order by ctype_id asc")
        Me.TCusType.DataSource = tb.Tables(0)
        Me.TCusType.DisplayMember = "ctype_name"
        Me.TCusType.ValueMember = "ctype_id"
    End Sub
    ''' <summary>
    ''' Binds TCusTypeMain to customer_typemain, sorted by type_id, and uses the ctype_name and
    ''' ctype_id columns for display and value.
    ''' </summary>
    Public Sub LoadTypeM()
        Dim tb As DataSet = connect("select * from customer_typemain order by type_id asc")
        Me.TCusTypeMain.DataSource = tb.Tables(0)
        Me.TCusTypeMain.DisplayMember = "ctype_name"
        Me.TCusTypeMain.ValueMember = "ctype_id"
    End Sub
End Class
