' Handles the room part of a check-in form: it keeps the stay dates and night count consistent,
' adds chosen rooms to Grid1 as priced rows, and recomputes row amounts after cell edits. The date
' handler writes the night count to Tnum. Button3_Click copies Tnum into the room search dialog
' and into each new row's nights and totals. Used rows start at index 1 and are filled in order,
' so the first row with an empty column 1 or 2 marks the end of the list. Column 2 is the room
' number, 7 the deposit, 8 the nightly price, 9 the nights, 10 the gross, 11 and 12 the
' deductions, 13 the net and 14 the amount paid.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Check-in"
    ''' <summary>
    ''' Serves both pickers. A start in the past is moved up to now. Setting Tstart.Value raises
    ''' this handler again before the rest of the current run finishes.
    ''' </summary>
    Private Sub Tstart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tstart.ValueChanged, Tend.ValueChanged

        If (Tstart.Value < Date.Now) Then
            Tstart.Value = Date.Now
        End If
        ' An end equal to or before the start is reset to the checkout time CHK_Out. It lands on
        ' the start's own day when the start time as HHmm is at or below CHK_IN_Before, and on the
        ' next day otherwise.
        If Tend.Value = Tstart.Value Then
            If Format(Tstart.Value, "HHmm") >= 0000 And Format(Tstart.Value, "HHmm") <= CHK_IN_Before Then
                ' CHK_Out is formatted as hours and minutes with ":00" appended, and the text is
                ' converted back to a Date on assignment.
                Tend.Value = Tstart.Value.Date & " " & Format(CHK_Out, "00:00") & ":00"
            Else
                Tend.Value = Tstart.Value.AddDays(1).Date & " " & Format(CHK_Out, "00:00") & ":00"
            End If
        End If

        If Tend.Value < Tstart.Value Then
            If Format(Tstart.Value, "HHmm") >= 0000 And Format(Tstart.Value, "HHmm") <= CHK_IN_Before Then
                Tend.Value = Tstart.Value.Date & " " & Format(CHK_Out, "00:00") & ":00"
            Else
                Tend.Value = Tstart.Value.AddDays(1).Date & " " & Format(CHK_Out, "00:00") & ":00"
            End If
        End If

        ' Nights count calendar days, so 3 Jan 14:00 to 4 Jan 12:00 gives 1. A same-day stay still
        ' counts 1. An early start adds a night, so 4 Jan 02:00 to 5 Jan 12:00 gives 1 + 1 = 2.
        Tnum.Text = DateDiff(DateInterval.Day, Tstart.Value.Date, Tend.Value.Date)
        If Tstart.Value.Date = Tend.Value.Date Then
            Tnum.Text = 1
        ElseIf Tstart.Value.Date <> Tend.Value.Date Then
            If Format(Tstart.Value, "HHmm") >= 0000 And Format(Tstart.Value, "HHmm") <= CHK_IN_Before Then
                Tnum.Text = Tnum.Text + 1
            End If
        End If

    End Sub
    ''' <summary>
    ''' SearchROOM lets a caller add one known room without opening the search dialog.
    ''' </summary>
    Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal SearchROOM As String = "") Handles Button3.Click
        ' A blank document number means a new check-in, so the form is cleared and a fresh number
        ' is fetched first.
        If TdocNum.Text = "" Then
            Clear(False)
            TdocNum.Text = GET_DOC()
        End If
        If SearchROOM = "" Then

            FormSearchRoomsCin2.DateTimePicker1.Value = Tstart.Value
            FormSearchRoomsCin2.DateTimePicker2.Value = Tend.Value
            FormSearchRoomsCin2.Days = CInt(Tnum.Text)
            If Format(Tstart.Value, "HHmm") >= 0000 And Format(Tstart.Value, "HHmm") <= 499 Then

            End If
            ' Builds a quoted, comma-separated list of the rooms already in the grid, such as
            ' 'A101','A102', for the dialog. The list stops at the first empty row.
            FormSearchRoomsCin2.noRoom = ""
            For index As Integer = 1 To Grid1.Rows.Count - 1
                If Grid1(index, 1) = "" Then
                    Exit For
                Else

                    If FormSearchRoomsCin2.noRoom = "" Then
                        FormSearchRoomsCin2.noRoom = "'" & Grid1(index, 2) & "'"
                    Else
                        FormSearchRoomsCin2.noRoom &= ",'" & Grid1(index, 2) & "'"

                    End If
                End If
            Next

            FormSearchRoomsCin2.filter = ""
            FormSearchRoomsCin2.ShowDialog()
        Else
            FormSearchRoomsCin2.SelectNO_ARR.Clear()
            FormSearchRoomsCin2.SelectNO_ARR.Add(SearchROOM)
        End If


        ' If any selected room is already in the grid, a message is shown and the whole sub exits.
        ' Selections after it are not added.
        If FormSearchRoomsCin2.SelectNO_ARR.Count <> 0 Then
            For index As Integer = 0 To FormSearchRoomsCin2.SelectNO_ARR.Count - 1
                For i As Integer = 0 To Grid1.Rows.Count - 1
                    If FormSearchRoomsCin2.SelectNO_ARR(index) = Grid1(i, 2) Then
                        MessageBox.Show("ห้อง หมายเลข " & FormSearchRoomsCin2.SelectNO_ARR(index) & " ได้รับการสำรอง ถูกต้อง")
                        Exit Sub
                    End If
                Next
                Dim Price As Decimal = CDec(Tover.Text)
                ' Single quotes in the room number are doubled before it is placed in the SQL
                ' text.
                Dim RoomType As DataSet = connect("Select Room_Type_ID from check_room_semester_type WHERE  NO_Room='" & Replace(Convert.ToString(FormSearchRoomsCin2.SelectNO_ARR(index)), "'", "''") & "'")
                If RoomType.Tables(0).Rows.Count <> 0 Then
                    Dim Check_Price As DataSet = connect("Select *from CHECK_PRICE_TYPE where Room_Type_ID='" & RoomType.Tables(0).Rows(0)("Room_Type_ID") & "' And SEME_TYPE_ID='" & Replace(TCusType.Text, "'", "''") & "'")

                    ' Without a price for this room type and customer type (TCusType), the user is
                    ' told and nothing more is added.
                    If Check_Price.Tables(0).Rows.Count = 0 Then

                        MessageBox.Show("ยังไม่ได้กำหนดราคาห้องให้กับ ประเภทลูกค้า")
                        Exit Sub
                    Else
                        If Check_Price.Tables(0).Rows.Count = 0 Then

                            Exit Sub
                        End If
                        ' Finds the first empty row. If no row is empty, ROOM_ADD keeps its
                        ' starting value of 1.
                        Dim ROOM_ADD As Integer = 1
                        For ADD_ROOM As Integer = 0 To Grid1.Rows.Count - 1
                            If Grid1(ADD_ROOM, 1) = "" Then
                                ROOM_ADD = ADD_ROOM
                                Exit For
                            End If
                        Next

                        Dim PRICE_ADD As Integer = 0

                        ' PRICE_ADD becomes 2 when the room type has a positive Price_Adden. It
                        ' stays 0 when that value is zero, blank or missing.
                        Dim CHECK_PRICE_ADD As DataSet = connect("Select *from Price_Adden where Room_Type_ID='" & RoomType.Tables(0).Rows(0)("Room_Type_ID") & "'")
                        If CHECK_PRICE_ADD.Tables(0).Rows.Count <> 0 Then

                            If CHECK_PRICE_ADD.Tables(0).Rows(0)("Price_Adden").ToString <> "" Then
                                If CHECK_PRICE_ADD.Tables(0).Rows(0)("Price_Adden") = 0 Then
                                    PRICE_ADD = 0
                                ElseIf CHECK_PRICE_ADD.Tables(0).Rows(0)("Price_Adden") > 0 Then
                                    PRICE_ADD = 2
                                End If
                            End If
                        End If

                        ' Column 1 holds the row index as the line number, and its being non-empty
                        ' is what marks the row as used.
                        Grid1(ROOM_ADD, 1) = ROOM_ADD
                        Grid1(ROOM_ADD, 2) = FormSearchRoomsCin2.SelectNO_ARR(index)
                        Grid1(ROOM_ADD, 3) = RoomType.Tables(0).Rows(0)("Room_Type_ID")
                        Grid1(ROOM_ADD, 4) = Tstart.Value
                        Grid1(ROOM_ADD, 5) = Tend.Value
                        Grid1(ROOM_ADD, 6) = "ไม่ชำระ"
                        Grid1(ROOM_ADD, 7) = Dep_price
                        Grid1(ROOM_ADD, 8) = Format(Check_Price.Tables(0).Rows(0)("Price"), "N0")
                        Grid1(ROOM_ADD, 9) = Tnum.Text
                        ' Gross is price times nights, so 1,200 × 2 gives 2,400. The net in column
                        ' 13 starts equal to the gross because both deductions start at zero.
                        Grid1(ROOM_ADD, 10) = Format(CDec(Check_Price.Tables(0).Rows(0)("Price")) * CDec(Tnum.Text), "N0")
                        Grid1(ROOM_ADD, 11) = Format(0, "N0")
                        Grid1(ROOM_ADD, 12) = "0.00"
                        Grid1(ROOM_ADD, 13) = Format(CDec(Check_Price.Tables(0).Rows(0)("Price")) * CDec(Tnum.Text), "N0")
                        Grid1(ROOM_ADD, 14) = "0.00"
                        Grid1(ROOM_ADD, 15) = True
                        Grid1(ROOM_ADD, 18) = PRICE_ADD


                        AddItemInCombobox()
                        sum()
                    End If
                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' Blank deposits on used rows are set to 0. The deposit button is enabled only if some used
    ''' row has a non-zero deposit.
    ''' </summary>
    Sub Check_Deposit()
        Button_DEP.Enabled = False
        For i As Integer = 1 To Grid1.Rows.Count - 1
            If Grid1(i, 1) <> "" Then
                If Grid1(i, 7) = "" Then
                    Grid1(i, 7) = 0
                End If
                If Grid1(i, 7) <> 0 Then
                    Button_DEP.Enabled = True
                End If
            End If
        Next
    End Sub
    Private Sub Grid1_AfterEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.AfterEdit
        ' Rows without a room number cannot hold values, so any edit there is wiped.
        If Grid1(e.Row, 2) = "" Then
            Grid1(e.Row, e.Col) = ""
        Else
            If e.Col = 8 Then
                If Grid1(e.Row, 8) = "" Then
                    Grid1(e.Row, 8) = "0.00"
                End If
                ' Blank or non-numeric entries in the edited amount columns fall back to "0.00"
                ' before sum() runs.
                If Not IsNumeric(Grid1(e.Row, 8)) Then
                    Grid1(e.Row, 8) = "0.00"
                End If

                ' With price 1,500 and 2 nights the gross is 3,000. With deductions of 200 and 0
                ' the net is 2,800. Paid is reset to 0.00 because the net has changed.
                Grid1(e.Row, 10) = Format(CDec(Grid1(e.Row, 8)) * CDec(Grid1(e.Row, 9)), "N0")
                Grid1(e.Row, 13) = Format(CDec(Grid1(e.Row, 10)) - CDec(Grid1(e.Row, 11)) - CDec(Grid1(e.Row, 12)), "N0")
                Grid1(e.Row, 14) = "0.00"

                sum()
            End If

            If e.Col = 7 Then
                If Grid1(e.Row, 7) = "" Then
                    Grid1(e.Row, 7) = "0.00"
                End If
                If Not IsNumeric(Grid1(e.Row, 7)) Then
                    Grid1(e.Row, 7) = "0.00"
                End If
                sum()
            End If

            If e.Col = 14 Then
                If Grid1(e.Row, 14) = "" Then
                    Grid1(e.Row, 14) = "0.00"
                End If
                If Not IsNumeric(Grid1(e.Row, 14)) Then
                    Grid1(e.Row, 14) = "0.00"
                End If
                sum()
            End If

            ' Column 18 is only normalised and does not take part in sum().
            If e.Col = 18 Then
                If Grid1(e.Row, 18) = "" Then
                    Grid1(e.Row, 18) = "0.00"
                End If
                If Not IsNumeric(Grid1(e.Row, 18)) Then
                    Grid1(e.Row, 18) = "0.00"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' On entering the paid cell of a used row with nothing paid yet, the cell is prefilled with
    ''' the full net, for example 2,800, so accepting it settles the row.
    ''' </summary>
    Private Sub Grid1_StartEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.StartEdit
        If e.Col = 14 Then
            If CStr(Grid1(e.Row, 2)) <> "" AndAlso CDec(Grid1(e.Row, 14)) = 0 Then

                If CDec(Grid1(e.Row, 13)) > 0 Then
                    Grid1(e.Row, 14) = Grid1(e.Row, 13)
                    sum()
                End If
            End If

        End If
    End Sub
#End Region


End Class
