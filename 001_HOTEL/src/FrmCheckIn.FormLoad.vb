' Sets up and resets the check-in form, working through form-level state shared with other code
' (EDIT_ID, TbookNo, tmp_room, tmp_roomarr, checkin_mode, tmp_no). On load it fills both
' customer-type lists and picks defaults by text match. It then loads an existing bill, continues
' from a booking, or resets to a blank document, and adds any preselected rooms through
' Button3_Click. Clear is the reset path: it empties controls and grids, draws a new number from
' GET_DOC and restarts the scan and totals, while listcust fills the customer list from the search
' box.
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each row is read back with Items(i) right after it is added, which works only because the
    ''' list is cleared first.
    ''' </summary>
    Sub listcust()
        ListView1.Items.Clear()
        Dim cc As DataSet
        ' An empty search box lists every customer and skips the filtered query below.
        If TCusSearch.Text = "" Then
            cc = connect("SELECT CUS_ID,CUS_FNAME,CUS_LNAME,CUS_TELHOME  from Customers  ")
            For i As Integer = 0 To cc.Tables(0).Rows.Count - 1
                ListView1.Items.Add(cc.Tables(0).Rows(i).Item("CUS_ID"))
                ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_FNAME"))
                ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_LNAME"))
                ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_TELHOME"))
            Next
            Exit Sub
        End If

        ' Doubling single quotes keeps the typed text inside the SQL literals; ID and home phone
        ' must match exactly, while names and CUS_CARID match as substrings.
        Dim search As String = TCusSearch.Text.Replace("'", "''")
        cc = connect("SELECT CUS_ID,CUS_FNAME,CUS_LNAME,CUS_TELHOME  from Customers  where CUS_ID='" & search & "' or CUS_FNAME like '%" & search & "%' or CUS_LNAME like '%" & search & "%' or CUS_CARID like '%" & search & "%' or CUS_TELHOME='" & search & "'")
        For i As Integer = 0 To cc.Tables(0).Rows.Count - 1
            ListView1.Items.Add(cc.Tables(0).Rows(i).Item("CUS_ID"))
            ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_FNAME"))
            ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_LNAME"))
            ListView1.Items(i).SubItems.Add(cc.Tables(0).Rows(i).Item("CUS_TELHOME"))
        Next
    End Sub


    ''' <summary>
    ''' isshowsearch only decides whether Timer2 starts at the end of the reset.
    ''' </summary>
    Sub Clear(Optional ByVal isshowsearch As Boolean = False)

        Me.CheckBox1.Checked = False
        Me.ComboBox1.Enabled = True
        ComboBox1.SelectedIndex = 0
        Me.Panel5.Visible = False
        Tcontry.Text = ""
        Tcontry2.Text = ""
        Tname2.Text = ""
        Me.ListView2.Items.Clear()
        Me.Tstart.Enabled = False

        Dim rnd As New Random()
        ' Random.Next excludes its upper bound, so tmp_no falls between 1 and 999998.
        tmp_no = rnd.Next(1, 999999)
        Tstart.Value = Date.Now
        Tend.Value = Date.Now


        ' A fresh document number is taken on every reset, so the form always shows the next free
        ' invoice number.
        TdocNum.Text = GET_DOC()
        Tnote.Text = ""
        Tdebt.Text = "0"
        TbookNo.Text = ""
        clear_Add_cus()
        EDIT_ID = ""

        ' Everything after the first row is removed and the same count re-added, leaving Grid1 at
        ' 500 rows and Grid2 at 50; RemoveRange throws if a grid holds fewer rows than that.
        Grid1.Rows.RemoveRange(1, 499)
        Grid2.Rows.RemoveRange(1, 49)
        Grid1.Rows.Add(499)
        Grid2.Rows.Add(49)
        AddItemInCombobox()
        ' Totals are recomputed only after the grids and combo items are rebuilt.
        sum()
        Me.LabelButton7.Visible = False
        Button7.Enabled = True
        Button_REG.Enabled = False
        Button_DEP.Enabled = False
        Button11.Visible = True
        Button3.Enabled = True
        RefreshScan()

        Me.LOver.Visible = False
        Me.POver.Visible = False

        If isshowsearch Then
            Timer2.Enabled = True
        End If
    End Sub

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
        Tover.Text = 0
    End Sub

    Function GET_DOC() As String
        ' Takes the text-highest INV_ID that starts with IV or BB and the current year (as Format
        ' writes it) before a dash. Only the part after the first dash is counted on, and CInt
        ' throws if that part is not a number.
        Dim cc As DataSet = connect("SELECT TOP 1 INV_ID from INVs where INV_ID LIKE '" & "IV" & Format(Date.Now, "yyyy") & "%-%' or INV_ID LIKE '" & "BB" & Format(Date.Now, "yyyy") & "%-%' ORDER BY INV_ID DESC")
        If cc.Tables(0).Rows.Count = 0 Then
            ' With no invoice yet this year, numbering restarts at -0001 under the current year
            ' and month.
            Return "IV" & Format(Date.Now, "yyyyMM") & Format(1, "-0000")
        Else
            ' Example: a top ID ending in -0042 leaves 0042 after the dash, so the new number is
            ' IV plus the current yyyyMM and -0043; the counter runs across months within a year.
            Dim res As String = cc.Tables(0).Rows(0).Item("INV_ID").ToString.Replace("IV", "")
            If res.IndexOf("-") <> -1 Then res = res.Substring(res.IndexOf("-") + 1)
            Return "IV" & Format(Date.Now, "yyyyMM") & Format(CInt(res) + 1, "-0000")
        End If
    End Function


    ''' <summary>
    ''' Clearing checkin_mode keeps the next opening of the form from replaying this mode.
    ''' </summary>
    Private Sub FrmCheckIn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        checkin_mode = ""
        CodeErr = False
    End Sub

    Private Sub FrmCheckIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WORK_ID = 0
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
        ' The loop does not stop at a match, so the last item whose third column holds the text is
        ' selected.
        For i As Integer = 0 To TCusTypeMain.Items.Count - 1
            If TCusTypeMain.Items(i)(2).ToString.IndexOf("ทั่วไป") <> -1 Then
                TCusTypeMain.SelectedIndex = i
            End If
        Next
        For i As Integer = 0 To TCusType.Items.Count - 1
            If TCusType.Items(i)(2).ToString.IndexOf("เอเย่น") <> -1 Then
                TCusType.SelectedIndex = i
            End If
        Next

        ' An open bill takes precedence over a booking number, and only a new, unbooked document
        ' is reset through Clear.
        If EDIT_ID <> "" Then
            LoadBill()
        ElseIf TbookNo.Text <> "" Then
            CheckIN_From_Booking()
        Else
            Clear()

        End If

        ' Preselected rooms are added only outside booking, and only when exactly one of tmp_room
        ' and tmp_roomarr is set; if both are set, no room is added. The Fstart and Fend dates are
        ' set first so each room is added with that period.
        If tmp_roomarr.Count = 0 And tmp_room <> "" And TbookNo.Text = "" Then
            Tstart.Value = Fstart
            Tend.Value = Fend
            Call Button3_Click(Nothing, Nothing, tmp_room)
        ElseIf tmp_roomarr.Count <> 0 And tmp_room = "" And TbookNo.Text = "" Then
            Tstart.Value = Fstart
            Tend.Value = Fend
            For i As Integer = 0 To tmp_roomarr.Count - 1
                Call Button3_Click(Nothing, Nothing, tmp_roomarr(i))
            Next
        End If

        isbook = False

        ' Mode buttons are pressed only for a new document that did not come from a booking.
        If EDIT_ID = "" Then
            If TbookNo.Text = "" Then
                If checkin_mode = "CheckIn" Then
                    ButtonT2_Click(Nothing, Nothing)
                ElseIf checkin_mode = "Book" Then
                    ButtonT3_Click(Nothing, Nothing)
                End If
            End If
        End If

        If IS_TRIAL Then
            ' Example: a document number ending in -0101 gives 101, which is over 100, so the
            ' trial form closes.
            If CInt(TdocNum.Text.Substring(TdocNum.Text.IndexOf("-") + 1)) > 100 Then
                MessageBox.Show("คุณใช้งานครบ 100 ใบแล้ว การทดลองระบบสิ้นสุด")
                Me.Close()
            End If
        End If

    End Sub

End Class
