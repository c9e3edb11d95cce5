Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports System.Text
Imports PrintableListView
Imports GlacialComponents.Controls

Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads a Thai ID card through an external program. It then either loads a saved customer
    ''' whose card number and prefix match, or fills the guest fields straight from the card. In
    ''' both cases it stores the card photo when none is saved yet for the customer key.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Call GenSmartCard()
        Dim objprocess As New System.Diagnostics.Process()
        objprocess.EnableRaisingEvents = False
        ' The reader program is started from Path_Program, while its output files are read from
        ' PathF.
        objprocess.StartInfo.FileName = Path_Program & "\ReadThaiIDCard.exe"
        objprocess.Start()
        ' WaitForExit blocks the form until the reader ends, so IDCard.txt and Pic.bmp are opened
        ' only after the program has finished writing them.
        objprocess.WaitForExit()


        Dim num As Integer

        ' If the reader left no IDCard.txt, the method ends without touching the form.
        If (System.IO.File.Exists(PathF & "\IDCard.txt")) Then
            Dim with_4 As New System.IO.StreamReader(PathF & "\IDCard.txt")
            Dim allContents As String = with_4.ReadToEnd()
            with_4.Close()
            ' Fields are separated by |, and each one's position, not its content, decides its
            ' meaning.
            Dim ket() As String = Split(allContents, "|")
            num = 1
            Dim home_no As String = ""
            Dim home_moo As String = ""
            Dim home_soi As String = ""
            Dim home_road As String = ""
            Dim home_tumbon As String = ""
            Dim home_umper As String = ""
            Dim home_changwat As String = ""
            ' As used later, f1 is the card number, f2 the prefix, f3 and f4 the two names and f5
            ' the sex. Pieces 10 to 16 are the home address.
            Dim f1 As String = "", f2 As String = "", f3 As String = "", f4 As String = "", f5 As String = ""
            Dim f6 As String = "", f7 As String = "", f8 As String = "", f9 As String = ""
            ' num advances for every piece, empty or not, so an empty field keeps its slot. For
            ' example, A||C gives f1 = A, f2 empty and f3 = C. Pieces past the sixteenth are
            ' ignored.
            For Each sp As String In ket
                If sp <> "" Then
                    If num = 1 Then
                        f1 = sp
                    ElseIf num = 2 Then
                        f2 = sp
                    ElseIf num = 3 Then
                        f3 = sp
                    ElseIf num = 4 Then
                        f4 = sp
                    ElseIf num = 5 Then
                        'sex
                        f5 = sp
                    ElseIf num = 6 Then
                        f6 = sp
                    ElseIf num = 7 Then
                        f7 = sp
                    ElseIf num = 8 Then
                        f8 = sp
                    ElseIf num = 9 Then
                        f9 = sp
                    ElseIf num = 10 Then
                        'addr
                        home_no = sp
                    ElseIf num = 11 Then
                        'addr
                        home_moo = sp
                    ElseIf num = 12 Then
                        'addr
                        home_soi = sp

                    ElseIf num = 13 Then
                        'addr
                        home_road = sp
                    ElseIf num = 14 Then
                        'addr
                        home_tumbon = sp
                    ElseIf num = 15 Then
                        'addr
                        home_umper = sp
                    ElseIf num = 16 Then
                        'addr
                        home_changwat = sp
                    End If
                End If
                num = num + 1
            Next


            ' A saved customer must match both the card number and the prefix. The same card
            ' number with a different prefix counts as no match. Single quotes are doubled so the
            ' values stay inside the literals.
            Dim ds As DataSet = connect("SELECT * FROM Customer_Type where ID_Card='" & Replace(Trim(f1), "'", "''") & "' and  cus_per='" & Replace(Trim(f2), "'", "''") & "'")
            ' The saved record is used only while Labelจอง is hidden. While it is shown, even a
            ' match falls through to the branch that copies the raw card data.
            If ds.Tables(0).Rows.Count <> 0 And Labelจอง.Visible = False Then
                TCusSearch.Text = ""
                ' TCusID takes the row's TypeID, and that value later keys the stored photo.
                TCusID.Text = ds.Tables(0).Rows(0).Item("TypeID")
                TcusName.Text = ds.Tables(0).Rows(0).Item("cus_name")
                TCusName2.Text = ds.Tables(0).Rows(0).Item("cus_lastname")
                TCusTypeMain.Text = (ds.Tables(0).Rows(0).Item("CusGroupType"))
                TCusType.Text = ds.Tables(0).Rows(0).Item("TypeDesc")
                TCusEmail.Text = (ds.Tables(0).Rows(0).Item("Cus_Email"))
                Tcusperfix.Text = ds.Tables(0).Rows(0).Item("cus_per").ToString
                TcusSex.Text = ds.Tables(0).Rows(0).Item("cus_sex").ToString
                TcusCardID.Text = ds.Tables(0).Rows(0).Item("id_card").ToString
                ' Columns assigned without .ToString raise an error on DBNull. Only prefix, sex,
                ' card ID, tax number and country read a null as empty text.
                Tc_no.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_No"))
                Tc_moo.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_moo"))
                Tc_soi.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_Soi"))
                Tc_road.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_Road"))
                Tc_tambon.Text = (ds.Tables(0).Rows(0).Item("Cus_HomeTambon"))
                Tc_ampore.Text = (ds.Tables(0).Rows(0).Item("cus_homeumper"))
                Tc_province.Text = (ds.Tables(0).Rows(0).Item("Cus_HomeProvince"))
                Tc_code.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_Postcode"))
                Tc_tel.Text = (ds.Tables(0).Rows(0).Item("tel"))
                ' Writing the phone number into the search box raises TextChanged and refills the
                ' customer list before the panel is hidden.
                TCusSearch.Text = (ds.Tables(0).Rows(0).Item("tel"))
                Tc_fax.Text = (ds.Tables(0).Rows(0).Item("Cus_Home_Fax"))
                Tw.Text = (ds.Tables(0).Rows(0).Item("cus_company"))
                Tw_no.Text = (ds.Tables(0).Rows(0).Item("Cus_officeNO"))
                Tw_moo.Text = (ds.Tables(0).Rows(0).Item("Cus_officemoo"))
                Tw_soi.Text = (ds.Tables(0).Rows(0).Item("Cus_officeSoi"))
                Tw_road.Text = (ds.Tables(0).Rows(0).Item("Cus_officeroad"))
                Tw_tambon.Text = (ds.Tables(0).Rows(0).Item("Cus_officetambon"))
                Tw_ampore.Text = (ds.Tables(0).Rows(0).Item("Cus_officeUmper"))
                Tw_privince.Text = (ds.Tables(0).Rows(0).Item("Cus_officeProvince"))
                Tw_code.Text = (ds.Tables(0).Rows(0).Item("Cus_office_Postcode"))
                Tw_tel.Text = (ds.Tables(0).Rows(0).Item("Cus_office_tel"))
                Tw_fax.Text = (ds.Tables(0).Rows(0).Item("Cus_office_Fax"))
                TwTax.Text = ds.Tables(0).Rows(0).Item("cus_txno").ToString
                Tcontry.Text = ds.Tables(0).Rows(0).Item("Cus_OfficeConty").ToString
                Call RefreshScan()
                PanelCust.Visible = False
                Button3.Focus()
                ' The photo step runs only if the reader left a Pic.bmp.
                If (System.IO.File.Exists(PathF & "\Pic.bmp")) Then

                    Dim ds_pic As DataSet
                    ' Photos are keyed by the customer ID, or by tmp_no when no ID is set yet.
                    If TCusID.Text <> "" Then
                        ds_pic = connect("select * FROM ptu_pic where cus_id='" & Replace(TCusID.Text, "'", "''") & "'")
                    Else
                        ds_pic = connect("select * FROM ptu_pic where cus_id='" & tmp_no & "'")
                    End If

                    ' A photo is inserted only when no row exists for the key. An already stored
                    ' photo is kept, and only RefreshScan runs.
                    If ds_pic.Tables(0).Rows.Count = 0 Then
                        FrmShowPreviewSmartCard.loadpic()
                        FrmShowPreviewSmartCard.ProgressBarX1.Value = 0
                        FrmShowPreviewSmartCard.Show()
                        Application.DoEvents()
                        ' The whole bitmap is read in one call, because fs.Length is the full file
                        ' size.
                        Dim fs As New FileStream(PathF & "\Pic.bmp", FileMode.Open, FileAccess.Read)
                        Dim br As New BinaryReader(fs)
                        Dim img_byte() As Byte = br.ReadBytes(fs.Length)
                        br.Close()
                        fs.Close()
                        ' The bar moves in fixed stages (1–30, 31–50, 51–80, 81–100) tied to the
                        ' steps here, not to bytes processed. DoEvents between stages lets the
                        ' preview form repaint during the work.
                        For i As Integer = 1 To 30
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        Application.DoEvents()
                        Dim myString As New StringBuilder()
                        ' Each byte becomes two uppercase hex digits, so the bytes 0x42 and 0x4D
                        ' give 424D. Prefixed with 0x, this forms a SQL Server binary literal
                        ' placed directly in the INSERT.
                        For Each b As Byte In img_byte
                            myString.Append(b.ToString("X2"))
                        Next
                        For i As Integer = 31 To 50
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        Application.DoEvents()
                        If TCusID.Text <> "" Then
                            ' The finished statement is INSERT INTO ptu_pic(cus_pic,cus_id) VALUES
                            ' (0x<hex>,'<id>'), with single quotes in the ID doubled.
                            Dim sql As String = "INSERT INTO ptu_pic(cus_pic,cus_id) VALUES ("
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= "0x" & myString.ToString
                            sql &= ",'" & Replace(TCusID.Text, "'", "''") & "'"
                            sql &= ""
                            sql &= ""
                            sql &= ")"
                            Call connect(sql)
                        Else
                            ' This is the same insert, keyed by tmp_no because no customer ID is
                            ' set.
                            Dim sql As String = "INSERT INTO ptu_pic(cus_pic,cus_id) VALUES ("
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= "0x" & myString.ToString
                            sql &= ""
                            sql &= ",'" & tmp_no & "'"
                            sql &= ""
                            sql &= ")"
                            Call connect(sql)
                        End If


                        For i As Integer = 51 To 80
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        Application.DoEvents()
                        ' RefreshScan runs after the insert, so the new photo row already exists
                        ' when it is called.
                        RefreshScan()
                        For i As Integer = 81 To 100
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                    Else
                        RefreshScan()
                    End If


                End If

            Else

                ' With no usable saved record, the fields are cleared when there is no booking
                ' number. While Labelจอง is shown they are kept. Otherwise they are cleared only
                ' when Booking_cust differs from TCusID.
                If TbookNo.Text = "" Then
                    Call clear_Add_cus()
                ElseIf Labelจอง.Visible = True Then
                Else
                    If Booking_cust <> TCusID.Text Then
                        Call clear_Add_cus()
                    End If

                End If

                ' Card values, trimmed, then overwrite the name, prefix, sex, card number and home
                ' address. Other fields, including TCusID, keep whatever the step above left, so a
                ' kept customer ID still keys the photo below.
                TcusName.Text = Trim(f3)
                TCusName2.Text = Trim(f4)
                Tcusperfix.Text = Trim(f2)
                TcusSex.Text = Trim(f5)
                TcusCardID.Text = Trim(f1)

                Tc_no.Text = Trim(home_no)
                Tc_moo.Text = Trim(home_moo)
                Tc_soi.Text = Trim(home_soi)
                Tc_road.Text = Trim(home_road)
                Tc_tambon.Text = Trim(home_tumbon)
                Tc_ampore.Text = Trim(home_umper)
                Tc_province.Text = Trim(home_changwat)
                ' The photo handling repeats the saved-customer branch: a row is inserted only
                ' when none exists for TCusID, or for tmp_no when TCusID is empty.
                If (System.IO.File.Exists(PathF & "\Pic.bmp")) Then

                    Dim ds_pic As DataSet
                    If TCusID.Text <> "" Then
                        ds_pic = connect("select * FROM ptu_pic where cus_id='" & Replace(TCusID.Text, "'", "''") & "'")
                    Else
                        ds_pic = connect("select * FROM ptu_pic where cus_id='" & tmp_no & "'")
                    End If
                    Application.DoEvents()
                    If ds_pic.Tables(0).Rows.Count = 0 Then
                        ' Unlike the saved-customer branch, the progress bar is not set back to 0
                        ' before the preview form is shown.
                        FrmShowPreviewSmartCard.loadpic()

                        FrmShowPreviewSmartCard.Show()
                        Application.DoEvents()
                        Dim fs As New FileStream(PathF & "\Pic.bmp", FileMode.Open, FileAccess.Read)
                        Dim br As New BinaryReader(fs)
                        Dim img_byte() As Byte = br.ReadBytes(fs.Length)
                        br.Close()
                        fs.Close()
                        For i As Integer = 1 To 30
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        Application.DoEvents()
                        Dim myString As New StringBuilder()
                        For Each b As Byte In img_byte
                            myString.Append(b.ToString("X2"))
                        Next
                        For i As Integer = 31 To 50
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        Application.DoEvents()

                        If TCusID.Text <> "" Then
                            Dim sql As String = "INSERT INTO ptu_pic(cus_pic,cus_id) VALUES ("
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            ' The hex string from the bitmap bytes goes straight into the
                            ' statement as a 0x binary literal.
                            sql &= "0x" & myString.ToString
                            sql &= ",'" & Replace(TCusID.Text, "'", "''") & "'"
                            sql &= ""
                            sql &= ""
                            sql &= ")"
                            Call connect(sql)
                        Else
                            Dim sql As String = "INSERT INTO ptu_pic(cus_pic,cus_id) VALUES ("
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= ""
                            sql &= "0x" & myString.ToString
                            sql &= ""
                            sql &= ",'" & tmp_no & "'"
                            sql &= ""
                            sql &= ")"
                            Call connect(sql)
                        End If

                        Application.DoEvents()
                        For i As Integer = 51 To 80
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                        ' Here too, RefreshScan runs only after the photo row has been written.
                        RefreshScan()
                        For i As Integer = 81 To 100
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i
                        Next
                    Else
                        ' When a photo is already stored for the key, only RefreshScan runs.
                        RefreshScan()
                    End If

                End If

            End If
        End If

    End Sub
End Class
