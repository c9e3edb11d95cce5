' Two button handlers on the check-in form: one looks up a customer by national ID card number,
' the other calls Clear(False). The lookup prompts for a number, normalizes it, queries the
' customer table through connect, and on a match copies the first returned row into the customer,
' address and second address block text boxes. It then calls ปรับระดับลูกค้า, RefreshScan and
' Refresh_Dep_auto(0) in that order. When nothing matches, it calls clear_Add_cus, keeps the
' cleaned number in TCusSearch and moves focus to the name box.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click


        ' While Labelจอง is showing, the lookup is refused with a stop message before the number
        ' is even asked for.
        If Labelจอง.Visible = True Then
            MessageBox.Show("รายการนี้คือรายการจอง!", "แจ้งเตือน !!", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If


        Dim sx = InputBox("เลขบัตรประจำตัวประชาชนของลูกค้าที่ต้องการค้นหา", "เลขบัตรประจำตัวประชาชนของลูกค้าที่ต้องการค้นหา")


        ' InputBox returns an empty string when cancelled, so an empty or cancelled prompt leaves
        ' the form untouched.
        If sx <> "" Then
            ' Removes spaces, dots and underscores after trimming, so "1 2345.6_7" becomes
            ' "1234567" before it is matched against card_id.
            sx = Trim(sx).Replace(" ", "").Replace(".", "").Replace("_", "")

            ' Doubling single quotes and backslashes keeps the typed number inside the quoted SQL
            ' literal that follows.
            Dim sxSql As String = CStr(sx).Replace("\", "\\").Replace("'", "''")
            Dim d As DataSet = connect("SELECT * FROM customer WHERE card_id = '" & sxSql & "' ")



            ' Only the first row is read, so any other rows with the same card_id are ignored.
            If d.Tables(0).Rows.Count <> 0 Then

                MessageBox.Show("เลขบัตรประชาชน : " & sx & "   ชื่อ : " & d.Tables(0).Rows(0)("name1") & " " & d.Tables(0).Rows(0)("name2"), "ข้อมูลลูกค้า", MessageBoxButtons.OK)

                TCusSearch.Text = ""


                TCusID.Text = CStr(d.Tables(0).Rows(0)("cus_id"))

                TcusName.Text = d.Tables(0).Rows(0)("name1")


                TCusName2.Text = d.Tables(0).Rows(0)("name2")
                TCusTypeMain.Text = d.Tables(0).Rows(0)("legal_person_type")
                TCusType.Text = d.Tables(0).Rows(0)("type")
                TCusEmail.Text = d.Tables(0).Rows(0)("email")
                Tcusperfix.Text = d.Tables(0).Rows(0)("perfix").ToString
                TcusSex.Text = d.Tables(0).Rows(0)("sex").ToString
                TcusCardID.Text = d.Tables(0).Rows(0)("card_id").ToString
                Tc_no.Text = d.Tables(0).Rows(0)("no")
                Tc_moo.Text = d.Tables(0).Rows(0)("moo")
                Tc_soi.Text = d.Tables(0).Rows(0)("soi")
                Tc_road.Text = d.Tables(0).Rows(0)("road")
                Tc_tambon.Text = d.Tables(0).Rows(0)("tambon")
                Tc_ampore.Text = d.Tables(0).Rows(0)("ampore")
                Tc_province.Text = d.Tables(0).Rows(0)("province")
                Tc_code.Text = d.Tables(0).Rows(0)("zipcode")
                Tc_tel.Text = d.Tables(0).Rows(0)("tel")
                ' TCusSearch was emptied above and here ends up holding the customer's phone
                ' number.
                TCusSearch.Text = d.Tables(0).Rows(0)("tel")
                Tc_fax.Text = d.Tables(0).Rows(0)("fax")

                Tw.Text = d.Tables(0).Rows(0)("เลขประจำตัวผู้เสียภาษีที่")
                Tw_no.Text = d.Tables(0).Rows(0)("บ้านเลขที่")
                Tw_moo.Text = d.Tables(0).Rows(0)("ม.")
                Tw_soi.Text = d.Tables(0).Rows(0)("ซอย")
                Tw_road.Text = d.Tables(0).Rows(0)("ถนน")
                Tw_tambon.Text = d.Tables(0).Rows(0)("ตำบล")
                Tw_ampore.Text = d.Tables(0).Rows(0)("อำเภอ")
                Tw_privince.Text = d.Tables(0).Rows(0)("จังหวัด")
                Tw_code.Text = d.Tables(0).Rows(0)("รหัสไปรษณีย์")
                Tw_tel.Text = d.Tables(0).Rows(0)("โทร")
                Tw_fax.Text = d.Tables(0).Rows(0)("แฟ็กซ์")
                TwTax.Text = d.Tables(0).Rows(0)("ประกอบการ").ToString
                Tover.Text = d.Tables(0).Rows(0)("สถาบัน")
                Tcontry.Text = d.Tables(0).Rows(0)("การเคหะ").ToString


                ปรับระดับลูกค้า()
                RefreshScan()

                PanelCust.Visible = False
                Button3.Focus()

                Refresh_Dep_auto(0)
            Else

                clear_Add_cus()
                ' Set after clear_Add_cus so the cleared form still keeps the number that was
                ' typed.
                TCusSearch.Text = sx
                TcusName.Focus()
            End If
        Else

        End If

    End Sub

    Private Sub ButtonX6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX6.Click

        Clear(False)


    End Sub

End Class
