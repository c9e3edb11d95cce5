' Handles part of the check-in form: the customer-type lookup, three mutually exclusive expandable
' panels, the strip of scanned-document buttons, room-price recalculation, the extra-guest list
' and the pricing-mode switch. Picking a main customer type fills TCusType, and a change of
' TCusType runs CHANGE_PRICE, which reprices each used row of Grid1 from the database and then
' calls sum(). Scanned documents are keyed by customer number, or by the literal Temp plus tmp_no
' when no customer number exists yet. ButtonX1 and ShowScan both open a dialog and then rebuild
' the strip through RefreshScan. Every value placed into SQL text has its single quotes doubled.
Imports System.Drawing

Imports C1.Win.C1FlexGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub TCusTypeMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusTypeMain.SelectedIndexChanged
        ' Takes the first customer_type row for the selected main type; when no row matches,
        ' TCusType keeps its current text.
        Dim dt As DataSet = connect("select customer_type from a_customer_type where customer_typemain='" & Replace(TCusTypeMain.Text, "'", "''") & "'")
        If dt.Tables(0).Rows.Count <> 0 Then
            TCusType.Text = CStr(dt.Tables(0).Rows(0).Item("customer_type"))
        End If
    End Sub

    ''' <summary>
    ''' The three panel handlers keep at most one of ExpandablePanel1, expandablePanel4 and
    ''' expandablePanel5 open: opening one collapses the other two, and if a collapse leaves all
    ''' three closed, ExpandablePanel1 is opened again so one panel always shows.
    ''' </summary>
    Private Sub expandablePanel4_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles expandablePanel4.ExpandedChanged
        Dim expanded As Boolean = e.NewExpandedValue

        If expanded = True Then
            ExpandablePanel1.Expanded = False
            expandablePanel5.Expanded = False
        End If
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub ExpandablePanel1_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        Dim expanded As Boolean = e.NewExpandedValue
        If expanded = True Then
            expandablePanel4.Expanded = False
            expandablePanel5.Expanded = False
        End If
        ' Collapsing ExpandablePanel1 itself while the other two are closed reopens it straight
        ' away.
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub expandablePanel5_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles expandablePanel5.ExpandedChanged
        Dim expanded As Boolean = e.NewExpandedValue

        If expanded = True Then
            ExpandablePanel1.Expanded = False
            expandablePanel4.Expanded = False
        End If
        If ExpandablePanel1.Expanded = False And expandablePanel4.Expanded = False And expandablePanel5.Expanded = False Then
            ExpandablePanel1.Expanded = True
        End If
    End Sub

    Private Sub expandablePanel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expandablePanel4.Click

    End Sub

    ''' <summary>
    ''' Opens the image dialog tied to the current tmp_no and document number with an empty cust_no;
    ''' ShowDialog blocks, so RefreshScan runs only after the dialog closes and then picks up any
    ''' new scan.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim frm As New FrmAddSaveImage
        frm.TopMost = True
        frm.Temp_no = Me.tmp_no
        frm.Tname.Text = Me.TdocNum.Text
        frm.cust_no = ""
        frm.ShowDialog()
        RefreshScan()
    End Sub

    ''' <summary>
    ''' Wired to each button by RefreshScan; the clicked button's Name holds the scan row's idx,
    ''' which the viewer receives as showID.
    ''' </summary>
    Sub ShowScan(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fm As New FrmShowเอกสารMain
        fm.showID = sender.Name
        fm.ShowDialog()
        RefreshScan()
    End Sub

    Sub RefreshScan()

        ' BeginUpdate and EndUpdate bracket the rebuild so the panel redraws once after all
        ' buttons are added.
        ItemPanel1.BeginUpdate()
        ItemPanel1.Items.Clear()

        ' Before a customer number is entered, scans are stored under the literal Temp and told
        ' apart only by tmp_no.
        Dim idx As String = "Temp"
        If (TCusID.Text <> "") Then
            idx = TCusID.Text
        End If

        Dim dt As DataSet = connect("Select * from a_scanDoc where cust_no='" & Replace(idx, "'", "''") & "' and temp_no='" & Replace(Me.tmp_no, "'", "''") & "'")

        For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
            Dim b As New DevComponents.DotNetBar.ButtonItem()
            b.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
            ' The icon follows doctype_short: two Thai document names and passport (in any letter
            ' case) get their own images, and anything else gets the vcard icon.
            If dt.Tables(0).Rows(i).Item("doctype_short") = "บัตรประชาชน" Then
                b.Image = My.Resources.thai_id
            ElseIf dt.Tables(0).Rows(i).Item("doctype_short") = "ใบขับขี่" Then
                b.Image = My.Resources.thai_car_id
            ElseIf dt.Tables(0).Rows(i).Item("doctype_short").ToString.ToLower = "passport" Then
                b.Image = My.Resources.passport_icon_29
            Else
                b.Image = My.Resources.vcard
            End If
            b.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
            ' The button keeps the row's idx. ShowScan reads the sender's Name through late binding.
            b.Name = dt.Tables(0).Rows(i).Item("idx")
            ' The caption is the document type above the document number; Format with an empty
            ' pattern gives the value's default text.
            b.Text = dt.Tables(0).Rows(i).Item("doctype_short") & vbCrLf & Format(dt.Tables(0).Rows(i).Item("doc_no"), "") & Chr(13) & Chr(10)
            AddHandler b.Click, AddressOf ShowScan
            ItemPanel1.Items.Add(b)
        Next

        ItemPanel1.EndUpdate()
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click

    End Sub

    ''' <summary>
    ''' Reprices every grid row whose column 1 is non-empty for the current TCusType, and leaves
    ''' everything unchanged when isbook is True.
    ''' </summary>
    Sub CHANGE_PRICE()
        If isbook = True Then Exit Sub
        ' Dep_price changes only when a booking setting row exists for this customer type;
        ' otherwise the earlier value is written to every row.
        Dim dt As DataSet = connect("Select * from A_SETTING_ROOMBOOK_SETTING where btype='จอง' and DoctypeRoom = '" & Replace(TCusType.Text, "'", "''") & "'")
        If dt.Tables(0).Rows.Count <> 0 Then
            Dep_price = dt.Tables(0).Rows(0).Item("RoomPrice")
        End If

        ' Starts at 1 so the header row at index 0 is skipped.
        For i As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1.Item(i, 1)) <> "" Then
                ' Column 3 holds the goodid; the price row must match both the product and the
                ' customer type, or the row's price cells stay as they were.
                Dim dx As DataSet = connect("select * from ข้อมูลสินค้า where goodid='" & Replace(CStr(Me.Grid1.Item(i, 3)), "'", "''") & "' and customer_type='" & Replace(Me.TCusType.Text, "'", "''") & "'")

                Dim price As Decimal = 0

                If dx.Tables(0).Rows.Count <> 0 Then
                    ' ComboBox1 picks the rate: index 0 uses price, index 1 uses the ชั่วโมง
                    ' column divided by รายชั่วโมงขั้นต่ำ and rounded to four places, and any
                    ' other index uses the ล่วงหน้า column. For example, 300 with
                    ' รายชั่วโมงขั้นต่ำ 3 gives 100.0000.
                    If ComboBox1.SelectedIndex = 0 Then
                        'เต็มวัน
                        price = dx.Tables(0).Rows(0).Item("price")
                    Else
                        If ComboBox1.SelectedIndex = 1 Then
                            'ชั่วโมง
                            price = FormatNumber((dx.Tables(0).Rows(0).Item("ชั่วโมง") / รายชั่วโมงขั้นต่ำ), 4)
                        Else
                            'ล่วงหน้า
                            price = dx.Tables(0).Rows(0).Item("ล่วงหน้า")
                        End If
                    End If
                End If
                If dx.Tables(0).Rows.Count <> 0 Then
                    Grid1.Item(i, 7) = Dep_price
                    ' Hourly mode stores the Decimal itself; the other modes store its text form.
                    If ComboBox1.SelectedIndex = 1 Then
                        Grid1.Item(i, 8) = price
                    Else
                        Grid1.Item(i, 8) = Format(price, "")
                    End If

                    ' The amount is price times the quantity in column 9, and column 13 is that
                    ' amount less columns 11 and 12, so those cells must hold values CDec accepts.
                    ' For example, 1200 × 2 = 2400, and 2400 − 100 − 0 = 2300.
                    Grid1.Item(i, 10) = Format(price * CDec(Grid1.Item(i, 9)), "")
                    Grid1.Item(i, 13) = Format(CDec(Grid1.Item(i, 10)) - CDec(Grid1.Item(i, 11)) - CDec(Grid1.Item(i, 12)), "")


                End If
                ' sum() runs once for each used row, including rows where no price row was found.
                sum()
            End If
        Next
    End Sub

    Private Sub TCusType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCusType.SelectedIndexChanged

        ' Any change of customer type reprices the whole grid.
        CHANGE_PRICE()

    End Sub

    Private Sub TbookNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbookNo.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PanelCust.Visible = False
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Refresh_Dep_auto(-9989989)


    End Sub

    ''' <summary>
    ''' Adds an extra guest numbered as the current count plus one, with name and country as
    ''' sub-items, then clears the inputs for the next entry.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Tname2.Text = "" Then
            MessageBox.Show("กรุณาระบุชื่อผู้เข้าพัก")
        Else
            With ListView2
                Dim idx As Integer = .Items.Count
                .Items.Add(CStr(idx + 1))
                .Items(idx).SubItems.Add(Tname2.Text)
                .Items(idx).SubItems.Add(Tcontry2.Text)
            End With
            Tname2.Text = ""
            Tcontry2.Text = ""
            Tname2.Focus()
        End If
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ListView2.SelectedItems.Count <> 0 Then

            ListView2.SelectedItems(0).Remove()

            ' After a removal the remaining rows are renumbered from 1, so removing the second of
            ' three makes the old third row number 2.
            For ij As Integer = 0 To ListView2.Items.Count - 1
                ListView2.Items(ij).Text = CStr(ij + 1)
            Next ij
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel5.Visible = False

    End Sub

    ''' <summary>
    ''' One handler serves both ButtonX3 and ButtonX4, and each click flips Panel5's visibility,
    ''' while Button4 only hides it.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click, ButtonX4.Click
        If Panel5.Visible Then
            Panel5.Visible = False
        Else
            Panel5.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the main guest to the same list, numbered like Button10's entries, with a name built
    ''' from the prefix, first name and second name fields.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If TcusName.Text = "" Then
            MessageBox.Show("กรุณาใส่ชื่อผู้เข้าพัก")
        Else
            With ListView2
                Dim idx As Integer = .Items.Count
                .Items.Add(CStr(idx + 1))
                .Items(idx).SubItems.Add(Me.Tcusperfix.Text & " " & TcusName.Text & " " & TCusName2.Text)
                .Items(idx).SubItems.Add(Tcontry.Text)
            End With
            Tname2.Text = ""
            Tcontry2.Text = ""
            Tname2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each mode sets the caption of column 9, checks exactly one of ButtonT1 to ButtonT3 and ends
    ''' with resum(); only the third mode hides column 5 by giving it zero width.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.SelectedIndex = 0 Then
            Grid1.Cols(9).Caption = "จำนวนวัน"
            'เต็มวัน
            Grid1.Cols(5).Width = 100
            ButtonT1.Checked = True
            ButtonT2.Checked = False
            ButtonT3.Checked = False
            resum()
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Grid1.Cols(9).Caption = "จำนวนชม."
            Grid1.Cols(5).Width = 100
            ButtonT1.Checked = False
            ButtonT2.Checked = True
            ButtonT3.Checked = False
            resum()
        Else
            Grid1.Cols(9).Caption = "ระยะเวลา"
            Grid1.Cols(5).Width = 0
            ButtonT1.Checked = False
            ButtonT2.Checked = False
            ButtonT3.Checked = True
            resum()
        End If
    End Sub


End Class
