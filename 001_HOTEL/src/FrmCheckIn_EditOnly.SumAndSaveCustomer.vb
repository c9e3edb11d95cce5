' Keeps the running totals of the check-in edit form and adds a new customer record. Grid1 feeds
' the room totals and Grid2 the product totals. The two delete buttons each remove the selected
' row, append a blank row, renumber the rows that are left and then call sum. Leaving Tdebt also
' calls sum, so the labels follow every one of these edits. SAVE_CUST works out the next customer
' code from the custom table, inserts a row built from the form's text boxes and returns that
' code.
Imports HOTEL.Module1
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Recomputes every total from both grids, so it must run again after any row is removed or
    ''' Tdebt changes. Totals are shown in "#,##0" format, so fractions are rounded to whole units
    ''' and a zero total shows as 0.
    ''' </summary>
    Sub sum()

        ' A blank or non-numeric Tdebt is reset to 0 here, so the CDec on it at the end of the
        ' method gets a number; for example "abc" becomes 0.
        If Tdebt.Text = "" Then Tdebt.Text = 0
        If IsNumeric(Tdebt.Text) = False Then Tdebt.Text = 0

        Dim Troom As Decimal = 0
        Dim Tpro As Decimal = 0
        Dim Tpayed As Decimal = 0
        Dim TTdebt As Decimal = 0
        Dim TTcash As Decimal = 0
        Dim TCW_MD As Decimal = 0
        ' Grid1 columns used are 10 for the room amount, 12 for paid, 13 for debt, 14 for cash and
        ' 7 for the deposit.
        For i1 As Integer = 1 To Grid1.Rows.Count - 1  'Start at row 1, but "0" is top
            ' Rows whose column 1 is blank are skipped, so the blank rows the delete buttons
            ' append add nothing; a counted row with a non-numeric amount makes CDec throw.
            If CStr(Grid1.Item(i1, 1)) = "" Then
            Else
                Troom += CDec(Grid1.Item(i1, 10))
                Tpayed += CDec(Grid1.Item(i1, 12))
                TTdebt += CDec(Grid1.Item(i1, 13))
                TTcash += CDec(Grid1.Item(i1, 14))
                TCW_MD += CDec(Grid1.Item(i1, 7))
            End If
        Next
        ' Grid2 keeps its amounts four columns further left: 8 for the product amount, then 9, 10
        ' and 11 for paid, debt and cash, which go into the same totals as Grid1.
        For j1 As Integer = 1 To Grid2.Rows.Count - 1  'Start at row 1, but "0" is top
            If CStr(Grid2.Item(j1, 1)) = "" Then
            Else
                Tpro += CDec(Grid2.Item(j1, 8))
                Tpayed += CDec(Grid2.Item(j1, 9))
                TTdebt += CDec(Grid2.Item(j1, 10))
                TTcash += CDec(Grid2.Item(j1, 11))
            End If
        Next
        LabelTroom.Text = Format(Troom, "#,##0")
        LabelTpro.Text = Format(Tpro, "#,##0")
        Labelroompro.Text = Format(Troom + Tpro, "#,##0")
        LabelPayed.Text = Format(Tpayed, "#,##0")
        LabelDebt.Text = Format(TTdebt, "#,##0")
        Tมัดจำ.Text = Format(TCW_MD, "#,##0")
        ' Adds the deposit to the room and product totals.
        Troomมัดจำ.Text = Format(TCW_MD + Troom + Tpro, "#,##0")
        ' Cash from both grids minus Tdebt; for example cash of 5,000 and 1,500 with Tdebt 500
        ' shows "6,000".
        Tcash.Text = Format(TTcash - CDec(Me.Tdebt.Text), "#,##0")


    End Sub
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            ' After the selected row is removed, AddItem appends a new row at the end, so the grid
            ' keeps its row count.
            Grid2.RemoveItem(Grid2.RowSel)
            Grid2.AddItem(1)
            Dim lastRow As Integer = 0
            ' Renumbering stops at the first row with a blank column 1; for example rows 1, 2, 3
            ' with row 2 removed become 1, 2.
            For k As Integer = 1 To Grid2.Rows.Count - 1
                If CStr(Grid2(k, 1)) = "" Then
                    Exit For
                Else
                    Grid2(k, 1) = k
                    lastRow = k
                End If


            Next
            ' Totals are recomputed only after renumbering; if anything here throws, including
            ' CDec inside sum, the message is shown and the grid stays as it was left.
            sum()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            ' Does the same for Grid1 as Button9 does for Grid2, and also tracks the last numbered
            ' row.
            Grid1.RemoveItem(Grid1.RowSel)
            Grid1.AddItem(1)
            Dim lastRow As Integer = 0
            For k As Integer = 1 To Grid1.Rows.Count - 1
                If CStr(Grid1(k, 1)) = "" Then
                    Exit For
                Else
                    Grid1(k, 1) = k
                    lastRow = k
                End If


            Next
            ' lastRow stays 0 only when no numbered room row is left, so the stay dates become
            ' editable again.
            If lastRow = 0 Then
                Tstart.Enabled = True
                Tend.Enabled = True
            End If

            sum()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Leaving Tdebt recomputes the totals, which also resets a blank or non-numeric value to 0;
    ''' sum is not wrapped in a Try here.
    ''' </summary>
    Private Sub Tdebt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdebt.LostFocus
        sum()
    End Sub
    Public Function SAVE_CUST() As String
        SAVE_CUST = ""
        ' Rows come back with the highest cusID first, so only the top row is needed to work out
        ' the next code.
        Dim r5 As DataSet = connect("SELECT * FROM custom ORDER BY cusID DESC")
        If r5.Tables(0).Rows.Count = 0 Then
            ' An empty table gives "C00-00001".
            SAVE_CUST = "C00-" & Format(1, "00000")
        Else
            ' Otherwise the top cusID plus one is padded to five digits; for example 41 gives
            ' "C00-00042".
            SAVE_CUST = "C00-" & Format(r5.Tables(0).Rows(0)("cusID") + 1, "00000")
        End If
        ' r7 is written unquoted into the cusID column, while the formatted code goes into cus_no.
        Dim r7 As Object = get_id("bok0", "cusID")




        ' The values must follow the column list one for one. Each text box passes through SqlText
        ' and is wrapped in single quotes, c_date takes today's date as text, and cus_group is
        ' always the fixed literal at the end.
        connect("INSERT INTO custom(" + _
                         "cusID , cus_no, " & _
                         "cus_name, " & _
                         "cus_name2, " & _
                         "cus_type, " & _
                         "cus_Email, " & _
                         "c_no, " & _
                         "c_moo, " & _
                         "c_soi, " & _
                         "c_road, " & _
                         "c_tambon, " & _
                         "c_ampore, " & _
                         "c_privince, " & _
                         "c_code, " & _
                         "c_tel, " & _
                         "c_fax, " & _
                         "w_name, w_no, " & _
                         "w_moo, " & _
                         "w_soi, " & _
                         "w_road, " & _
                         "w_tambon, " & _
                         "w_ampore, " & _
                         "w_privince, " & _
                         "w_code, " & _
                         "w_tel, " & _
                         "w_fax, " & _
                         "c_date, " & _
                         "cus_main, " & _
                         "cus_name_mr, " & _
                         "cus_sex, " & _
                         "cus_idcard, " & _
                         "cus_count, " & _
                         "cus_tax, " & _
                         "cus_group) VALUES(" & _
                         r7 & ", " & _
                         "'" & SAVE_CUST & "', " & _
                         "'" & SqlText(Me.TcusName.Text) & "', " & _
                         "'" & SqlText(Me.TCusName2.Text) & "', " & _
                         "'" & SqlText(Me.TCusType.Text) & "', " & _
                         "'" & SqlText(Me.TCusEmail.Text) & "', " & _
                         "'" & SqlText(Me.Tc_no.Text) & "', " & _
                         "'" & SqlText(Me.Tc_moo.Text) & "', " & _
                         "'" & SqlText(Me.Tc_soi.Text) & "', " & _
                         "'" & SqlText(Me.Tc_road.Text) & "', " & _
                         "'" & SqlText(Me.Tc_tambon.Text) & "', " & _
                         "'" & SqlText(Me.Tc_ampore.Text) & "', " & _
                         "'" & SqlText(Me.Tc_province.Text) & "', " & _
                         "'" & SqlText(Me.Tc_code.Text) & "', " & _
                         "'" & SqlText(Me.Tc_tel.Text) & "', " & _
                         "'" & SqlText(Me.Tc_fax.Text) & "', " & _
                         "'" & SqlText(Me.Tw.Text) & "', " & _
                         "'" & SqlText(Me.Tw_no.Text) & "', " & _
                         "'" & SqlText(Me.Tw_moo.Text) & "', " & _
                         "'" & SqlText(Me.Tw_soi.Text) & "', " & _
                         "'" & SqlText(Me.Tw_road.Text) & "', " & _
                         "'" & SqlText(Me.Tw_tambon.Text) & "', " & _
                         "'" & SqlText(Me.Tw_ampore.Text) & "', " & _
                         "'" & SqlText(Me.Tw_privince.Text) & "', " & _
                         "'" & SqlText(Me.Tw_code.Text) & "', " & _
                         "'" & SqlText(Me.Tw_tel.Text) & "', " & _
                         "'" & SqlText(Me.Tw_fax.Text) & "', " & _
                         "'" & Date.Now.Date & "', " & _
                         "'" & SqlText(Me.TCusTypeMain.Text) & "', " & _
                         "'" & SqlText(Me.Tcusperfix.Text) & "', " & _
                         "'" & SqlText(Me.TcusSex.Text) & "', " & _
                         "'" & SqlText(Me.TcusCardID.Text) & "', " & _
                         "'" & SqlText(Me.Tcontry.Text) & "', " & _
                         "'" & SqlText(Me.TwTax.Text) & "', " & _
                         "'" & "ลูกค้าทั่วไป" & "') ")
    End Function
End Class
