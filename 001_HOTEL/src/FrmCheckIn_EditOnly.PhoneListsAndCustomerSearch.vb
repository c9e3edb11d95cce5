' Manages two editable phone lists and a customer lookup panel on the check-in form. Each phone
' combo box opens its drop-down on focus through its own timer, adds a new typed number on Enter,
' removes the selected entry on Delete, and shows its first entry when focus leaves. Focusing or
' typing in the search box shows the panel and refreshes the customer list. Double-clicking a
' listed customer reads its row from tb_customer, copies every field into the form's text boxes,
' then hides the panel.
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ComboBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tc_tel.GotFocus
        ' Opening the list here is deferred to the next TimerDrop tick, so it happens after the
        ' focus event has finished rather than inside it.
        TimerDrop.Enabled = True
    End Sub

    Private Sub ComboBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tc_tel.KeyDown
        ' Enter closes the list and adds the typed number only if it is not empty and not already
        ' an item, so repeated Enter presses never create duplicates.
        If e.KeyData = Keys.Enter Then
            Tc_tel.DroppedDown = False
            Dim listed As Boolean = False
            For i = 0 To Tc_tel.Items.Count - 1
                If Tc_tel.Items(i) = Tc_tel.Text Then listed = True
            Next


            If Tc_tel.Text = "" Then listed = True
            If listed = False Then Tc_tel.Items.Add(Tc_tel.Text)
            Tc_fax.Focus()
        End If
        ' Only Delete needs items to act on. Enter has already been handled above, so exiting here
        ' does not affect it.
        If Tc_tel.Items.Count = 0 Then Exit Sub
        If e.KeyData = Keys.Delete Then
            Try
                ' With nothing selected SelectedIndex is -1, RemoveAt throws, and the catch leaves
                ' the list unchanged without reopening it.
                Tc_tel.Items.RemoveAt(Tc_tel.SelectedIndex)
                TimerDrop.Enabled = True
            Catch ex As Exception

            End Try
        End If


    End Sub

    Private Sub TimerDrop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDrop.Tick
        ' The timer is a one-shot: disabling it first means the list opens once per enable.
        TimerDrop.Enabled = False
        Me.Tc_tel.DroppedDown = True
    End Sub

    Private Sub ComboBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tc_tel.LostFocus
        If Me.Tc_tel.Items.Count = 0 Then Exit Sub
        ' Selecting index 0 makes the combo box text show the first entry, replacing any text
        ' typed but not added with Enter.
        Me.Tc_tel.SelectedIndex = 0
    End Sub



    ''' <summary>
    ''' Same pattern as the Tc_tel handlers, using TimerDrop2 and moving on to Tw_fax.
    ''' </summary>
    Private Sub ComboBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tw_tel.GotFocus
        TimerDrop2.Enabled = True
    End Sub
    Private Sub ComboBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tw_tel.KeyDown
        If e.KeyData = Keys.Enter Then
            Tw_tel.DroppedDown = False
            Dim listed As Boolean = False
            For i = 0 To Tw_tel.Items.Count - 1
                If Tw_tel.Items(i) = Tw_tel.Text Then listed = True
            Next


            If Tw_tel.Text = "" Then listed = True
            If listed = False Then Tw_tel.Items.Add(Tw_tel.Text)
            Tw_fax.Focus()
        End If
        If Tw_tel.Items.Count = 0 Then Exit Sub
        If e.KeyData = Keys.Delete Then
            Try
                Tw_tel.Items.RemoveAt(Tw_tel.SelectedIndex)
                TimerDrop2.Enabled = True
            Catch ex As Exception

            End Try
        End If


    End Sub

    Private Sub TimerDrop2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDrop2.Tick
        TimerDrop2.Enabled = False
        Me.Tw_tel.DroppedDown = True
    End Sub

    Private Sub ComboBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tw_tel.LostFocus
        If Me.Tw_tel.Items.Count = 0 Then Exit Sub
        Me.Tw_tel.SelectedIndex = 0
    End Sub


    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim ds As DataSet
        ' Single quotes in the ID are doubled so the value stays inside the quoted SQL literal.
        ' Only the first returned row is used.
        ds = connect("select * from tb_customer WHERE c_CusID ='" & Replace(ListView1.SelectedItems(0).SubItems(0).Text, "'", "''") & "'")
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        ' Clearing the search text fires TextChanged, which refreshes the list again.
        TCusSearch.Text = ""
        TCusID.Text = ds.Tables(0).Rows(0)("c_CusID")
        TcusName.Text = ds.Tables(0).Rows(0)("c_Name")
        TCusName2.Text = ds.Tables(0).Rows(0)("c_Name2")
        TCusTypeMain.Text = ds.Tables(0).Rows(0)("CusTypeMain")
        TCusType.Text = ds.Tables(0).Rows(0)("CusType")
        TCusEmail.Text = ds.Tables(0).Rows(0)("Email")
        ' ToString turns a null column into empty text. The other columns are assigned as they
        ' are.
        Tcusperfix.Text = ds.Tables(0).Rows(0)("Perfix").ToString
        TcusSex.Text = ds.Tables(0).Rows(0)("Sex").ToString
        TcusCardID.Text = ds.Tables(0).Rows(0)("cardID").ToString
        Tc_no.Text = ds.Tables(0).Rows(0)("c_No")
        Tc_moo.Text = ds.Tables(0).Rows(0)("c_Moo")
        Tc_soi.Text = ds.Tables(0).Rows(0)("c_Soi")
        Tc_road.Text = ds.Tables(0).Rows(0)("c_Road")
        Tc_tambon.Text = ds.Tables(0).Rows(0)("c_Tambon")
        Tc_ampore.Text = ds.Tables(0).Rows(0)("c_Ampore")
        Tc_province.Text = ds.Tables(0).Rows(0)("c_Province")
        Tc_code.Text = ds.Tables(0).Rows(0)("c_Code")
        Tc_tel.Text = ds.Tables(0).Rows(0)("c_Tel")
        ' Setting the search box to the customer's phone fires TextChanged again, so the list is
        ' refreshed with that number before the panel is hidden below.
        TCusSearch.Text = ds.Tables(0).Rows(0)("c_Tel")
        Tc_fax.Text = ds.Tables(0).Rows(0)("c_Fax")
        Tw.Text = ds.Tables(0).Rows(0)("w")
        Tw_no.Text = ds.Tables(0).Rows(0)("w_No")
        Tw_moo.Text = ds.Tables(0).Rows(0)("w_Moo")
        Tw_soi.Text = ds.Tables(0).Rows(0)("w_Soi")
        Tw_road.Text = ds.Tables(0).Rows(0)("w_Road")
        Tw_tambon.Text = ds.Tables(0).Rows(0)("w_Tambon")
        Tw_ampore.Text = ds.Tables(0).Rows(0)("w_Ampore")
        Tw_privince.Text = ds.Tables(0).Rows(0)("w_Province")
        Tw_code.Text = ds.Tables(0).Rows(0)("w_Code")
        Tw_tel.Text = ds.Tables(0).Rows(0)("w_Tel")
        Tw_fax.Text = ds.Tables(0).Rows(0)("w_Fax")
        TwTax.Text = ds.Tables(0).Rows(0)("w_Tax").ToString
        Tcontry.Text = ds.Tables(0).Rows(0)("contry").ToString

        RefreshScan()
        Me.PanelCust.Visible = False
        Button3.Focus()
    End Sub

    Private Sub TCusNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.GotFocus
        PanelCust.Visible = True
        ' The panel is made visible before listcust runs, so the results appear as soon as the box
        ' gets focus.
        listcust()
    End Sub

    Private Sub TCusSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCusSearch.KeyDown
        If e.KeyData = Keys.Enter Then
            ' With no matches, Enter runs the Button2 click handler directly and moves on to
            ' Tcusperfix. Otherwise focus moves to the list and a Down key is sent to step into
            ' its items.
            If ListView1.Items.Count = 0 Then
                Button2_Click(Nothing, Nothing)
                Me.Tcusperfix.Focus()
            Else
                ListView1.Focus()
                SendKeys.Send("{down}")
            End If
        End If
    End Sub

    Private Sub TCusSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.LostFocus
    End Sub

    Private Sub TCusNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCusSearch.TextChanged
        listcust()
    End Sub
End Class
