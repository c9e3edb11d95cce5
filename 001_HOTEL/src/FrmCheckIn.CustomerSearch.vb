' Looks up a customer for the check-in form, fills the form from the chosen record and spreads an
' amount across the rows of two grids. Focusing or typing in TCusSearch shows PanelCust and
' refreshes the list through listcust. Double-clicking an entry loads that customer and runs
' ปรับระดับลูกค้า, which may change TCusType. It then calls Refresh_Dep_auto with 0. Both
' Refresh_Dep_auto methods use the same grid columns: in Grid1, column 11 is the allocated amount
' and column 13 is column 10 minus column 11 minus column 12. Grid2 does the same with columns 14,
' 10, 8 and 9, and POver shows what is left of Tover.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Takes the first subitem of the selected entry as the c_no key and doubles any quote for the
    ''' SQL text. Nothing changes if no entry is selected or no customer row matches.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim dsc As DataSet = connect("select * from Tb_customer where c_no='" & ListView1.SelectedItems(0).SubItems(0).Text.Replace("'", "''") & "' ")
        If dsc.Tables(0).Rows.Count = 0 Then Exit Sub
        TCusSearch.Text = ""
        TCusID.Text = dsc.Tables(0).Rows(0)("C_ID")
        TcusName.Text = dsc.Tables(0).Rows(0)("c_name")
        TCusName2.Text = dsc.Tables(0).Rows(0)("c_blood1")
        TCusTypeMain.Text = dsc.Tables(0).Rows(0)("c_mainlevel")
        TCusType.Text = dsc.Tables(0).Rows(0)("C_class")
        TCusEmail.Text = dsc.Tables(0).Rows(0)("c_email1")
        Tcusperfix.Text = dsc.Tables(0).Rows(0)("perfix").ToString
        TcusSex.Text = dsc.Tables(0).Rows(0)("sex").ToString
        TcusCardID.Text = dsc.Tables(0).Rows(0)("CardID").ToString
        Tc_no.Text = dsc.Tables(0).Rows(0)("c_no1")
        Tc_moo.Text = dsc.Tables(0).Rows(0)("c_address2")
        Tc_soi.Text = dsc.Tables(0).Rows(0)("c_address1")
        Tc_road.Text = dsc.Tables(0).Rows(0)("c_address3")
        Tc_tambon.Text = dsc.Tables(0).Rows(0)("c_address5")
        Tc_ampore.Text = dsc.Tables(0).Rows(0)("c_address4")
        Tc_province.Text = dsc.Tables(0).Rows(0)("c_address6")
        Tc_code.Text = dsc.Tables(0).Rows(0)("c_address7")
        Tc_tel.Text = dsc.Tables(0).Rows(0)("c_phone")
        ' Writing TCusSearch raises its TextChanged handler, so listcust runs again with the phone
        ' number as its text.
        TCusSearch.Text = dsc.Tables(0).Rows(0)("c_phone")
        Tc_fax.Text = dsc.Tables(0).Rows(0)("c_cellupon1")
        Tw.Text = dsc.Tables(0).Rows(0)("compannyName")
        Tw_no.Text = dsc.Tables(0).Rows(0)("c_no")
        Tw_moo.Text = dsc.Tables(0).Rows(0)("c_name1")
        Tw_soi.Text = dsc.Tables(0).Rows(0)("c_blood")
        Tw_road.Text = dsc.Tables(0).Rows(0)("c_nationality")
        Tw_tambon.Text = dsc.Tables(0).Rows(0)("c_passport")
        Tw_ampore.Text = dsc.Tables(0).Rows(0)("c_visa")
        Tw_privince.Text = dsc.Tables(0).Rows(0)("c_social")
        Tw_code.Text = dsc.Tables(0).Rows(0)("c_country")
        Tw_tel.Text = dsc.Tables(0).Rows(0)("c_mobieno")
        Tw_fax.Text = dsc.Tables(0).Rows(0)("comfax")

        TwTax.Text = dsc.Tables(0).Rows(0)("comtax").ToString
        Tover.Text = dsc.Tables(0).Rows(0)("companyemail")
        Tcontry.Text = dsc.Tables(0).Rows(0)("RoomNo").ToString
        ปรับระดับลูกค้า()
        RefreshScan()
        PanelCust.Visible = False
        Me.Button3.Focus()
        ' Passing 0 skips the prompt and allocates nothing. Both grids are reset to no allocation,
        ' and POver shows 0 when Tover is positive.
        Refresh_Dep_auto(0)


    End Sub


    ''' <summary>
    ''' The default -9989989 is a sentinel meaning "ask the user". Any other value, including 0, is
    ''' used directly as the amount to spread.
    ''' </summary>
    Sub Refresh_Dep_auto(Optional ByVal pay_price As Decimal = -9989989)
        Dim t As Object = ""
        If pay_price = -9989989 Then
            ' The prompt is prefilled with the Tover amount. An empty reply, as from Cancel,
            ' leaves the grids unchanged, and a non-numeric reply shows an error and also changes
            ' nothing.
            t = InputBox("ระบุจำนวนเงิน หักจากประกัน", "หักจากประกัน ดาวน์", CStr(CDec(Tover.Text)))
            If t = "" Then Exit Sub
            If IsNumeric(t) = False Then
                MessageBox.Show("ไม่มีเลโผล่", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Else
            t = pay_price
        End If

        Dim st1 As Decimal = CDec(t)
        Dim i As Integer

        ' The clearing pass zeroes every allocation and resets column 13 to the full amount owed.
        ' Rows with an empty column 1 are ignored, and row 0 is never touched because the loops
        ' start at 1.
        For i = 1 To Grid1.Rows.Count - 1
            If Grid1.Item(i, 1) = "" Then

            Else
                Grid1.Item(i, 11) = 0
                Grid1.Item(i, 13) = CDec(Grid1.Item(i, 10)) - CDec(Grid1.Item(i, 12))
            End If
        Next

        ' Spreads st1 over the rows from top to bottom. For example, with st1 = 1000 and rows
        ' owing 600 and 700, row one gets 600 and its balance is 0, then row two gets 400 and its
        ' balance is 300, leaving st1 at 0.
        For i = 1 To Grid1.Rows.Count - 1
            If Grid1.Item(i, 1) = "" Then

            Else
                Dim rowover As Decimal = 0
                If st1 > 0 Then
                    ' The amount still owed is column 10 minus column 12. A negative amount skips
                    ' the row, so its column 11 stays 0 and column 13 keeps the clearing-pass value.
                    Dim Dowp As Decimal = CDec(Grid1.Item(i, 10)) - CDec(Grid1.Item(i, 12))
                    If Dowp < 0 Then
                        GoTo break
                    End If

                    ' The equal and greater cases both hand over all of st1, so each row receives
                    ' the smaller of what it owes and what remains.
                    If Dowp = st1 Then
                        rowover = st1
                        st1 = 0
                    ElseIf Dowp > st1 Then
                        rowover = st1
                        st1 = 0
                    ElseIf Dowp < st1 Then
                        rowover = Dowp
                        st1 = st1 - Dowp
                    End If

                    ' Once st1 reaches 0, later rows keep the 0 from the clearing pass and their
                    ' column 13 keeps the full amount owed set there.
                    Grid1.Item(i, 11) = rowover
                    Grid1.Item(i, 13) = (CDec(Grid1.Item(i, 10)) - rowover) - CDec(Grid1.Item(i, 12))
                End If
            End If
break:
        Next

        ' Grid2 gets only what Grid1 left over in st1. Its columns 8 and 9 play the roles of
        ' Grid1's 10 and 12, column 14 takes the allocation and column 10 the balance.
        For i = 1 To Grid2.Rows.Count - 1
            If Grid2.Item(i, 1) = "" Then

            Else
                Grid2.Item(i, 14) = 0
                Grid2.Item(i, 10) = CDec(Grid2.Item(i, 8)) - CDec(Grid2.Item(i, 9))

            End If

        Next

        For i = 1 To Grid2.Rows.Count - 1
            If Grid2.Item(i, 1) = "" Then

            Else
                Dim rowover As Decimal = 0
                If st1 > 0 Then
                    Dim Dowp As Decimal = CDec(Grid2.Item(i, 8)) - CDec(Grid2.Item(i, 9))
                    If Dowp < 0 Then
                        GoTo break2
                    End If

                    If Dowp = st1 Then
                        rowover = st1
                        st1 = 0
                    ElseIf Dowp > st1 Then
                        rowover = st1
                        st1 = 0
                    ElseIf Dowp < st1 Then
                        rowover = Dowp
                        st1 = st1 - Dowp
                    End If

                    Grid2.Item(i, 14) = rowover
                    Grid2.Item(i, 10) = CDec(Grid2.Item(i, 8)) - rowover - CDec(Grid2.Item(i, 9))
                End If

            End If
break2:
        Next

        ' The leftover st1 is shown only when Tover is positive; otherwise POver is hidden and set
        ' to 0.
        If CDec(Tover.Text) > 0 Then
            LOver.Visible = True
            POver.Visible = True
            POver.Text = st1
        Else
            LOver.Visible = False
            POver.Visible = False
            POver.Text = CInt(0)
        End If
        ' sum runs only after both grids hold their final allocations.
        sum()

    End Sub

    ''' <summary>
    ''' Recomputes POver from allocations already in the grids without changing them. For example,
    ''' Tover 1000 with allocations of 600 in Grid1 and 300 in Grid2 gives POver 100. Unlike
    ''' Refresh_Dep_auto it does not call sum.
    ''' </summary>
    Sub Refresh_Dep_auto_total()
        Dim st1 As Decimal = Tover.Text
        Dim total2 As Decimal = 0
        For i As Integer = 1 To Grid1.Rows.Count - 1
            If Grid1.Item(i, 1) <> "" Then

                total2 = total2 + CDec(Grid1.Item(i, 11))

            End If

        Next

        For i As Integer = 1 To Grid2.Rows.Count - 1
            If Grid2.Item(i, 1) <> "" Then

                total2 = total2 + CDec(Grid2.Item(i, 14))

            End If

        Next

        If CDec(Tover.Text) > 0 Then
            LOver.Visible = True
            POver.Visible = True
            POver.Text = st1 - total2
        Else
            LOver.Visible = False
            POver.Visible = False
            POver.Text = CInt(0)
        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless AutoCalCust is set and a customer is loaded. It first looks for the
    ''' class after the current one in the rows returned for the main type. If none is found, it
    ''' looks again with the rows ordered by dayforCustomer, largest first.
    ''' </summary>
    Sub ปรับระดับลูกค้า()
        If AutoCalCust = False Then Exit Sub

        If TCusID.Text <> "" Then
            Dim dc As DataSet = connect("SELECT c_IDCard FROM Tb_customer where C_ID='" & TCusID.Text.Replace("'", "''") & "'")
            If dc.Tables(0).Rows.Count = 0 Then Exit Sub
            ' The c_IDCard value is used as a date, and day is the number of whole days from it to
            ' today.
            Dim dd As Object = dc.Tables(0).Rows(0).Item("c_IDCard")
            Dim dn As Date = Date.Now
            Dim day As Integer = DateDiff(DateInterval.Day, dd.Date, dn.Date)

            Dim cusdate As Integer = (-1)
            Dim [ctype] As String = ""
            ' This query has no ORDER BY, so which row counts as "next" depends on the order the
            ' database returns.
            Dim ds As DataSet = connect("select * from Tb_customermain  where nametype='" & TCusTypeMain.Text.Replace("'", "''") & "' ")
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' A match on the last row is skipped because row i + 1 would not exist. In that
                ' case cusdate stays -1 and the fallback runs.
                If ds.Tables(0).Rows(i).Item("C_class") = TCusType.Text AndAlso Not ds.Tables(0).Rows.Count - 1 = i Then
                    cusdate = ds.Tables(0).Rows(i + 1).Item("dayforCustomer")
                    [ctype] = ds.Tables(0).Rows(i + 1).Item("C_class")
                    Exit For
                End If

            Next
            ' For example, if the class after the current one has dayforCustomer 30, a customer at
            ' day 20 moves to it and one at day 45 keeps the current class.
            If cusdate <> (-1) Then
                If day <= cusdate Then
                    TCusType.Text = [ctype]
                End If
            Else

                Dim cusdate2 As Integer = (-1)
                Dim ctype2 As String = ""
                ' Runs only when the first search found no following row, for instance when the
                ' current class was last or missing.
                Dim ds2 As DataSet = connect("select * from Tb_customermain  where nametype='" & TCusTypeMain.Text.Replace("'", "''") & "' order by  dayforCustomer desc")
                For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                    If ds2.Tables(0).Rows(i).Item("C_class") = TCusType.Text AndAlso Not ds2.Tables(0).Rows.Count - 1 = i Then
                        cusdate2 = ds2.Tables(0).Rows(i + 1).Item("dayforCustomer")
                        ctype2 = ds2.Tables(0).Rows(i + 1).Item("C_class")
                        Exit For
                    End If
                Next

                If cusdate2 <> (-1) Then
                    ' In this ordering the test is reversed: the class changes when day is at
                    ' least the next row's dayforCustomer.
                    If day >= cusdate2 Then
                        TCusType.Text = ctype2
                    End If
                End If

            End If


        End If
    End Sub

    Private Sub TCusNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.GotFocus
        PanelCust.Visible = True
        listcust()
    End Sub
    ''' <summary>
    ''' On Enter with an empty list, Button2_Click runs and focus moves to Tcusperfix. Otherwise
    ''' focus moves into ListView1.
    ''' </summary>
    Private Sub TCusSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCusSearch.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.Items.Count = 0 Then
                Button2_Click(Nothing, Nothing)
                Tcusperfix.Focus()
            Else
                ListView1.Focus()
                ' Sends a Down key press to ListView1, which now has focus.
                SendKeys.Send("{Down}")
            End If
        End If
    End Sub
    Private Sub TCusSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.LostFocus
    End Sub
    ''' <summary>
    ''' Every edit, including the one made when a customer is loaded, rebuilds the list.
    ''' </summary>
    Private Sub TCusNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.TextChanged
        listcust()
    End Sub
End Class
