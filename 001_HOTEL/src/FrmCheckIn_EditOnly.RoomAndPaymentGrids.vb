' Keeps a check-in form's stay dates, night count and two editable grids consistent with each
' other. Changing either date picker moves the end to the configured checkout time and recounts
' nights into Tnum. Grid1 holds room rows whose column 2 values feed the TselectRoom list, and
' Button5 adds a Grid2 row for the selected room, priced from a looked-up customer and customer
' type. After-edit handlers on both grids turn blank or non-numeric cells into 0, recompute the
' row's amounts and call sum. Start-edit handlers prefill a zero cell with the row's remaining
' amount.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles both pickers. Assigning Tstart or Tend inside it can raise this same event again.
    ''' </summary>
    Private Sub Tstart_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tend.ValueChanged, Tstart.ValueChanged
        If Tstart.Value < DateTime.Now Then
            Tstart.Value = DateTime.Now
        End If
        If Tend.Value = Tstart.Value Then
            ' The start time is compared as an HHmm number, so 09:30 becomes 930. Starts up to
            ' CHK_IN_Before end on the same date, and later starts end on the next date. In both
            ' cases the end is at CHK_Out, formatted with "00:00", so 1200 becomes "12:00".
            If CDec(Format(Tstart.Value, "HHmm")) >= 0 And CDec(Format(Tstart.Value, "HHmm")) <= CHK_IN_Before Then
                Tend.Value = Tstart.Value.Date & " " & Format(CHK_Out, "00:00") & ":00"
            Else
                Tend.Value = Tstart.Value.AddDays(1).Date & " " & Format(CHK_Out, "00:00") & ":00"

            End If
        End If

        ' An end before the start is reset by the same early/late rule as an equal end.
        If Tend.Value < Tstart.Value Then
            If CDec(Format(Tstart.Value, "HHmm")) >= 0 And CDec(Format(Tstart.Value, "HHmm")) <= CHK_IN_Before Then
                Tend.Value = Tstart.Value.Date & " " & Format(CHK_Out, "00:00") & ":00"
            Else
                Tend.Value = Tstart.Value.AddDays(1).Date & " " & Format(CHK_Out, "00:00") & ":00"

            End If
        End If

        ' Nights are first counted as the calendar-day difference and then adjusted below.
        Tnum.Text = DateDiff(DateInterval.Day, Tstart.Value.Date, Tend.Value.Date)

        ' A same-day stay always counts as one night. An early start on an earlier date adds a
        ' night: a Monday 05:00 start with CHK_IN_Before 600 and a Tuesday end gives 1 + 1 = 2.
        If Tstart.Value.Date = Tend.Value.Date Then
            Tnum.Text = 1
        ElseIf Tstart.Value.Date <> Tend.Value.Date Then
            If CDec(Format(Tstart.Value, "HHmm")) >= 0 And CDec(Format(Tstart.Value, "HHmm")) <= CHK_IN_Before Then
                Tnum.Text = CDec(Tnum.Text) + 1
            End If
        End If
    End Sub

    Private Sub Grid1_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.AfterEdit
        ' Rows with no room in column 2 take no edits; the typed cell is blanked.
        If CStr(Grid1(e.Row, 2)) = "" Then
            Grid1(e.Row, e.Col) = ""
            Exit Sub
        End If

        If e.Col = 8 Then
            If CStr(Grid1(e.Row, 8)) = "" Then Grid1(e.Row, 8) = "0"
            If Not IsNumeric(Grid1(e.Row, 8)) Then
                Grid1(e.Row, 8) = "0"
            End If
            ' Column 10 is column 8 × column 9, and column 13 is column 10 less columns 11 and 12.
            ' Column 14 is reset to 0 so that the next StartEdit refills it from column 13.
            Grid1(e.Row, 10) = Format(CDec(Grid1(e.Row, 8)) * CDec(Grid1(e.Row, 9)), "#,#0.00")
            Grid1(e.Row, 13) = Format(CDec(Grid1(e.Row, 10)) - CDec(Grid1(e.Row, 11)) - CDec(Grid1(e.Row, 12)), "#,#0.00")
            Grid1(e.Row, 14) = "0"
            Call sum()
        End If
        If e.Col = 7 Then
            If CStr(Grid1(e.Row, 7)) = "" Then Grid1(e.Row, 7) = "0"
            If Not IsNumeric(Grid1(e.Row, 7)) Then
                Grid1(e.Row, 7) = "0"
            End If
            Call sum()
        End If
        If e.Col = 14 Then
            If CStr(Grid1(e.Row, 14)) = "" Then Grid1(e.Row, 14) = "0"
            If Not IsNumeric(Grid1(e.Row, 14)) Then
                Grid1(e.Row, 14) = "0"
            End If
            Call sum()
        End If
        ' Column 18 is only normalised and does not trigger sum.
        If e.Col = 18 Then
            If CStr(Grid1(e.Row, 18)) = "" Then Grid1(e.Row, 18) = "0"
            If Not IsNumeric(Grid1(e.Row, 18)) Then
                Grid1(e.Row, 18) = "0"
            End If
        End If

    End Sub

    Private Sub Grid1_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.StartEdit
        If e.Col = 14 Then
            ' Entering a zero column 14 on a filled row prefills it with column 13, but only when
            ' column 13 is positive.
            If CStr(Grid1(e.Row, 2)) <> "" AndAlso CDec(Grid1(e.Row, 14)) = 0 Then
                If CDec(Grid1(e.Row, 13)) > 0 Then
                    Grid1(e.Row, 14) = Grid1(e.Row, 13)

                    Call sum()
                End If
            End If
        End If
    End Sub
    Private Sub Grid2_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid2.StartEdit
        If e.Col = 11 Then
            ' Same prefill for Grid2: a zero column 11 takes column 10's value, with no positivity
            ' check.
            If CStr(Grid2(e.Row, 2)) <> "" AndAlso CDec(Grid2(e.Row, 11)) = 0 Then
                Grid2(e.Row, 11) = Grid2(e.Row, 10)
                Call sum()
            End If
        End If

    End Sub


    Public Sub AddItemInCombobox()
        TselectRoom.Items.Clear()
        ' Listing stops at the first row whose column 1 is blank, so rows after a gap are not
        ' offered.
        For i As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1(i, 1)) = "" Then
                Exit Sub
            Else
                TselectRoom.Items.Add(Grid1(i, 2))
            End If
        Next
    End Sub

    '/ CHECK IN
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '@ ############ Check In
        If TselectRoom.Text = "" Then
            MessageBox.Show("กรุณาระบุหมายเลขห้อง ด้วยค่ะ")
            Exit Sub
        End If
        FormSearchPro.ShowDialog()

        If FormSearchPro.SelectNO <> "" Then
            ' Single quotes are doubled so the value stays inside the SQL string literal.
            Dim ds As DataSet = connect("select * from ProCus where Num_Stock='" & Replace(FormSearchPro.SelectNO.ToString(), "'", "''") & "'")
            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่สามารถCheck ห้อง " & FormSearchPro.SelectNO)
                Exit Sub
            Else
                Dim PriceDay As Decimal = 0
                Dim ds1 As DataSet = connect("select * from Customer,TypeOfCustomer where Customer.Cus_ID= '" & Replace(ds.Tables(0).Rows(0)("Cus_ID").ToString(), "'", "''") & "' and Customer.Cus_Type_ID= '" & Replace(TCusType.Text, "'", "''") & "' and TypeOfCustomer.Cus_Type_ID = Customer.Cus_Type_ID")
                ' With no matching customer and type, PriceDay stays 0 and the row is added at
                ' zero price.
                If ds1.Tables(0).Rows.Count = 0 Then
                Else
                    PriceDay = ds1.Tables(0).Rows(0)("Price")  '@@@@@@ค่าห้องพัก
                End If

                Dim Rec As String = ""
                Dim numdayNew As Decimal = 1
                ' A nonzero Num_Shock makes the quantity TextBox2 minus TextBox1 from the dialog,
                ' and that range is appended to the name. For example, 1200 to 1250 at price 150
                ' gives quantity 50 and amount 7,500.00.
                If ds.Tables(0).Rows(0)("Num_Shock") <> 0 Then
                    FormSETelec.ShowDialog()
                    If FormSETelec.isOK = False Then
                        Exit Sub
                    End If
                    numdayNew = CDec(FormSETelec.TextBox2.Text) - CDec(FormSETelec.TextBox1.Text)
                    Rec = "(ค่าไฟ " & FormSETelec.TextBox1.Text & " ถึง " & FormSETelec.TextBox2.Text & ")"
                End If

                Dim j As Integer = -1
                ' Reuses the first row, scanning from row 0, whose column 1 is empty, and appends
                ' a row only if none is found.
                For i As Integer = 0 To Grid2.Rows.Count - 1
                    If CStr(Grid2(i, 1)) = "" Then
                        j = i
                        Exit For
                    End If
                Next
                If j = -1 Then
                    Grid2.Rows.Add(1)
                    j = Grid2.Rows.Count - 1
                End If

                ' Column 1 holds the row index. Column 10 starts equal to column 8, and columns 9,
                ' 11 and 14 start at zero.
                Grid2(j, 1) = j
                Grid2(j, 2) = TselectRoom.Text
                Grid2(j, 3) = DateTime.Now
                Grid2(j, 4) = ds.Tables(0).Rows(0)("Cus_Name") & Rec
                Grid2(j, 5) = ds.Tables(0).Rows(0)("Cus_Type_Name")
                Grid2(j, 6) = numdayNew
                Grid2(j, 7) = Format(PriceDay, "#,#0.00")
                Grid2(j, 8) = Format(PriceDay * numdayNew, "#,#0.00")
                Grid2(j, 9) = "0.00"
                Grid2(j, 10) = Format(PriceDay * numdayNew, "#,#0.00")
                Grid2(j, 11) = "0.00"
                Grid2(j, 12) = ""
                Grid2(j, 13) = ds.Tables(0).Rows(0)("Cus_ID")
                Grid2(j, 14) = "0.00"
                Call sum()
            End If
        End If
    End Sub

    Private Sub Grid2_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid2.AfterEdit
        ' As in Grid1, rows without a room in column 2 refuse edits.
        If CStr(Grid2(e.Row, 2)) = "" Then
            Grid2(e.Row, e.Col) = ""
            Exit Sub
        End If

        If e.Col = 6 Or e.Col = 7 Then
            If CStr(Grid2(e.Row, 6)) = "" Then Grid2(e.Row, 6) = "0"
            If Not IsNumeric(Grid2(e.Row, 6)) Then
                Grid2(e.Row, 6) = "0"
            End If
            If CStr(Grid2(e.Row, 7)) = "" Then Grid2(e.Row, 7) = "0"
            If Not IsNumeric(Grid2(e.Row, 7)) Then
                Grid2(e.Row, 7) = "0"
            End If
            Grid2(e.Row, 8) = Format(CDec(Grid2(e.Row, 6)) * CDec(Grid2(e.Row, 7)), "#,#0.00")
            ' Column 10 is column 8 less columns 9 and 14. Column 11 is reset to 0 so that
            ' StartEdit prefills it again.
            Grid2(e.Row, 10) = Format(CDec(Grid2(e.Row, 8) - CDec(Grid2(e.Row, 9)) - CDec(Grid2(e.Row, 14))), "#,#0.00")
            Grid2(e.Row, 11) = "0"
            Call sum()
        End If
        If e.Col = 11 Then
            ' Column 11 is only normalised before sum runs.
            If CStr(Grid2(e.Row, 11)) = "" Then Grid2(e.Row, 11) = "0"
            If Not IsNumeric(Grid2(e.Row, 11)) Then
                Grid2(e.Row, 11) = "0"
            End If
            Call sum()
        End If

    End Sub

End Class
