' Handles control events for a check-in form. It loads a chosen customer into the form fields,
' reloads a bill picked from a search dialog, lists scanned documents, reprices the room grid when
' the customer type changes, and maintains the guest list. Data comes from connect, which takes a
' SQL string and returns a DataSet whose first table is read; single quotes in values are doubled
' before they go into the SQL text. RefreshScan reads TCusID and tmp_no, so it runs after a
' customer is loaded and again after each scan dialog closes. Three expandable panels act as an
' accordion, with ExpandablePanel1 as the fallback.
Imports DevComponents.DotNetBar
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count <> 0 Then
                ' Pressing Enter with a row selected looks up that customer by the number in the
                ' row's first column. Nothing happens if no row is selected or no customer
                ' matches.
                Dim dt As DataSet = connect("select * from customer Where customer_no ='" & Replace(ListView1.SelectedItems(0).SubItems(0).Text, "'", "''") & "'")
                If dt.Tables(0).Rows.Count <> 0 Then
                    ' TCusSearch is cleared here and then set to the customer's phone number
                    ' further down, so the search box ends up showing the loaded phone.
                    TCusSearch.Text = ""
                    TCusID.Text = dt.Tables(0).Rows(0)("customer_no")
                    TcusName.Text = dt.Tables(0).Rows(0)("name")
                    TCusName2.Text = dt.Tables(0).Rows(0)("name2")
                    TCusTypeMain.Text = dt.Tables(0).Rows(0)("custype_main")
                    TCusType.Text = dt.Tables(0).Rows(0)("custype")
                    TCusEmail.Text = dt.Tables(0).Rows(0)("email")
                    ' Columns read with ToString come out as empty text when the database value is
                    ' null. The other columns are assigned directly.
                    Tcusperfix.Text = dt.Tables(0).Rows(0)("cus_perfix").ToString
                    TcusSex.Text = dt.Tables(0).Rows(0)("cus_sex").ToString
                    TcusCardID.Text = dt.Tables(0).Rows(0)("card_id").ToString
                    Tc_no.Text = dt.Tables(0).Rows(0)("c_no")
                    Tc_moo.Text = dt.Tables(0).Rows(0)("c_moo")
                    Tc_soi.Text = dt.Tables(0).Rows(0)("c_soi")
                    Tc_road.Text = dt.Tables(0).Rows(0)("c_road")
                    Tc_tambon.Text = dt.Tables(0).Rows(0)("c_tambon")
                    Tc_ampore.Text = dt.Tables(0).Rows(0)("c_amphor")
                    Tc_province.Text = dt.Tables(0).Rows(0)("c_province")
                    Tc_code.Text = dt.Tables(0).Rows(0)("c_post")
                    Tc_tel.Text = dt.Tables(0).Rows(0)("c_tel")
                    TCusSearch.Text = dt.Tables(0).Rows(0)("c_tel")
                    Tc_fax.Text = dt.Tables(0).Rows(0)("c_fax")
                    Tw.Text = dt.Tables(0).Rows(0)("w_Branchname")
                    Tw_no.Text = dt.Tables(0).Rows(0)("w_no")
                    Tw_moo.Text = dt.Tables(0).Rows(0)("w_moo")
                    Tw_soi.Text = dt.Tables(0).Rows(0)("w_soi")
                    Tw_road.Text = dt.Tables(0).Rows(0)("w_road")
                    Tw_tambon.Text = dt.Tables(0).Rows(0)("w_tambon")
                    Tw_ampore.Text = dt.Tables(0).Rows(0)("w_amphor")
                    Tw_privince.Text = dt.Tables(0).Rows(0)("w_province")
                    Tw_code.Text = dt.Tables(0).Rows(0)("w_post")
                    Tw_tel.Text = dt.Tables(0).Rows(0)("w_tel")
                    Tw_fax.Text = dt.Tables(0).Rows(0)("w_fax")
                    TwTax.Text = dt.Tables(0).Rows(0)("w_tax").ToString
                    Tcontry.Text = dt.Tables(0).Rows(0)("contry").ToString
                    ' Scans are refreshed only after TCusID is set, because RefreshScan queries by
                    ' that value.
                    RefreshScan()
                    PanelCust.Visible = False
                    Button3.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged, ListView2.SelectedIndexChanged
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Stays is set before ShowDialog so the search form can use it. An empty SelectNO after
        ' the dialog closes means nothing was picked, and the current bill stays as it is.
        Dim FormSearchChechIn As New FormSearchChechIn With {.Stays = True}
        FormSearchChechIn.ShowDialog()
        If FormSearchChechIn.SelectNO <> "" Then
            Me.EDIT_ID = FormSearchChechIn.SelectNO
            Call LoadBill()
        End If
        ' ShowDialog does not dispose a modal form, so it is released explicitly here.
        FormSearchChechIn.Dispose()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Print_Reg(EDIT_ID, False)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Print_Dep(EDIT_ID, False, "")
    End Sub

    Private Sub LabelButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer switches itself off on its first tick, so each enable gives exactly one tick.
        Timer1.Enabled = False
    End Sub

    Private Sub TCusTypeMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCusTypeMain.SelectedIndexChanged
        ' Finds the customertype row whose custype equals the main-type selection and copies that
        ' row's custype_main value into TCusType. If no row matches, TCusType keeps its current
        ' value.
        Dim dt As DataSet = connect("select * from customertype Where custype ='" & Replace(TCusTypeMain.Text, "'", "''") & "'")
        If dt.Tables(0).Rows.Count <> 0 Then
            TCusType.Text = dt.Tables(0).Rows(0)("custype_main")
        End If

    End Sub

    Private Sub expandablePanel4_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles expandablePanel4.ExpandedChanged
        ' Expanding this panel collapses the other two. The second check reopens ExpandablePanel1
        ' whenever all three are collapsed, so at least one panel stays open. The other two
        ' handlers follow the same pattern.
        If e.NewExpandedValue = True Then
            ExpandablePanel1.Expanded = False
            expandablePanel5.Expanded = False
        End If
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub ExpandablePanel1_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        If e.NewExpandedValue = True Then
            expandablePanel4.Expanded = False
            expandablePanel5.Expanded = False
        End If
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub expandablePanel5_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles expandablePanel5.ExpandedChanged
        If e.NewExpandedValue = True Then
            ExpandablePanel1.Expanded = False
            expandablePanel4.Expanded = False
        End If
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub expandablePanel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expandablePanel4.Click

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim f As New FrmAddSaveImage
        f.TopMost = True
        ' The scan is filed under tmp_no with an empty customer number. RefreshScan also matches
        ' tmp_no, so the new scan shows up even before a customer is chosen.
        f.Temp_no = tmp_no
        f.Tname.Text = TdocNum.Text
        f.cust_no = ""
        f.DocumentScan = True
        f.ShowDialog()
        RefreshScan()
    End Sub

    Public Sub ShowScan(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fm As New FrmShowเอกสารMain
        ' sender.Name holds the DocumentScan ID that RefreshScan gave the button. It is read
        ' late-bound from an Object.
        fm.showID = sender.Name
        fm.ShowDialog()
        ' The list is rebuilt after the viewer closes, so any change made in the viewer appears in
        ' the panel.
        RefreshScan()
    End Sub

    Public Sub RefreshScan()
        ' BeginUpdate and EndUpdate wrap the clear-and-rebuild so the panel lays out once, not
        ' once per button.
        ItemPanel1.BeginUpdate()
        ItemPanel1.Items.Clear()
        Dim dt As DataSet
        ' With no customer loaded, the "-1" value goes into the customer condition, so in practice
        ' only scans stored under tmp_no are matched.
        Dim cusID As String = "-1"
        If TCusID.Text <> "" Then
            cusID = TCusID.Text
        End If
        dt = connect("Select * From DocumentScan Where  cus_ID ='" & Replace(cusID, "'", "''") & "' or cus_ID='" & Replace(tmp_no, "'", "''") & "' Order By nameDoc")
        Dim i As Integer
        For i = 0 To dt.Tables(0).Rows.Count - 1
            Dim buttonItem3 As New DevComponents.DotNetBar.ButtonItem()
            buttonItem3.ButtonStyle = eButtonStyle.ImageAndText
            ' The first two category names are matched exactly. Passport is matched without regard
            ' to case. Any other category gets the vcard image.
            If dt.Tables(0).Rows(i)("Category_Name") = "บัตรประชาชน" Then
                buttonItem3.Image = My.Resources.thai_id
            ElseIf dt.Tables(0).Rows(i)("Category_Name") = "เอกสารรถ" Then
                buttonItem3.Image = My.Resources.thai_car_id
            ElseIf dt.Tables(0).Rows(i)("Category_Name").ToString.ToLower = "passport" Then
                buttonItem3.Image = My.Resources.passport_icon_29
            Else
                buttonItem3.Image = My.Resources.vcard
            End If
            buttonItem3.ImagePosition = eImagePosition.Top
            buttonItem3.Name = dt.Tables(0).Rows(i)("ID")
            ' The label reads like "passport,05/03/2024" followed by a line break, with the date
            ' formatted day first.
            buttonItem3.Text = dt.Tables(0).Rows(i)("Category_Name") & "," & Format(dt.Tables(0).Rows(i)("Doc_Date"), "dd/MM/yyyy") & ControlChars.CrLf
            AddHandler buttonItem3.Click, AddressOf ShowScan
            ItemPanel1.Items.Add(buttonItem3)
        Next
        ItemPanel1.EndUpdate()
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click

    End Sub

    Public Sub CHANGE_PRICE()
        ' Booked bills are never repriced. If no customertype row matches TCusType, Dep_price
        ' keeps whatever value it already had.
        If isbook Then Exit Sub
        Dim dt As DataSet = connect("select * from customertype Where custype ='" & Replace(TCusType.Text, "'", "''") & "'")
        If dt.Tables(0).Rows.Count <> 0 Then Dep_price = dt.Tables(0).Rows(0)("custype_price")
        ' Row 0 is skipped. Only rows with text in column 1 are repriced, using the room type in
        ' column 3 together with the current customer type.
        For R As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1(R, 1)) <> "" Then
                Dim dtR As DataSet = connect("Select * From room_tpye  Where RMT_ID ='" & Replace(CStr(Grid1(R, 3)), "'", "''") & "' and custype ='" & Replace(TCusType.Text, "'", "''") & "'")
                Dim RM_RateTMp As Decimal = 0
                If dtR.Tables(0).Rows.Count <> 0 Then
                    ' ComboBox1 chooses the rate. Index 0 uses DefRate. Index 1 uses RM_Rate
                    ' divided by รายชั่วโมงขั้นต่ำ, rounded to 4 places; for example, 300 / 3
                    ' gives 100.0000. Any other index uses RM_Rate as it is.
                    If ComboBox1.SelectedIndex = 0 Then
                        RM_RateTMp = dtR.Tables(0).Rows(0)("DefRate")
                    ElseIf ComboBox1.SelectedIndex = 1 Then
                        RM_RateTMp = FormatNumber(dtR.Tables(0).Rows(0)("RM_Rate") / รายชั่วโมงขั้นต่ำ, 4)
                    Else
                        RM_RateTMp = dtR.Tables(0).Rows(0)("RM_Rate")
                    End If
                End If

                If dtR.Tables(0).Rows.Count <> 0 Then
                    Grid1(R, 7) = Dep_price
                    ' In mode 1 the rate is stored unformatted so its 4 decimals survive. Other
                    ' modes store text with thousands separators and 2 decimals.
                    If ComboBox1.SelectedIndex = 1 Then
                        Grid1(R, 8) = RM_RateTMp
                    Else
                        Grid1(R, 8) = Format(RM_RateTMp, "#,##0.00")
                    End If

                    ' Column 10 is the rate times column 9, and column 13 is column 10 minus
                    ' columns 11 and 12. For example, rate 100 with column 9 at 3 gives 300.00,
                    ' and minus 50 and 0 that gives 250.00. CDec reads the formatted text back as
                    ' numbers.
                    Grid1(R, 10) = Format(RM_RateTMp * CDec(Grid1(R, 9)), "#,##0.00")
                    Grid1(R, 13) = Format(CDec(Grid1(R, 10)) - CDec(Grid1(R, 11)) - CDec(Grid1(R, 12)), "#,##0.00")
                End If
                ' sum runs once for each filled row, even when no room-type row matched and the
                ' row was left unchanged.
                sum()
            End If
        Next
    End Sub

    Private Sub TCusType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusType.SelectedIndexChanged
        CHANGE_PRICE()
    End Sub

    Private Sub TbookNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbookNo.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PanelCust.Visible = False
    End Sub


    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Tname2.Text = "" Then MessageBox.Show("กรุณาเลือกชื่อผู้เข้าพัก") : Exit Sub
        With ListView2
            Dim msg As Integer = .Items.Count
            ' The new row's text is its 1-based position, and the name and country go into the
            ' next two columns.
            .Items.Add((msg + 1))
            .Items(msg).SubItems.Add(Tname2.Text)
            .Items(msg).SubItems.Add(Tcontry2.Text)
        End With
        Tname2.Text = ""
        Tcontry2.Text = ""
        Tname2.Focus()
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        ListView2.SelectedItems(0).Remove()
        ' After a removal the remaining rows are renumbered from 1. For example, removing row 2 of
        ' 3 leaves rows 1 and 2.
        For i As Integer = 0 To ListView2.Items.Count - 1
            ListView2.Items(i).Text = (i + 1)
        Next
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel5.Visible = False
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click, ButtonX4.Click
        ' ButtonX3 and ButtonX4 both toggle Panel5, and Button4 only hides it.
        If Panel5.Visible Then
            Panel5.Visible = False
        Else
            Panel5.Visible = True
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If TcusName.Text = "" Then MessageBox.Show("กรุณาเลือกระบุชื่อผู้เข้าพัก") : Exit Sub
        With ListView2
            Dim msg As Integer = .Items.Count
            .Items.Add((msg + 1))
            ' Adds the loaded main customer as a guest, with prefix, name and second name joined
            ' by spaces, plus their country. It then clears the separate guest inputs just as
            ' Button10 does.
            .Items(msg).SubItems.Add(Tcusperfix.Text & " " & TcusName.Text & " " & TCusName2.Text)
            .Items(msg).SubItems.Add(Tcontry.Text)
        End With
        Tname2.Text = ""
        Tcontry2.Text = ""
        Tname2.Focus()
    End Sub
End Class
