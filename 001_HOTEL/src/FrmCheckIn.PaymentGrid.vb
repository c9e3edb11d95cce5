' Keeps the check-in form's payment totals in step with two grids: Grid1 holds room rows and Grid2
' holds extra-charge rows. Button5 looks up the room number chosen in FormSearchPro and finds the
' promotion discount for the customer type. For a metered room it also asks FormSETelec for meter
' readings, then fills a Grid2 row. Edits to Grid2 and the delete buttons keep the rows
' consistent, and each path ends in sum, which totals both grids into the labels and then calls
' Refresh_Dep_auto_total. A row counts as filled when column 1 is nonblank.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

   Private Sub Grid2_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid2.StartEdit

        ' Column 11 is the cash taken for the row. Starting to edit it while it is zero on a row
        ' that has a room prefills it with the row's outstanding amount from column 10, so the
        ' full debt is paid unless the user types otherwise.
        If e.Col = 11 Then
            If CStr(Grid2.Item(e.Row, 2)) <> "" AndAlso CDec(Grid2.Item(e.Row, 11)) = 0 Then
                Grid2.Item(e.Row, 11) = Grid2.Item(e.Row, 10)
                Call sum()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Lists the column 2 value of each Grid1 row in TselectRoom, starting at row 1. It stops at
    ''' the first row whose column 1 is blank, so rows after a gap are never offered.
    ''' </summary>
    Public Sub AddItemInCombobox()

        TselectRoom.Items.Clear()

        For i As Integer = 1 To Grid1.Rows.Count - 1
            If CStr(Grid1.Item(i, 1)) = "" Then Exit Sub
            TselectRoom.Items.Add(Grid1.Item(i, 2))

        Next

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If TselectRoom.Text = "" Then
            MessageBox.Show("Please select a room.")
            Exit Sub
        End If

        ' The dialog returns its choice through SelectNO, and a blank SelectNO means nothing was
        ' chosen, so no row is added.
        FormSearchPro.ShowDialog()


        If FormSearchPro.SelectNO <> "" Then

            Dim Da1 As DataSet = connect("select RoomTypeID,Price,Pic,PromotionID,CusType from Room where RoomNO='" & Replace(CStr(FormSearchPro.SelectNO), "'", "''") & "'")

            If Da1.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Not found: " & FormSearchPro.SelectNO)
                Exit Sub
            End If

            Dim oPromotion As Decimal = 0

            ' Finds the discount of the room's promotion for the current customer type. When
            ' nothing matches, oPromotion stays 0 and the row is added with a zero price.
            Dim Da2 As DataSet = connect("SELECT  * FROM CUSTYPE_GROUPROOM_ROOMTYPE INNER JOIN PROMOTION ON CUSTYPE_GROUPROOM_ROOMTYPE.CusTypeGrID = PROMOTION.CusTypeGrID INNER JOIN TBLROOMTYPE ON CUSTYPE_GROUPROOM_ROOMTYPE.RoomTypeID = TBLROOMTYPE.RoomTypeID  where PROMOTION.PromotionID = " & Da1.Tables(0).Rows(0)("PromotionID") & " and CusTypeName='" & Replace(TCusType.Text, "'", "''") & "'")

            If Da2.Tables(0).Rows.Count = 0 Then
            Else
                oPromotion = Da2.Tables(0).Rows(0)("Discount")
            End If

            Dim oText As String = ""
            Dim oPro As Decimal = 1
            ' A nonzero Pic marks a metered charge. Its quantity is the end reading minus the
            ' start reading, so readings 1200 and 1250 give 50. Cancelling the dialog adds no row,
            ' and other rooms keep a quantity of 1.
            If Da1.Tables(0).Rows(0)("Pic") <> 0 Then
                FormSETelec.ShowDialog()
                If Not FormSETelec.isOK Then
                    Exit Sub
                End If
                oPro = CDec(FormSETelec.TextBox2.Text) - CDec(FormSETelec.TextBox1.Text)

                oText = "ไฟฟ้า " & FormSETelec.TextBox1.Text & "-" & FormSETelec.TextBox2.Text & ")"
            End If



            ' Reuses the first Grid2 row whose column 1 is blank, scanning from row 0. A new row
            ' is appended only when every row is filled.
            Dim I As Integer = -1
            For i1 As Integer = 0 To Grid2.Rows.Count - 1
                If CStr(Grid2.Item(i1, 1)) = "" Then
                    I = i1
                    Exit For
                End If
            Next
            If I = -1 Then
                Grid2.AddItem(1)
                I = Grid2.Rows.Count - 1
            End If

            ' Column 1 holds the row's own index, which serves as its sequence number and marks
            ' the row as filled.
            Grid2.Item(I, 1) = I
            Grid2.Item(I, 2) = TselectRoom.Text
            Grid2.Item(I, 3) = Date.Now

            Grid2.Item(I, 4) = Da1.Tables(0).Rows(0)("RoomTypeID") & oText

            Grid2.Item(I, 5) = Da1.Tables(0).Rows(0)("Price")
            Grid2.Item(I, 6) = oPro
            ' The discount serves as the unit price. For 50 units at 4, column 8 holds the total
            ' of 200 and column 10 holds a debt of 200, while paid, cash and column 14 start at 0.
            Grid2.Item(I, 7) = Format(oPromotion, "#,###,###,##0")
            Grid2.Item(I, 8) = Format(oPromotion * oPro, "#,###,###,##0")
            Grid2.Item(I, 9) = "0"
            Grid2.Item(I, 10) = Format(oPromotion * oPro, "#,###,###,##0")
            Grid2.Item(I, 11) = "0"
            Grid2.Item(I, 12) = ""
            Grid2.Item(I, 13) = Da1.Tables(0).Rows(0)("PromotionID")
            Grid2.Item(I, 14) = "0"
            Call sum()
        End If
    End Sub


    Private Sub Grid2_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles Grid2.AfterEdit

        ' Values typed into a row with no room in column 2 are cleared, so only real rows carry
        ' amounts.
        If CStr(Grid2.Item(e.Row, 2)) = "" Then
            Grid2.Item(e.Row, e.Col) = ""
        Else

            ' After a quantity or price edit, each blank or non-numeric value becomes 0. The total
            ' is then quantity times price, and the debt is the total minus paid minus column 14.
            ' Cash resets to 0 and is prefilled again the next time it is edited.
            If e.Col = 6 Or e.Col = 7 Then

                If CStr(Grid2.Item(e.Row, 6)) = "" Then
                    Grid2.Item(e.Row, 6) = "0"
                End If

                If Not IsNumeric(Grid2.Item(e.Row, 6)) Then
                    Grid2.Item(e.Row, 6) = "0"
                End If

                If CStr(Grid2.Item(e.Row, 7)) = "" Then
                    Grid2.Item(e.Row, 7) = "0"
                End If

                If Not IsNumeric(Grid2.Item(e.Row, 7)) Then
                    Grid2.Item(e.Row, 7) = "0"
                End If

                Grid2.Item(e.Row, 8) = Format(CDec(Grid2.Item(e.Row, 6)) * CDec(Grid2.Item(e.Row, 7)), "#,###,###,##0")
                Grid2.Item(e.Row, 10) = Format(CDec(Grid2.Item(e.Row, 8) - CDec(Grid2.Item(e.Row, 9)) - CDec(Grid2.Item(e.Row, 14))), "#,###,###,##0")
                Grid2.Item(e.Row, 11) = "0"
                Call sum()

            End If

            ' Editing only the cash column needs no row recalculation, just a valid number and
            ' fresh totals.
            If e.Col = 11 Then

                If CStr(Grid2.Item(e.Row, 11)) = "" Then
                    Grid2.Item(e.Row, 11) = "0"
                End If

                If Not IsNumeric(Grid2.Item(e.Row, 11)) Then
                    Grid2.Item(e.Row, 11) = "0"
                End If

                Call sum()

            End If

        End If

    End Sub
    Public Sub sum()

        ' Tdebt is forced to a number because it goes through CDec below.
        If Tdebt.Text = "" Then
            Tdebt.Text = "0"
        End If

        If Not IsNumeric(Tdebt.Text) Then
            Tdebt.Text = "0"
        End If


        Dim RoomTotal As Decimal = 0
        Dim profTotal As Decimal = 0
        Dim payed As Decimal = 0
        Dim Debt As Decimal = 0
        Dim cash As Decimal = 0
        Dim moneyDpt As Decimal = 0

        ' Row 0 is skipped in both loops. Grid1 supplies the room total (10), paid (12), debt
        ' (13), cash (14) and deposit (7), and Grid2 supplies its total (8), paid (9), debt (10)
        ' and cash (11).
        For i1 As Integer = 1 To Grid1.Rows.Count - 1

            If CStr(Grid1.Item(i1, 1)) <> "" Then
                RoomTotal += CDec(Grid1.Item(i1, 10))
                payed += CDec(Grid1.Item(i1, 12))
                Debt += CDec(Grid1.Item(i1, 13))
                cash += CDec(Grid1.Item(i1, 14))
                moneyDpt += CDec(Grid1.Item(i1, 7))
            End If

        Next

        For i1 As Integer = 1 To Grid2.Rows.Count - 1
            If CStr(Grid2.Item(i1, 1)) <> "" Then
                profTotal += CDec(Grid2.Item(i1, 8))
                payed += CDec(Grid2.Item(i1, 9))
                Debt += CDec(Grid2.Item(i1, 10))
                cash += CDec(Grid2.Item(i1, 11))
            End If
        Next

        ' The format rounds to whole numbers with thousands separators, so 1234.6 shows as 1,235.
        LabelTroom.Text = Format(RoomTotal, "#,###,###,##0")
        LabelTpro.Text = Format(profTotal, "#,###,###,##0")
        Labelroompro.Text = Format(RoomTotal + profTotal, "#,###,###,##0")
        LabelPayed.Text = Format(payed, "#,###,###,##0")
        LabelDebt.Text = Format(Debt, "#,###,###,##0")
        Tมัดจำ.Text = Format(moneyDpt, "#,###,###,##0")

        Troomมัดจำ.Text = Format(moneyDpt + RoomTotal + profTotal, "#,###,###,##0")

        Tpay.Text = Format(cash, "#,###,###,##0")
        ' Shows cash less the amount in Tdebt, so cash 1,500 and Tdebt 200 show 1,300.
        Tcash.Text = Format(cash - CDec(Tdebt.Text), "#,###,###,##0")

        Refresh_Dep_auto_total()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Try
            ' Removes the selected row and appends a blank one, which keeps the row count fixed.
            ' Column 1 is then renumbered up to the first blank row. Any error is shown rather
            ' than raised.
            Grid2.RemoveItem(Grid2.RowSel)
            Grid2.AddItem(1)
            Dim lastRow = 0
            For i As Integer = 1 To Grid2.Rows.Count - 1
                If CStr(Grid2.Item(i, 1)) = "" Then Exit For
                Grid2.Item(i, 1) = i
                lastRow = i
            Next
            Call sum()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Try

            ' Same removal and renumbering for the room grid.
            Grid1.RemoveItem(Grid1.RowSel)
            Grid1.AddItem(1)
            Dim lastRow = 0
            For i As Integer = 1 To Grid1.Rows.Count - 1
                If CStr(Grid1.Item(i, 1)) = "" Then Exit For
                Grid1.Item(i, 1) = i
                lastRow = i
            Next
            ' lastRow stays 0 only when no room rows remain, so the stay dates become editable again.
            If lastRow = 0 Then
                Tstart.Enabled = True
                Tend.Enabled = True
            End If
            Call sum()
            Refresh_Dep_auto_total()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub Tdebt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdebt.KeyDown

        ' Enter moves focus to Tnote, which triggers LostFocus and so a fresh total.
        If e.KeyData = Keys.Enter Then

            Tnote.Focus()

        End If

    End Sub

    Private Sub Tdebt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdebt.LostFocus

        ' Leaving Tdebt recomputes totals so Tcash reflects the new amount.
        sum()

    End Sub
End Class
