' Recalculates each guest row of Grid1 from its start time, end time and rate under one of three
' charging modes picked by the ComboBox1 index, and keeps the payment columns of Grid1 and Grid2
' in step with their balances. resum rewrites the end time, count, amount and balance of every
' filled row, then calls CHANGE_PRICE and sum in that order. The payment buttons copy or clear one
' column per filled row and then call sum. Grid1_BeforeEdit limits rows whose column 6 reads
' "False" to column 14, and the key handlers move focus through the guest fields on Enter.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each branch writes column 9 as the count, column 10 as column 8 times that count, and column
    ''' 13 as column 10 less columns 11 and 12. Example: a rate of 500 and a count of 3, with 100 in
    ''' column 11 and 0 in column 12, give 1,500.00 and 1,400.00.
    ''' </summary>
    Sub resum()

        Dim I, DAY As Integer
        Dim SD, ED As DateTime
        Dim Q_DAY As Integer

        ' Index 0 charges by calendar nights up to Tend.Value, and a stay ending on its start date
        ' still counts as one.
        If ComboBox1.SelectedIndex = 0 Then '//ไม่ใช่

            Dim X_ROW, ROW As Integer

            X_ROW = Grid1.Rows.Count - 1

            ' Rows start at 1, so row 0 is never recalculated, and a row with empty column 1 is
            ' skipped.
            For ROW = 1 To X_ROW
                If CStr(Grid1.Item(ROW, 1)) <> "" Then

                    Grid1.Item(ROW, 5) = Tend.Value

                    ' Only the date parts are compared, so in at 23:00 on the 1st and out at 01:00
                    ' on the 3rd gives 2.
                    DAY = DateDiff(DateInterval.Day, CDate(Grid1.Item(ROW, 4)).Date, CDate(Grid1.Item(ROW, 5)).Date)


                    If CDate(Grid1.Item(ROW, 4)).Date = CDate(Grid1.Item(ROW, 5)).Date Then
                        DAY = 1
                    ElseIf CDate(Grid1.Item(ROW, 4)).Date <> CDate(Grid1.Item(ROW, 5)).Date Then

                        ' "HHmm" is the 24-hour time as a number, so 14:30 reads as 1430. A check-in
                        ' at or before CHK_IN_Before on an earlier day adds one night. Example: with
                        ' CHK_IN_Before = 600, in at 05:30 on the 1st and out on the 3rd gives 2 + 1
                        ' = 3.
                        If CDec(Format(Grid1.Item(ROW, 4), "HHmm")) >= 0 And CDec(Format(Grid1.Item(ROW, 4), "HHmm")) <= CHK_IN_Before Then
                            DAY = DAY + 1
                        End If

                    End If


                    Grid1.Item(ROW, 9) = DAY
                    ' Column 10 is stored as formatted text and the next line reads it back
                    ' through CDec, so the grouping commas must parse in the current culture.
                    Grid1.Item(ROW, 10) = Format(CDec(Grid1.Item(ROW, 8)) * CDec(Grid1.Item(ROW, 9)), "#,##.00")
                    Grid1.Item(ROW, 13) = Format((CDec(Grid1.Item(ROW, 10)) - CDec(Grid1.Item(ROW, 11))) - CDec(Grid1.Item(ROW, 12)), "#,##.00")
                    ' Every mode overwrites column 14 with the text "CheckOut", replacing any
                    ' amount the payment buttons put there.
                    Grid1.Item(ROW, 14) = "CheckOut"
                End If
            Next

        ElseIf ComboBox1.SelectedIndex = 1 Then '/// รายชั่วโมง

            Dim X_ROW, ROW As Integer

            X_ROW = Grid1.Rows.Count - 1

            For ROW = 1 To X_ROW
                If CStr(Grid1.Item(ROW, 1)) <> "" Then

                    ' Index 1 counts hours: the count is always รายชั่วโมงขั้นต่ำ and the end time
                    ' is the start plus that many hours, so Tend.Value is not used. Example: with
                    ' a value of 3, a start at 10:00 ends at 13:00 and column 9 holds 3.
                    DAY = รายชั่วโมงขั้นต่ำ


                    Dim EcDate As Date
                    EcDate = Grid1.Item(ROW, 4)
                    Grid1.Item(ROW, 5) = EcDate.AddHours(DAY)

                    Grid1.Item(ROW, 9) = DAY
                    Grid1.Item(ROW, 10) = Format(CDec(Grid1.Item(ROW, 8)) * CDec(Grid1.Item(ROW, 9)), "#,##.00")
                    Grid1.Item(ROW, 13) = Format((CDec(Grid1.Item(ROW, 10)) - CDec(Grid1.Item(ROW, 11))) - CDec(Grid1.Item(ROW, 12)), "#,##.00")
                    Grid1.Item(ROW, 14) = "CheckOut"
                End If
            Next


        ElseIf ComboBox1.SelectedIndex = 2 Then '//เฉพาะวันเข้า

            Dim X_ROW, ROW As Integer

            X_ROW = Grid1.Rows.Count - 1

            For ROW = 1 To X_ROW
                If CStr(Grid1.Item(ROW, 1)) <> "" Then
                    ' Index 2 fixes the count at 1 whatever the dates, while column 5 still takes
                    ' Tend.Value.
                    DAY = 1
                    Grid1.Item(ROW, 5) = Tend.Value
                    Grid1.Item(ROW, 9) = DAY
                    Grid1.Item(ROW, 10) = Format(CDec(Grid1.Item(ROW, 8)) * CDec(Grid1.Item(ROW, 9)), "#,##.00")
                    Grid1.Item(ROW, 13) = Format((CDec(Grid1.Item(ROW, 10)) - CDec(Grid1.Item(ROW, 11))) - CDec(Grid1.Item(ROW, 12)), "#,##.00")
                    Grid1.Item(ROW, 14) = "CheckOut"
                End If
            Next

        End If

        ' Called only after every row is rewritten, so both see the new column values.
        CHANGE_PRICE()
        sum()

    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim X_ROW, ROW As Integer

        X_ROW = Grid1.Rows.Count - 1

        For ROW = 1 To X_ROW
            If CStr(Grid1.Item(ROW, 1)) <> "" Then

                ' Copies each filled row's column 13 balance into column 14, overwriting whatever
                ' column 14 held.
                Grid1.Item(ROW, 14) = Grid1.Item(ROW, 13)

            End If
        Next

        sum()

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click


        Dim X_ROW, ROW As Integer

        X_ROW = Grid1.Rows.Count - 1

        For ROW = 1 To X_ROW
            If CStr(Grid1.Item(ROW, 1)) <> "" Then

                ' Sets column 14 to zero on each filled row before sum runs.
                Grid1.Item(ROW, 14) = 0

            End If
        Next


        sum()

    End Sub

    Private Sub Tw_ampore_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tw_ampore.TextChanged

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Dim X_ROW, ROW As Integer

        X_ROW = Grid2.Rows.Count - 1

        For ROW = 1 To X_ROW
            If CStr(Grid2.Item(ROW, 1)) <> "" Then

                ' Same copy as for Grid1, but on Grid2 from column 10 into column 11.
                Grid2.Item(ROW, 11) = Grid2.Item(ROW, 10)

            End If
        Next

        sum()

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        Dim X_ROW, ROW As Integer

        X_ROW = Grid2.Rows.Count - 1

        For ROW = 1 To X_ROW
            If CStr(Grid2.Item(ROW, 1)) <> "" Then

                ' Sets Grid2 column 11 to zero on each filled row before sum runs.
                Grid2.Item(ROW, 11) = 0

            End If
        Next

        sum()

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonT1.Click
        ' These three buttons only set the index that resum branches on.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ButtonT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonT2.Click
        ComboBox1.SelectedIndex = 1
    End Sub

    Private Sub ButtonT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonT3.Click
        ComboBox1.SelectedIndex = 2
    End Sub

    Private Sub Grid1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.Click

    End Sub

    Private Sub Grid1_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.BeforeEdit

        ' Column 6 is compared as text, so only rows reading exactly "False" are restricted; on
        ' those, every edit is cancelled except in column 14.
        If Grid1.Item(e.Row, 6) = "False" Then
            If e.Col = 14 Then
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub Tcusperfix_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tcusperfix.KeyDown
        ' KeyData must equal Enter alone, so Enter held with Shift or Ctrl does not move focus;
        ' the chain runs Tcusperfix, TcusName, TCusName2, TcusSex, TCarID, Tc_tel.
        If e.KeyData = Keys.Enter Then
            TcusName.Focus()
        End If
    End Sub


    Private Sub Tcusperfix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tcusperfix.SelectedIndexChanged

    End Sub

    Private Sub TcusName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TcusName.KeyDown
        If e.KeyData = Keys.Enter Then
            TCusName2.Focus()
        End If
    End Sub

    Private Sub TCusName2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCusName2.KeyDown
        If e.KeyData = Keys.Enter Then
            TcusSex.Focus()
        End If
    End Sub

    Private Sub TcusSex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TcusSex.KeyDown
        If e.KeyData = Keys.Enter Then
            TCarID.Focus()
        End If
    End Sub

    Private Sub TCarID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCarID.KeyDown
        If e.KeyData = Keys.Enter Then
            Tc_tel.Focus()
        End If
    End Sub

    Private Sub NEXKEY(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tw.KeyDown, Tw_code.KeyDown, Tw_privince.KeyDown, Tw_tambon.KeyDown, Tw_ampore.KeyDown, Tw_road.KeyDown, Tw_fax.KeyDown, TwTax.KeyDown, Tw_no.KeyDown, Tw_moo.KeyDown, Tw_soi.KeyDown

        ' Tests KeyCode rather than KeyData, so Enter with a modifier held also advances, and the
        ' sent Tab follows the form's tab order.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Disabled before moving focus, so each enabling of the timer moves focus to TCusSearch
        ' once.
        Timer2.Enabled = False
        TCusSearch.Focus()

    End Sub

    Private Sub Tdebt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdebt.TextChanged

    End Sub
End Class
