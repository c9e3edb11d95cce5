' Fills the check-in form from a customer record, opens an existing bill, prints documents and
' starts a check-in from a booking. Pressing Enter on a row of ListView1 looks up tb_CUSTOMER by
' the phone number in that row's first column. It copies the first matching row into the customer
' and address text boxes, then calls ปรับระดับลูกค้า, RefreshScan and Refresh_Dep_auto. EDIT_ID is
' shared state: Button1 sets it from the search dialog before LoadBill, and both print buttons
' pass its current value.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid.Classic

Imports CrystalDecisions.CrystalReports.Engine
Imports ClassImageList


Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Acts only on Enter with at least one selected item; if the lookup returns no rows, the form
    ''' is left unchanged.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count <> 0 Then
                ' Doubling single quotes keeps the phone text inside the SQL literal, so O'Neil is
                ' sent as O''Neil; only the first returned row is used.
                Dim ds As DataSet = connect("SELECT * FROM tb_CUSTOMER WHERE CUS_TEL = '" & ListView1.SelectedItems(0).SubItems(0).Text.Replace("'", "''") & "' ")
                If ds.Tables(0).Rows.Count <> 0 Then
                    ' TCusSearch is cleared here and later set to the record's CUS_TEL.
                    Me.TCusSearch.Text = ""
                    Me.TCusID.Text = ds.Tables(0).Rows(0).Item("CUS_ID")
                    Me.TcusName.Text = ds.Tables(0).Rows(0).Item("CUS_NAME")
                    Me.TCusName2.Text = ds.Tables(0).Rows(0).Item("CUS_NAME2")
                    Me.TCusTypeMain.Text = ds.Tables(0).Rows(0).Item("CUS_TYPE_MAIN")
                    Me.TCusType.Text = ds.Tables(0).Rows(0).Item("CUS_TYPE")
                    Me.TCusEmail.Text = ds.Tables(0).Rows(0).Item("CUS_EMAIL")

                    ' Calling ToString on a database null gives empty text for these columns.
                    Me.Tcusperfix.Text = ds.Tables(0).Rows(0).Item("prefix").ToString
                    Me.TcusSex.Text = ds.Tables(0).Rows(0).Item("sex").ToString
                    Me.TcusCardID.Text = ds.Tables(0).Rows(0).Item("card_id").ToString
                    Me.Tc_no.Text = ds.Tables(0).Rows(0).Item("C_no")
                    Me.Tc_moo.Text = ds.Tables(0).Rows(0).Item("C_moo")
                    Me.Tc_soi.Text = ds.Tables(0).Rows(0).Item("C_soi")
                    Me.Tc_road.Text = ds.Tables(0).Rows(0).Item("C_road")
                    Me.Tc_tambon.Text = ds.Tables(0).Rows(0).Item("C_tambon")
                    Me.Tc_ampore.Text = ds.Tables(0).Rows(0).Item("C_ampore")
                    Me.Tc_province.Text = ds.Tables(0).Rows(0).Item("C_province")
                    Me.Tc_code.Text = ds.Tables(0).Rows(0).Item("C_code")
                    Me.Tc_tel.Text = ds.Tables(0).Rows(0).Item("CUS_TEL")
                    Me.TCusSearch.Text = ds.Tables(0).Rows(0).Item("CUS_TEL")
                    Me.Tc_fax.Text = ds.Tables(0).Rows(0).Item("C_fax")
                    Me.Tw.Text = ds.Tables(0).Rows(0).Item("W")
                    Me.Tw_no.Text = ds.Tables(0).Rows(0).Item("W_no")
                    Me.Tw_moo.Text = ds.Tables(0).Rows(0).Item("W_moo")
                    Me.Tw_soi.Text = ds.Tables(0).Rows(0).Item("W_soi")
                    Me.Tw_road.Text = ds.Tables(0).Rows(0).Item("W_road")
                    Me.Tw_tambon.Text = ds.Tables(0).Rows(0).Item("W_tambon")
                    Me.Tw_ampore.Text = ds.Tables(0).Rows(0).Item("W_ampore")
                    Me.Tw_privince.Text = ds.Tables(0).Rows(0).Item("W_province")
                    Me.Tw_code.Text = ds.Tables(0).Rows(0).Item("W_code")
                    Me.Tw_tel.Text = ds.Tables(0).Rows(0).Item("W_tel")
                    Me.Tw_fax.Text = ds.Tables(0).Rows(0).Item("W_fax")
                    Me.TwTax.Text = ds.Tables(0).Rows(0).Item("W_tax").ToString
                    Me.Tover.Text = ds.Tables(0).Rows(0).Item("Over")
                    Me.Tcontry.Text = ds.Tables(0).Rows(0).Item("Contry").ToString

                    ปรับระดับลูกค้า()
                    ' These calls run only after a customer row was found and all fields above are
                    ' filled.
                    RefreshScan()

                    ' Hides the customer picker panel and moves focus to Button3 once the record
                    ' is loaded.
                    PanelCust.Visible = False
                    Me.Button3.Focus()
                    Refresh_Dep_auto(0)
                End If
            End If
        End If
    End Sub


    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged, ListView2.SelectedIndexChanged

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog is modal, so SelectNO is read only after it closes; empty text means nothing
        ' was chosen.
        FormSearchChechIn.ShowDialog()
        If FormSearchChechIn.SelectNO <> "" Then
            ' EDIT_ID must be set before LoadBill, which is called without arguments.
            EDIT_ID = FormSearchChechIn.SelectNO
            LoadBill()
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_REG.Click
        ' Prints for whatever EDIT_ID holds at click time, such as the bill loaded by Button1.
        Print_Report.Print_Reg(EDIT_ID, False)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DEP.Click
        Print_Report.Print_Dep(EDIT_ID, False, "")
    End Sub

    Private Sub LabelButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelButton7.Click
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first stops further ticks, so each enabling runs
        ' CheckIN_From_Booking once.
        Timer1.Enabled = False
        CheckIN_From_Booking()
    End Sub

End Class
