' Holds the loading and reset logic of a form that opens an existing check-in for editing. The
' load handler picks default customer types, then calls LoadBill when EDIT_ID is set and closes
' the form otherwise. Clear resets controls, grids and globals, and fills TdocNum from GET_DOC,
' which builds the next bill number from the latest tb_checkin row of the current year. listcust
' fills ListView1 from tb_custommer, filtered by TCusSearch. CodeErr is set on load and cleared on
' closing.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub listcust()
        ListView1.Items.Clear()
        ' An empty search box lists every customer, newest CusNum first. Otherwise a match in
        ' company name, number or either name column is enough.
        If TCusSearch.Text <> "" Then
            ' Doubling single quotes keeps a typed apostrophe inside the quoted LIKE literal.
            Dim searchText As String = TCusSearch.Text.Replace("'", "''")
            Dim ds As DataSet = connect("SELECT * FROM tb_custommer where CusName_company like '%" & searchText & "%' or CusNum like '%" & searchText & "%' or CusName like '%" & searchText & "%' or CusName2 like '%" & searchText & "%' ORDER BY CusNum DESC")

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Items(i) lines up with row i only because the list was cleared at the start.
                ListView1.Items.Add(ds.Tables(0).Rows(i)("CusNum"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName_company"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName2"))
            Next
        Else
            Dim ds As DataSet = connect("SELECT * FROM tb_custommer ORDER BY CusNum DESC")

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ListView1.Items.Add(ds.Tables(0).Rows(i)("CusNum"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName_company"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("CusName2"))
            Next
        End If

    End Sub



    Sub Clear(Optional ByVal isshowsearch As Boolean = False)
        CheckBox1.Checked = False
        ComboBox1.Enabled = True
        ComboBox1.SelectedIndex = 0
        Panel5.Visible = False
        Tcontry.Text = ""
        Tcontry2.Text = ""
        Tname2.Text = ""
        ListView2.Items.Clear()
        Tstart.Enabled = False
        ' Random.Next excludes its upper bound, so tmp_no falls in 1 to 999998.
        Dim tempran As New Random
        tmp_no = tempran.Next(1, 999999)
        Tstart.Value = Date.Now
        Tend.Value = Date.Now
        TdocNum.Text = GET_DOC()
        Tdebt.Text = "0.00"
        TbookNo.Text = ""
        clear_Add_cus()
        EDIT_ID = ""
        ' Row 0 is kept as the header. The removal needs at least 500 rows in Grid1 and 50 in
        ' Grid2, and the Add calls restore those fixed sizes as blank rows.
        Grid1.Rows.RemoveRange(1, 499)
        Grid2.Rows.RemoveRange(1, 49)

        Grid1.Rows.Add(499)
        Grid2.Rows.Add(49)

        AddItemInCombobox()
        sum()
        Button7.Enabled = True
        Button11.Visible = True
        Button3.Enabled = True
        RefreshScan()
        ' Timer2 starts only when a caller passes True, so the default call leaves it off.
        If isshowsearch = True Then
            Timer2.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' Empties the customer identity, contact and two address groups, and resets the main customer
    ''' type to its first entry.
    ''' </summary>
    Sub clear_Add_cus()
        TCusSearch.Text = ""
        TCusID.Text = ""
        TcusName.Text = ""
        TCusName2.Text = ""
        TcusCardID.Text = ""
        TCusTypeMain.SelectedIndex = 0
        TCarID.Text = ""
        TCarType.Text = ""
        TCusEmail.Text = ""
        Tc_no.Text = ""
        Tc_moo.Text = ""
        Tc_soi.Text = ""
        Tc_road.Text = ""
        Tc_tambon.Text = ""
        Tc_ampore.Text = ""
        Tc_province.Text = ""
        Tc_code.Text = ""
        Tc_tel.Text = ""
        TCusSearch.Text = ""
        Tc_fax.Text = ""

        Tw.Text = ""
        Tw_no.Text = ""
        Tw_moo.Text = ""
        Tw_soi.Text = ""
        Tw_road.Text = ""
        Tw_tambon.Text = ""
        Tw_ampore.Text = ""
        Tw_privince.Text = ""
        Tw_code.Text = ""
        Tw_tel.Text = ""
        Tw_fax.Text = ""
        TwTax.Text = ""
    End Sub

    Function GET_DOC() As String
        ' The filter matches the whole year and not the month, so the counter keeps running across
        ' months and restarts only when the year has no bills yet.
        Dim ds As DataSet = connect("select top(1) * from tb_checkin where billid like 'H" & Date.Now.Year & "/%' or billid like 'H" & Date.Now.Year & "%'order by id desc")
        If ds.Tables(0).Rows.Count = 0 Then

            ' The first bill of a year gets the current year and month followed by 0001.
            Return "H" & Format(Date.Now, "yyyyMM") & Format(1, "0000")
        Else
            ' The part after the first hyphen is taken as the counter. Without a hyphen, the part
            ' after the removed "H" and the yyyyMM prefix is parsed. For example, "H<year>-0041"
            ' yields 41, so the next number is "H" + yyyyMM + "0042".
            Dim temp_count As String = ds.Tables(0).Rows(0)("billid").ToString.Replace("H", "")
            If temp_count.IndexOf("-") <> -1 Then
                temp_count = temp_count.Substring(temp_count.IndexOf("-") + 1)
            Else
                ' The six skipped characters are the yyyyMM part of an unhyphenated number.
                temp_count = temp_count.Substring(6)
            End If
            Return "H" & Format(Date.Now, "yyyyMM") & Format(CInt(temp_count) + 1, "0000")
        End If
    End Function

    Private Sub FrmCheckIn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the globals that the load handler and the rest of the check-in flow share.
        checkin_mode = ""
        CodeErr = False
    End Sub
    Private Sub FrmCheckIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CodeErr = True
        Button7.Enabled = True

        Dep_price = 0
        ButtonT1.Enabled = True
        ButtonT2.Enabled = True
        ButtonT3.Enabled = True
        Labelจอง.Visible = False
        TCusSearch.Enabled = True
        LoadTypeM()
        LoadType()

        ' There is no Exit For, so if several entries match, the last one in the list stays
        ' selected.
        For i = 0 To TCusTypeMain.Items.Count - 1
            If TCusTypeMain.Items(i)(2).ToString.IndexOf("บุคคล") <> -1 Then
                TCusTypeMain.SelectedIndex = i
            End If

        Next

        For i = 0 To TCusType.Items.Count - 1
            If TCusType.Items(i)(2).ToString.IndexOf("เข้าพัก") <> -1 Then
                TCusType.SelectedIndex = i
            End If

        Next


        ' The form edits only. Without an EDIT_ID it shows a message and closes before any further
        ' setup.
        If EDIT_ID <> "" Then
            LoadBill()
        Else
            MessageBox.Show("ไม่พบข้อมูลที่ต้องการเปิด")
            Me.Close()
            Exit Sub
        End If
        isbook = False


        If IS_TRIAL = True Then
            ' IndexOf returns -1 when there is no hyphen, so the whole TdocNum is parsed. A
            ' counter above 100 closes the form.
            If CInt(TdocNum.Text.Substring(TdocNum.Text.IndexOf("-") + 1)) > 100 Then
                MessageBox.Show("โปรแกรมหมดระยะการทดลอง ติดต่อผู้ให้บริการเพื่อลงทะเบียน")
                Me.Close()
            End If
        End If
    End Sub


End Class
