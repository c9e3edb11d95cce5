' Loads a saved booking into the check-in form by its booking number. It reads the booking header,
' its room detail rows, its reserved service rows and its dated rate rows, then fills the customer
' fields, Grid1 (rooms) and Grid2 (services). Customer fields first come from the booking header
' and are overwritten from the customer record when the booking names one. Each room detail row is
' matched to its room type, promotion and rate before it is written into the first empty Grid1
' row. After both grids are filled, sum() recalculates totals and a deposit is applied from the
' booking's "over" amount, limited to the credit shown in Tover.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs only when EDIT_ID is empty and a booking number has been typed. A failed lookup clears
    ''' the form with Clear(False) and stops, except for a missing customer record, which closes the
    ''' form.
    ''' </summary>
    Public Sub CheckIN_From_Booking()

        If EDIT_ID <> "" Then Exit Sub
        If TbookNo.Text <> "" Then
            isbook = True
            Dim rs1, rs2, rs3, rs4 As DataSet
            Dim bookNo As Long
            ' The number is parsed to Long with invariant culture and formatted back into
            ' bookNoText, so only plain integer digits go into the four queries. For example, "
            ' 0042" parses to 42, which gives bookNoText "42".
            If Not Long.TryParse(TbookNo.Text, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, bookNo) Then
                MessageBox.Show("หมายเลขจอง " & TbookNo.Text) : Me.Clear(False) : Exit Sub
            End If
            Dim bookNoText As String = bookNo.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ' All four result sets are fetched before any check, and rs3 and rs4 are reused by the
            ' loops further down.
            rs1 = connect("select * from book_room where book_room.book_no =" & bookNoText & "")
            rs2 = connect("select * from book_room_detail where book_room_detail.book_no =" & bookNoText)
            rs3 = connect("select * from reserve_room where reserve_room.book_no =" & bookNoText)
            rs4 = connect("select * from book_date where book_date.book_no =" & bookNoText)
            If rs1.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("หมายเลขจอง " & TbookNo.Text) : Me.Clear(False) : Exit Sub
            End If
            ' The booking header exists here, but no rooms are assigned to it yet.
            If rs2.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("หมายเลขจอง " & TbookNo.Text & " ยังไม่ได้ระบุห้อง") : Me.Clear(False) : Exit Sub
            End If
            ' Clearing first keeps values from a previous check-in out of the new one. The booking
            ' number is then written back from the header row.
            Me.Clear(False)
            TbookNo.Text = rs1.Tables(0).Rows(0)("book_no")
            TcusName.Text = rs1.Tables(0).Rows(0)("cus_NAME") : TCusName2.Text = rs1.Tables(0).Rows(0)("group_name")
            Tc_tel.Text = rs1.Tables(0).Rows(0)("tel") : TCusSearch.Text = rs1.Tables(0).Rows(0)("tel")
            ' When cus_id is blank, the name, group name and phone taken from the booking header
            ' are kept.
            If rs1.Tables(0).Rows(0)("cus_id") <> "" Then
                Dim rsCus As DataSet = connect("select * from cus_data where cus_ID = " & rs1.Tables(0).Rows(0)("cus_id") & "")
                If rsCus.Tables(0).Rows.Count <> 0 Then
                    ' Booking_cust records the customer code of the booking. TCusSearch is emptied
                    ' and then set to the customer's c_tel below.
                    Booking_cust = rsCus.Tables(0).Rows(0)("cus_code")
                    TCusSearch.Text = ""
                    TCusID.Text = rsCus.Tables(0).Rows(0)("cus_code")
                    TcusName.Text = rsCus.Tables(0).Rows(0)("cus_name")
                    TCusName2.Text = rsCus.Tables(0).Rows(0)("com_name")
                    TCusTypeMain.Text = rsCus.Tables(0).Rows(0)("TypeMainName")
                    TCusType.Text = rsCus.Tables(0).Rows(0)("TypeName")
                    TCusEmail.Text = rsCus.Tables(0).Rows(0)("email")
                    Tc_no.Text = rsCus.Tables(0).Rows(0)("c_no")
                    Tc_moo.Text = rsCus.Tables(0).Rows(0)("c_moo")
                    Tc_soi.Text = rsCus.Tables(0).Rows(0)("c_soi")
                    Tc_road.Text = rsCus.Tables(0).Rows(0)("c_road")
                    Tc_tambon.Text = rsCus.Tables(0).Rows(0)("c_tambon")
                    Tc_ampore.Text = rsCus.Tables(0).Rows(0)("c_ampore")
                    Tc_province.Text = rsCus.Tables(0).Rows(0)("c_province")
                    Tc_code.Text = rsCus.Tables(0).Rows(0)("c_code")
                    Tc_tel.Text = rsCus.Tables(0).Rows(0)("c_tel")
                    TCusSearch.Text = rsCus.Tables(0).Rows(0)("c_tel")
                    Tc_fax.Text = rsCus.Tables(0).Rows(0)("c_fax")
                    Tw.Text = rsCus.Tables(0).Rows(0)("w_name")
                    Tw_no.Text = rsCus.Tables(0).Rows(0)("w_no")
                    Tw_moo.Text = rsCus.Tables(0).Rows(0)("w_moo")
                    Tw_soi.Text = rsCus.Tables(0).Rows(0)("w_soi")
                    Tw_road.Text = rsCus.Tables(0).Rows(0)("w_road")
                    Tw_tambon.Text = rsCus.Tables(0).Rows(0)("w_tambon")
                    Tw_ampore.Text = rsCus.Tables(0).Rows(0)("w_ampore")
                    Tw_privince.Text = rsCus.Tables(0).Rows(0)("w_province")
                    Tw_code.Text = rsCus.Tables(0).Rows(0)("w_code")
                    Tw_tel.Text = rsCus.Tables(0).Rows(0)("w_tel")
                    Tw_fax.Text = rsCus.Tables(0).Rows(0)("w_fax")
                    TwTax.Text = rsCus.Tables(0).Rows(0)("tax_code").ToString
                    Tover.Text = rsCus.Tables(0).Rows(0)("over")
                    ' A nonzero "over" on the customer shows Labelจอง and locks TCusSearch, so the
                    ' customer can't be switched.
                    If rsCus.Tables(0).Rows(0)("over") <> 0 Then
                        Labelจอง.Visible = True
                        TCusSearch.Enabled = False
                    Else
                        Labelจอง.Visible = False
                        TCusSearch.Enabled = True
                    End If
                Else
                    MessageBox.Show("เลขที่ลูกค้า " & rs1.Tables(0).Rows(0)("cus_id") & " ไม่มีข้อมูลนี้", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.Close() : Exit Sub
                End If
            End If
            ' Falls back to the booking header phone when the customer record left the phone
            ' empty.
            If Tc_tel.Text = "" Then Tc_tel.Text = rs1.Tables(0).Rows(0)("tel") : TCusSearch.Text = rs1.Tables(0).Rows(0)("tel")
            Tend.Value = rs1.Tables(0).Rows(0)("end_date")
            Dim credit As Decimal = Tover.Text
            ' The detail row's room_id is looked up as a roomType_id. A row whose type or
            ' promotion is missing is skipped. A promotion with no rate row stops the whole load,
            ' leaving earlier rows in Grid1 and no totals computed.
            For i11 = 0 To rs2.Tables(0).Rows.Count - 1
                Dim t1 As DataSet = connect("select * from tb_room_type where tb_room_type.roomType_id = " & rs2.Tables(0).Rows(i11)("room_id") & "")
                If t1.Tables(0).Rows.Count <> 0 Then
                    Dim promotion As DataSet = connect("select * from tb_promotion where tb_promotion.pro_id = " & t1.Tables(0).Rows(0)("pro_id"))
                    If promotion.Tables(0).Rows.Count = 0 Then Continue For
                    Dim rsRate As DataSet = connect("select * from book_date where book_date.book_no =" & bookNoText & " and pro_room = " & promotion.Tables(0).Rows(0)("pro_room") & "")
                    If rsRate.Tables(0).Rows.Count = 0 Then
                        MessageBox.Show("ไม่พบราคาห้องพักของโปรโมชั่นนี้")
                        Exit Sub
                    End If
                    If rsRate.Tables(0).Rows.Count <> 0 Then
                        Dim row, chek_dep As Integer
                        Dim tax As Decimal
                        ' Picks the first grid row, counting from 0, whose column 1 is empty. If
                        ' no row is empty, row stays 1 and that row is overwritten.
                        row = 1
                        For r = 0 To Grid1.Rows.Count - 1
                            If CStr(Grid1.Item(r, 1)) = "" Then
                                row = r
                                Exit For
                            End If
                        Next
                        Tend.Value = rsRate.Tables(0).Rows(0)("date_end")
                        ' The line amount is the rate's price_bed times Tnum. For example,
                        ' 1,200.00 × 2 gives 2,400.00, which is written to columns 10 and 13.
                        tax = CDec(rsRate.Tables(0).Rows(0)("price_bed")) * CDec(Tnum.Text)
                        chek_dep = 0
                        ' chek_dep becomes 2 only for a positive dep. It stays 0 when the reserve
                        ' row is missing, dep is blank, or dep is zero.
                        Dim rs As DataSet = connect("select * from reserve_room where reserve_room.br_detail_id = " & t1.Tables(0).Rows(0)("br_detail_id") & "")
                        If rs.Tables(0).Rows.Count <> 0 Then
                            If rs.Tables(0).Rows(0)("dep").ToString <> "" Then
                                If rs.Tables(0).Rows(0)("dep") = 0 Then
                                    chek_dep = 0
                                ElseIf rs.Tables(0).Rows(0)("dep") > 0 Then
                                    chek_dep = 2
                                End If
                            End If
                        End If
                        ' Tend already holds the rate's date_end. Both dates are saved so the
                        ' room's own end date can be placed in the grid, and they are restored
                        ' after the row is written.
                        Dim zStart, zEnd As Date
                        zStart = Tstart.Value
                        zEnd = Tend.Value
                        ' Among the book_date rows for this room_id, the last match wins. When
                        ' none match, the rate's date_end is used.
                        For i = 0 To rs4.Tables(0).Rows.Count - 1
                            If rs4.Tables(0).Rows(i)("room_id") = rs2.Tables(0).Rows(i11)("room_id") Then
                                Tend.Value = rs4.Tables(0).Rows(i)("date_use")
                            End If
                        Next

                        ' Putting the row number in column 1 also marks the row as used for the
                        ' next empty-row search.
                        Grid1.Item(row, 1) = row
                        Grid1.Item(row, 2) = rs2.Tables(0).Rows(i11)("room_id")
                        Grid1.Item(row, 3) = t1.Tables(0).Rows(0)("br_detail_id")
                        Grid1.Item(row, 4) = Tstart.Value
                        Grid1.Item(row, 5) = Tend.Value
                        Grid1.Item(row, 6) = "ราคารายวัน"
                        Grid1.Item(row, 7) = Dep_price
                        Grid1.Item(row, 8) = Format(rsRate.Tables(0).Rows(0)("price_bed"), "#,0.00")
                        Grid1.Item(row, 9) = Tnum.Text
                        Grid1.Item(row, 10) = Format(tax, "#,0.00")
                        Grid1.Item(row, 11) = Format(0, "#,0.00")
                        Grid1.Item(row, 12) = "0.00"
                        Grid1.Item(row, 13) = Format(tax, "#,0.00")
                        Grid1.Item(row, 14) = "0.00"
                        Grid1.Item(row, 15) = True
                        Grid1.Item(row, 18) = chek_dep
                        Call AddItemInCombobox()
                        Tstart.Value = zStart : Tend.Value = zEnd
                    End If
                End If
            Next
            ' rs6 holds the active (status = 1) tb_years rows filtered by a note pattern. Each
            ' service row's year_id is looked up there, and when nothing matches, column 13 gets
            ' the default label assigned below.
            Dim rs6 As DataSet = connect("select * From tb_years Where note Like '%ค่าบริการโรงแรม%' And status = 1")
            For i11 = 0 To rs3.Tables(0).Rows.Count - 1
                Dim realYear As String = "ค่าบริการโรงแรม"
                For j11 = 0 To rs6.Tables(0).Rows.Count - 1
                    If rs6.Tables(0).Rows(j11)("year_id") = rs3.Tables(0).Rows(i11)("year_id") Then
                        realYear = rs6.Tables(0).Rows(j11)("name")
                        Exit For
                    End If
                Next

                ' Grid2 rows are written by index starting at row 1, not by searching for empty
                ' rows. Column 3 gets the current time rather than a booking date.
                Grid2.Item(i11 + 1, 1) = i11 + 1
                Grid2.Item(i11 + 1, 2) = rs3.Tables(0).Rows(i11)("car_main_id")
                Grid2.Item(i11 + 1, 3) = Now
                Grid2.Item(i11 + 1, 4) = rs3.Tables(0).Rows(i11)("number")
                Grid2.Item(i11 + 1, 5) = rs3.Tables(0).Rows(i11)("price")
                Grid2.Item(i11 + 1, 6) = rs3.Tables(0).Rows(i11)("unit")
                Grid2.Item(i11 + 1, 7) = Format(rs3.Tables(0).Rows(i11)("sum"), "#,0.00")
                Grid2.Item(i11 + 1, 8) = Format(rs3.Tables(0).Rows(i11)("total"), "#,0.00")
                Grid2.Item(i11 + 1, 9) = "0.00"
                Grid2.Item(i11 + 1, 10) = Format(rs3.Tables(0).Rows(i11)("total"), "#,0.00")
                Grid2.Item(i11 + 1, 11) = "0.00"
                Grid2.Item(i11 + 1, 12) = ""
                Grid2.Item(i11 + 1, 13) = realYear
                Grid2.Item(i11 + 1, 14) = "0.00"
            Next
            ' Totals are recalculated only after both grids are fully populated.
            sum()
            ' The deposit passed is the smaller of the booking's "over" and the credit in Tover.
            ' For example, with over 5,000 and Tover 3,000 it passes 3,000; with Tover 6,000 it
            ' passes 5,000; with Tover 0 or less nothing is applied.
            If rs1.Tables(0).Rows(0)("over") <> 0 Then
                If CDec(Tover.Text) >= rs1.Tables(0).Rows(0)("over") Then
                    Call Refresh_Dep_auto(rs1.Tables(0).Rows(0)("over"))
                ElseIf CDec(Tover.Text) > 0 Then
                    Call Refresh_Dep_auto(CDec(Tover.Text))
                End If
            End If
        End If
    End Sub
End Class
