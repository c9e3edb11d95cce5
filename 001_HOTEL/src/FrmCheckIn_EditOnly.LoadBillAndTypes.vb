' Loads one saved check-in bill into this edit-only form and fills the customer-type and main-type
' lists. LoadBill reads the bill header, room-day rows, other-charge rows and their day rows, all
' by the same CL_EDIT_ID. It then reads the customer by the bill's CL_CUS_ID and copies everything
' into text boxes, Grid1, Grid2 and ListView2. Last, it locks the group choice and enables only
' the button that matches the bill's group type. LoadType and LoadTypeM each bind a combo box to a
' whole table, with the highest ID first.
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LoadBill()
        ' Each query doubles any single quote in EDIT_ID so the value stays inside the quoted SQL
        ' literal. All four result sets are fetched before the header is checked, so they are read
        ' even when no bill matches.
        Dim Dt = connect("SELECT * FROM HOTEL_CHECK_IN where CL_EDIT_ID = '" & Replace(EDIT_ID, "'", "''") & "'")
        Dim D1 = connect("SELECT * FROM HOTEL_CHECK_IN_PRICE_DAY where CL_EDIT_ID = '" & Replace(EDIT_ID, "'", "''") & "'")
        Dim d2 = connect("SELECT * FROM HOTEL_CHECK_IN_OTHER where CL_EDIT_ID = '" & Replace(EDIT_ID, "'", "''") & "'")
        Dim D3 = connect("SELECT * FROM HOTEL_CHECK_IN_OTHER_DAY WHERE CL_EDIT_ID = '" & Replace(EDIT_ID, "'", "''") & "'")
        ' With no header row, only a message with the bill number is shown and no control is
        ' changed.
        If Dt.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("เลขที่บิล " & EDIT_ID)
        Else

            ' Runs before any control is filled, so whatever it resets is then overwritten with
            ' this bill's values.
            Clear(False)
            Button11.Visible = False
            ComboBox1.Enabled = False
            ' The stored group type is used directly as a list index, so it must lie within
            ' ComboBox1's item range or the assignment throws.
            ComboBox1.SelectedIndex = Dt.Tables(0).Rows(0)("CL_GROUP_TYPE")
            ' From here on, EDIT_ID holds the bill's check-in ID rather than the edit ID it was
            ' looked up by.
            EDIT_ID = Dt.Tables(0).Rows(0)("CL_CHECK_IN_ID")
            ' TCusID briefly holds CL_CUS_ID because the customer query below reads it. It is then
            ' overwritten with CL_CUS_NO.
            TCusID.Text = Dt.Tables(0).Rows(0)("CL_CUS_ID")
            TdocNum.Text = Dt.Tables(0).Rows(0)("CL_CHECK_IN_ID")
            TbookNo.Text = Dt.Tables(0).Rows(0)("CL_ADVANCE_NO")

            CheckBox1.Checked = Dt.Tables(0).Rows(0)("CL_NOT_BEEN")
            ' Looks up the customer by the ID just copied from the bill. If no row is found, all
            ' customer and address boxes keep the values Clear left.
            Dim D4 = connect("SELECT * FROM HOTEL_CUSTOMER where CL_CUS_ID = '" & Replace(TCusID.Text, "'", "''") & "'")


            '---------------------------- ลูกค้าหลัก ------------------------------------------------------

            If D4.Tables(0).Rows.Count <> 0 Then
                TCusSearch.Text = ""
                ' Columns read without ToString must not be DBNull, because converting DBNull to
                ' String throws InvalidCastException.
                TCusID.Text = D4.Tables(0).Rows(0)("CL_CUS_NO")
                TcusName.Text = D4.Tables(0).Rows(0)("CL_CUS_NAME")
                TCusName2.Text = D4.Tables(0).Rows(0)("CL_CUS_NAME2")
                TCusTypeMain.Text = D4.Tables(0).Rows(0)("CL_CUS_TYPE_MAIN_NAME")

                TCusType.Text = D4.Tables(0).Rows(0)("CL_CUS_TYPE_NAME")
                TCusEmail.Text = D4.Tables(0).Rows(0)("CL_CUS_EMAIL")
                Tcusperfix.Text = D4.Tables(0).Rows(0)("CL_CUS_PERFIX").ToString()
                TcusSex.Text = D4.Tables(0).Rows(0)("CL_CUS_SEX").ToString()
                TcusCardID.Text = D4.Tables(0).Rows(0)("CL_CUS_CARDID").ToString()


                '------------------------ที่อยู่ลูกค้าหลัก---------------------------------
                'ทะเบียนบ้าน
                Tc_no.Text = D4.Tables(0).Rows(0)("CL_CUS_C_NO")
                Tc_moo.Text = D4.Tables(0).Rows(0)("CL_CUS_C_MOO")
                Tc_soi.Text = D4.Tables(0).Rows(0)("CL_CUS_C_SOI")
                Tc_road.Text = D4.Tables(0).Rows(0)("CL_CUS_C_ROAD")
                Tc_tambon.Text = D4.Tables(0).Rows(0)("CL_CUS_C_TAMBON")
                Tc_ampore.Text = D4.Tables(0).Rows(0)("CL_CUS_C_AMPORE")
                Tc_province.Text = D4.Tables(0).Rows(0)("CL_CUS_C_PROVINCE")
                Tc_code.Text = D4.Tables(0).Rows(0)("CL_CUS_C_CODE")
                Tc_tel.Text = D4.Tables(0).Rows(0)("CL_CUS_C_TEL")
                ' The search box ends up showing the home phone, even though it was blanked at the
                ' start of this block.
                TCusSearch.Text = D4.Tables(0).Rows(0)("CL_CUS_C_TEL")
                Tc_fax.Text = D4.Tables(0).Rows(0)("CL_CUS_C_FAX")

                ''ที่ทำงาน
                Tw.Text = D4.Tables(0).Rows(0)("CL_CUS_W_NAME")
                Tw_no.Text = D4.Tables(0).Rows(0)("CL_CUS_W_NO")
                Tw_moo.Text = D4.Tables(0).Rows(0)("CL_CUS_W_MOO")
                Tw_soi.Text = D4.Tables(0).Rows(0)("CL_CUS_W_SOI")
                Tw_road.Text = D4.Tables(0).Rows(0)("CL_CUS_W_ROAD")
                Tw_tambon.Text = D4.Tables(0).Rows(0)("CL_CUS_W_TAMBON")
                Tw_ampore.Text = D4.Tables(0).Rows(0)("CL_CUS_W_AMPORE")
                Tw_privince.Text = D4.Tables(0).Rows(0)("CL_CUS_W_PRIVINCE")
                Tw_code.Text = D4.Tables(0).Rows(0)("CL_CUS_W_CODE")
                Tw_tel.Text = D4.Tables(0).Rows(0)("CL_CUS_W_TEL")
                Tw_fax.Text = D4.Tables(0).Rows(0)("CL_CUS_W_FAX")
                TwTax.Text = D4.Tables(0).Rows(0)("CL_CUS_W_TAX").ToString()
                RefreshScan()
                Button3.Focus()
            End If
            ' The car fields come from the bill header and are filled whether or not the customer
            ' was found.
            TCarID.Text = Dt.Tables(0).Rows(0)("CL_CAR_PLATE")
            TCarType.Text = Dt.Tables(0).Rows(0)("CL_CAR_TYPE_NAME")

            Dim ch = False
            ' Grid row i+1 holds room-day row i, and column 1 shows the 1-based row number.
            For i = 0 To D1.Tables(0).Rows.Count - 1
                ' Both date pickers are overwritten on each pass, so after the loop they show the
                ' last room-day row's dates.
                Tstart.Value = D1.Tables(0).Rows(i)("CL_CIPD_DATE_IN")
                Tend.Value = D1.Tables(0).Rows(i)("CL_CIPD_DATE_OUT")

                Grid1.Item(i + 1, 1) = i + 1
                Grid1.Item(i + 1, 2) = D1.Tables(0).Rows(i)("CL_CIPD_ROOM_NO")
                Grid1.Item(i + 1, 3) = D1.Tables(0).Rows(i)("CL_CIPD_ROOM_CATE")
                Grid1.Item(i + 1, 4) = D1.Tables(0).Rows(i)("CL_CIPD_DATE_IN")
                Grid1.Item(i + 1, 5) = D1.Tables(0).Rows(i)("CL_CIPD_DATE_OUT")
                Grid1.Item(i + 1, 6) = D1.Tables(0).Rows(i)("CL_CIPD_RESERVE_STATUS")
                Grid1.Item(i + 1, 7) = D1.Tables(0).Rows(i)("CL_CIPD_BED_TYPE_NAME")
                Grid1.Item(i + 1, 8) = D1.Tables(0).Rows(i)("CL_CIPD_TIME_IN")
                Grid1.Item(i + 1, 9) = D1.Tables(0).Rows(i)("CL_CIPD_TIME_OUT")
                Grid1.Item(i + 1, 10) = D1.Tables(0).Rows(i)("CL_CIPD_PRICE")
                Grid1.Item(i + 1, 11) = D1.Tables(0).Rows(i)("CL_CUS_TYPE_NAME")
                Grid1.Item(i + 1, 12) = D1.Tables(0).Rows(i)("CL_CIPD_PRICE_PROMOTION")
                ' Net room price is price minus promotion, for example 1200 - 200 = 1000.
                Grid1.Item(i + 1, 13) = D1.Tables(0).Rows(i)("CL_CIPD_PRICE") - D1.Tables(0).Rows(i)("CL_CIPD_PRICE_PROMOTION")
                Grid1.Item(i + 1, 14) = "บาท"
                ' The tick in column 15 is set only for the two reservation statuses. For other
                ' rows the cell is left as Clear left it.
                If D1.Tables(0).Rows(i)("CL_CIPD_RESERVE_STATUS") = "จอง" Or D1.Tables(0).Rows(i)("CL_CIPD_RESERVE_STATUS") = "จองล่วงหน้า" Then Grid1.Item(i + 1, 15) = True
                Grid1.Item(i + 1, 16) = D1.Tables(0).Rows(i)("CL_CIPD_BUFFET_TYPE")
                Grid1.Item(i + 1, 17) = D1.Tables(0).Rows(i)("CL_CUS_TYPE_ID")
                Grid1.Item(i + 1, 18) = D1.Tables(0).Rows(i)("CL_CIPD_ROOM_PARAN")

                If D1.Tables(0).Rows(i)("CL_CIPD_RESERVE_STATUS") = "จอง" Then ch = True
            Next
            '===============================================================================================หน้าถัดไป

            For i = 0 To d2.Tables(0).Rows.Count - 1
                ' Grid2 follows the same layout as Grid1, with one row per other charge starting
                ' at grid row 1.
                Grid2.Item(i + 1, 1) = i + 1
                Grid2.Item(i + 1, 2) = d2.Tables(0).Rows(i)("CL_CIPO_NAME")
                Grid2.Item(i + 1, 3) = d2.Tables(0).Rows(i)("CL_CIPO_TOTAL")
                Grid2.Item(i + 1, 4) = d2.Tables(0).Rows(i)("CL_CIPO_DATE_IN")
                Grid2.Item(i + 1, 5) = d2.Tables(0).Rows(i)("CL_CIPO_DATE_OUT")
                Grid2.Item(i + 1, 6) = d2.Tables(0).Rows(i)("CL_CIPO_DAY")
                Grid2.Item(i + 1, 7) = d2.Tables(0).Rows(i)("CL_CIPO_PRICE")
                Grid2.Item(i + 1, 8) = d2.Tables(0).Rows(i)("CL_CIPO_ALL_PRICE")
                Grid2.Item(i + 1, 9) = d2.Tables(0).Rows(i)("CL_CIPO_PROMOTION")
                ' Column 10 is the total price minus the promotion. Columns 12 and 13 copy the
                ' stored service and net values as they are, without recalculating them.
                Grid2.Item(i + 1, 10) = d2.Tables(0).Rows(i)("CL_CIPO_ALL_PRICE") - d2.Tables(0).Rows(i)("CL_CIPO_PROMOTION")
                Grid2.Item(i + 1, 11) = "บาท"
                Grid2.Item(i + 1, 12) = d2.Tables(0).Rows(i)("CL_CIPO_SERVICE")
                Grid2.Item(i + 1, 13) = d2.Tables(0).Rows(i)("CL_CIPO_NET_PRICE")
                Grid2.Item(i + 1, 14) = "บาท"
            Next



            '=========================================================ส่วนของ check==========================================================================================
            For i = 0 To D3.Tables(0).Rows.Count - 1
                With ListView2
                    ' The new item's index is the current count, so count + 1 is its 1-based label
                    ' and Items(count) is the item just added.
                    Dim count As Integer = .Items.Count
                    .Items.Add(count + 1)
                    .Items(CInt(count)).SubItems.Add(D3.Tables(0).Rows(i)("CL_NAME_CONT"))
                    .Items(CInt(count)).SubItems.Add(D3.Tables(0).Rows(i)("CL_CONT_ID"))
                    ' The last sub-item is the current text of Tcontry2, so it is the same for
                    ' every row loaded here.
                    .Items(CInt(count)).SubItems.Add(Tcontry2.Text)
                End With
            Next

            ' Runs only after both grids and the list are filled from this bill.
            AddItemInCombobox()
            sum()
            Button11.Visible = False

            ' Exactly one of the three buttons is enabled, chosen by group index 0, 1 or 2. Any
            ' other index leaves all three unchanged.
            If ComboBox1.SelectedIndex = 0 Then
                ButtonT1.Enabled = True
                ButtonT2.Enabled = False
                ButtonT3.Enabled = False
            End If
            If ComboBox1.SelectedIndex = 1 Then
                ButtonT1.Enabled = False
                ButtonT2.Enabled = True
                ButtonT3.Enabled = False
            End If

            If ComboBox1.SelectedIndex = 2 Then
                ButtonT1.Enabled = False
                ButtonT2.Enabled = False
                ButtonT3.Enabled = True
            End If
        End If
    End Sub

    Sub LoadType()
        ' Binding the table as DataSource shows CL_CUS_TYPE_NAME and gives CL_CUS_TYPE_ID as the
        ' selected value, with the highest ID listed first.
        Dim dt = connect("select * from HOTEL_CUSTOMER_TYPE order by CL_CUS_TYPE_ID desc")
        TCusType.DataSource = dt.Tables(0)
        TCusType.DisplayMember = "CL_CUS_TYPE_NAME"
        TCusType.ValueMember = "CL_CUS_TYPE_ID"
    End Sub

    Sub LoadTypeM()
        ' Binds the main-type table in the same way, sorted by CL_CUS_TYPE_MAIN_ID in descending
        ' order.
        Dim dt = connect("select * from HOTEL_CUSTOMER_TYPE_MAIN order by CL_CUS_TYPE_MAIN_ID desc")
        TCusTypeMain.DataSource = dt.Tables(0)
        TCusTypeMain.DisplayMember = "CL_CUS_TYPE_NAME"
        TCusTypeMain.ValueMember = "CL_CUS_TYPE_ID"
    End Sub

End Class
