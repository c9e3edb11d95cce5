' Recalculates each room row's end time, unit count, amount and balance in Grid1 and moves
' keyboard focus through the guest entry fields. The billing mode is ComboBox1's index (0, 1 or
' 2). The ButtonT toggles only set that index, and its change handler syncs the toggles and calls
' resum. resum rewrites every filled Grid1 row, clears column 14, then calls CHANGE_PRICE before
' sum. Other handlers copy into or zero Grid1 column 14 and Grid2 column 11, then call sum so
' totals follow.
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Keeps the three ButtonT toggles mutually exclusive to match the index. Mode 2 sets column
    ''' 5's width to 0, which hides it, and the other modes restore it to 100. Every branch ends in
    ''' resum, so picking a mode always reprices the rows.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            Grid1.Cols(9).Caption = ""
            Grid1.Cols(5).Width = 100
            ButtonT1.Checked = True
            ButtonT2.Checked = False
            ButtonT3.Checked = False
            resum()

        ElseIf ComboBox1.SelectedIndex = 1 Then
            Grid1.Cols(9).Caption = ""
            Grid1.Cols(5).Width = 100
            ButtonT1.Checked = False
            ButtonT2.Checked = True
            ButtonT3.Checked = False
            resum()
        Else
            Grid1.Cols(9).Caption = ""
            Grid1.Cols(5).Width = 0
            ButtonT1.Checked = False
            ButtonT2.Checked = False
            ButtonT3.Checked = True
            resum()
        End If

    End Sub
    Public Sub resum()

        Dim dat As Integer = 0
        If ComboBox1.SelectedIndex = 0 Then
            ' Starts at row 1, so row 0 is never touched. Rows with an empty column 1 are skipped
            ' in every mode.
            For i1 = 1 To Grid1.Rows.Count - 1
                If Grid1(i1, 1) <> "" Then
                    ' Mode 0 overwrites every row's column 5 with the single Tend value, so each
                    ' row's stay length depends only on its own column 4 start.
                    Grid1(i1, 5) = Tend.Value
                    ' Uses the .Date parts, so time of day is ignored. For example, a start on the
                    ' 1st and an end on the 3rd gives 2.
                    dat = DateDiff(DateInterval.Day, CDate(Grid1(i1, 4)).Date, CDate(Grid1(i1, 5)).Date)
                    ' A same-day stay is charged as 1, never 0.
                    If CDate(CDate(Grid1(i1, 4))).Date = CDate(CDate(Grid1(i1, 5))).Date Then
                        dat = 1
                    ElseIf CDate(CDate(Grid1(i1, 4))).Date <> CDate(CDate(Grid1(i1, 5))).Date Then

                        ' Adds one extra day when the converted column 4 value lies between 0 and
                        ' CHK_IN_Before inclusive. A 2-day stay would then become 3.
                        If CDec(Format(Grid1(i1, 4), "")) >= 0 And CDec(Format(Grid1(i1, 4), "")) <= CHK_IN_Before Then

                            dat = dat + 1
                        End If
                    End If
                    Grid1(i1, 9) = dat
                    ' Amount equals rate times units, for example 500 × 2 = 1000. Column 13 then
                    ' takes away columns 11 and 12, for example 1000 − 200 − 0 = 800.
                    Grid1(i1, 10) = Format(CDec(Grid1(i1, 8)) * CDec(Grid1(i1, 9)), "")

                    Grid1(i1, 13) = Format(CDec(Grid1(i1, 10)) - CDec(Grid1(i1, 11)) - CDec(Grid1(i1, 12)), "")
                    ' Any earlier column 14 entry is cleared whenever units are recalculated, so
                    ' it must be entered again afterwards.
                    Grid1(i1, 14) = ""
                End If
            Next
        ElseIf ComboBox1.SelectedIndex = 1 Then
            For i1 = 1 To Grid1.Rows.Count - 1
                If Grid1(i1, 1) <> "" Then
                    ' Mode 1 ignores Tend. Every row gets the same unit count from
                    ' รายชั่วโมงขั้นต่ำ, and its end becomes start plus that many hours. With 3, a
                    ' 14:00 start gives 17:00.
                    dat = Convert.ToInt32(รายชั่วโมงขั้นต่ำ)

                    Dim Dtss As DateTime = Grid1(i1, 4)
                    Grid1(i1, 5) = Dtss.AddHours(dat)
                    Grid1(i1, 9) = dat
                    Grid1(i1, 10) = Format(CDec(Grid1(i1, 8)) * CDec(Grid1(i1, 9)), "")

                    Grid1(i1, 13) = Format(CDec(Grid1(i1, 10)) - CDec(Grid1(i1, 11)) - CDec(Grid1(i1, 12)), "")
                    Grid1(i1, 14) = ""
                End If

            Next
        ElseIf ComboBox1.SelectedIndex = 2 Then
            For i1 = 1 To Grid1.Rows.Count - 1
                If Grid1(i1, 1) <> "" Then
                    ' Mode 2 charges a flat single unit per row, whatever the dates are.
                    dat = 1
                    Grid1(i1, 5) = Tend.Value
                    Grid1(i1, 9) = dat
                    Grid1(i1, 10) = Format(CDec(Grid1(i1, 8)) * CDec(Grid1(i1, 9)), "")
                    Grid1(i1, 13) = Format(CDec(Grid1(i1, 10)) - CDec(Grid1(i1, 11)) - CDec(Grid1(i1, 12)), "")
                    Grid1(i1, 14) = ""
                End If

            Next
        End If
        ' Runs only after every row has been rewritten, and CHANGE_PRICE runs before sum.
        CHANGE_PRICE()
        sum()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs)
        Dim i1 As Integer
        For i1 = 1 To Grid1.Rows.Count - 1
            If Grid1(i1, 1) <> "" Then

                ' Copies each filled row's column 13 balance into column 14, then recomputes
                ' totals.
                Grid1(i1, 14) = Grid1(i1, 13)
            End If

        Next
        sum()
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs)
        Dim i1 As Integer
        For i1 = 1 To Grid1.Rows.Count - 1
            If Grid1(i1, 1) <> "" Then

                ' Sets column 14 back to zero on every filled row.
                Grid1(i1, 14) = 0
            End If

        Next
        sum()
    End Sub

    Private Sub Tw_ampore_TextChanged(sender As Object, e As EventArgs) Handles Tw_ampore.TextChanged
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs)
        Dim i1 As Integer
        For i1 = 1 To Grid2.Rows.Count - 1
            If Grid2(i1, 1) <> "" Then

                ' The same copy as Button13, but on Grid2, from column 10 into column 11.
                Grid2(i1, 11) = Grid2(i1, 10)
            End If

        Next
        sum()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs)
        Dim i1 As Integer
        For i1 = 1 To Grid2.Rows.Count - 1
            If Grid2(i1, 1) <> "" Then

                Grid2(i1, 11) = 0
            End If

        Next
        sum()
    End Sub


    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonT1_Click(sender As Object, e As EventArgs) Handles ButtonT1.Click

        ' Setting the index raises ComboBox1_SelectedIndexChanged, which does the recalculation.
        ' If the index is already 0, WinForms raises no event and nothing is recomputed.
        ComboBox1.SelectedIndex = 0


    End Sub

    Private Sub ButtonT2_Click(sender As Object, e As EventArgs) Handles ButtonT2.Click

        ComboBox1.SelectedIndex = 1


    End Sub

    Private Sub ButtonT3_Click(sender As Object, e As EventArgs) Handles ButtonT3.Click

        ComboBox1.SelectedIndex = 2
    End Sub

    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click

    End Sub

    Private Sub Grid1_BeforeEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid1.BeforeEdit

    End Sub

    Private Sub Tcusperfix_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tcusperfix.KeyDown


        ' Enter moves focus along a fixed chain: Tcusperfix, TcusName, TCusName2, TcusSex, TCarID,
        ' Tc_tel.
        If e.KeyData = Keys.Return Then
            TcusName.Focus()

        End If
    End Sub

    Private Sub Tcusperfix_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tcusperfix.SelectedIndexChanged


    End Sub

    Private Sub TcusName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TcusName.KeyDown


        If e.KeyData = Keys.Return Then

            TCusName2.Focus()

        End If
    End Sub

    Private Sub TCusName2_KeyDown(sender As Object, e As KeyEventArgs) Handles TCusName2.KeyDown
        If e.KeyData = Keys.Return Then
            TcusSex.Focus()
        End If
    End Sub

    Private Sub TcusSex_KeyDown(sender As Object, e As KeyEventArgs) Handles TcusSex.KeyDown
        If e.KeyData = Keys.Return Then
            TCarID.Focus()
        End If
    End Sub
    Private Sub TCarID_KeyDown(sender As Object, e As KeyEventArgs) Handles TCarID.KeyDown
        If e.KeyData = Keys.Return Then
            Tc_tel.Focus()

        End If
    End Sub
    Private Sub NEXKEY(sender As Object, e As KeyEventArgs) Handles Tw_ampore.KeyDown, Tw_tambon.KeyDown, Tw_code.KeyDown, Tw_road.KeyDown, Tw_privince.KeyDown, Tw.KeyDown, Tw_soi.KeyDown, Tw_moo.KeyDown, Tw_no.KeyDown, Tw_fax.KeyDown, TwTax.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' For the address and tax fields, Enter follows the form's tab order instead of a
            ' hard-coded next control.
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick



        ' Disabling first makes this a one-shot tick that moves focus to TCusSearch only once.
        Timer2.Enabled = False
        TCusSearch.Focus()
    End Sub

    Private Sub Tdebt_TextChanged(sender As Object, e As EventArgs) Handles Tdebt.TextChanged

    End Sub
End Class
