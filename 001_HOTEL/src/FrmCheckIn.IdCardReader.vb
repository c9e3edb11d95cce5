' Runs the external Kernel.exe after GenSmartCard, then reads the Cardid.txt and Pic.jpg files
' under PathF and uses them to fill the check-in form's customer fields. The file's lines are
' mapped by position to name, card number and address parts. A customers lookup by first and last
' name decides the source of the form data: the first matching database row, or the file's own
' values. In either case, if Pic.jpg exists and customer_id has no row for the current ID, the
' image bytes are inserted there as a hex literal, with a progress form shown during the work.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.Collections
Imports DevComponents.DotNetBar.Metro
Imports System
Imports System.IO
Imports System.Data
Imports System.Management
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Nothing happens after the process step unless Cardid.txt exists, so a run that produces no
    ''' file leaves the form as it was.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        GenSmartCard()
        ' WaitForExit blocks the UI thread until Kernel.exe ends, so the files below are read only
        ' after the process has finished.
        Dim proc As New Process
        proc.EnableRaisingEvents = False
        proc.StartInfo.FileName = Path_Program & "Kernel.exe"
        proc.Start()
        proc.WaitForExit()
        proc.Dispose()

        If System.IO.File.Exists(PathF & "\Cardid.txt") Then

            Dim objReader As New System.IO.StreamReader(PathF & "\Cardid.txt")
            Dim sAll As String
            Dim MyString() As String
            sAll = objReader.ReadToEnd()

            objReader.Close()

            ' Splitting on vbCrLf only: a file with bare LF line ends comes back as a single
            ' element, which lands entirely in cardid.
            MyString = Split(sAll, vbCrLf)
            Dim r As Integer = 1
            Dim perfix As String = "" : Dim cusF As String = "" : Dim cusL As String = "" : Dim cardid As String = ""
            Dim b_d As String = "" : Dim t As String = "" : Dim Add1 As String = "" : Dim Add2 As String = ""
            Dim Add3 As String = "" : Dim Add4 As String = "" : Dim Add5 As String = "" : Dim Add6 As String = "" : Dim Add7 As String = ""
            Dim extra1 As String = "" : Dim extra2 As String = "" : Dim extra3 As String = ""
            For Each tmp As String In MyString
                If Not (tmp = "") Then
                    If r = 1 Then
                        cardid = tmp
                    ElseIf r = 2 Then
                        perfix = tmp
                    ElseIf r = 3 Then
                        cusF = tmp
                    ElseIf r = 4 Then
                        cusL = tmp
                    ElseIf r = 5 Then
                        t = tmp
                    ElseIf r = 6 Then
                        b_d = tmp
                    ElseIf r = 7 Then
                        extra1 = tmp
                    ElseIf r = 8 Then
                        extra2 = tmp
                    ElseIf r = 9 Then
                        extra3 = tmp
                    ElseIf r = 10 Then
                        Add5 = tmp
                    ElseIf r = 11 Then
                        Add4 = tmp
                    ElseIf r = 12 Then
                        Add6 = tmp
                    ElseIf r = 13 Then
                        Add3 = tmp
                    ElseIf r = 14 Then
                        Add7 = tmp
                    ElseIf r = 15 Then
                        Add2 = tmp
                    ElseIf r = 16 Then
                        Add1 = tmp
                    End If
                End If
                r = r + 1
            Next

            ' Quotes are doubled before concatenation. The first name is wrapped in % on both
            ' sides, but the last name only has a leading %, so it must end the stored value. For
            ' example, cusL "Lee" matches "Lee" and "Ashlee" but not "Leemon".
            Dim dtc As DataSet = connect("SELECT * FROM customers where cust_Fname like '%" & Replace(Trim(cusF), "'", "''") & "%' and cust_Lname like '%" & Replace(Trim(cusL), "'", "''") & "' ")

            ' And evaluates both sides. The database path is taken only when at least one row
            ' matches and Labelจอง is hidden. Only row 0 is used when several match.
            If dtc.Tables(0).Rows.Count <> 0 And Labelจอง.Visible = False Then
                TCusSearch.Text = ""
                TCusID.Text = dtc.Tables(0).Rows(0)("id")
                TcusName.Text = dtc.Tables(0).Rows(0)("cust_Fname")
                TCusName2.Text = dtc.Tables(0).Rows(0)("cust_Lname")
                TCusTypeMain.Text = dtc.Tables(0).Rows(0)("TypeCus")
                TCusType.Text = dtc.Tables(0).Rows(0)("cus_type")
                TCusEmail.Text = dtc.Tables(0).Rows(0)("Email")
                ' Only the columns read with ToString are turned into text explicitly; the rest
                ' are assigned directly from the row values.
                Tcusperfix.Text = dtc.Tables(0).Rows(0)("perfix").ToString
                TcusSex.Text = dtc.Tables(0).Rows(0)("Sex").ToString
                TcusCardID.Text = dtc.Tables(0).Rows(0)("Formap_id").ToString
                Tc_no.Text = dtc.Tables(0).Rows(0)("perAdd")
                Tc_moo.Text = dtc.Tables(0).Rows(0)("moo")
                Tc_soi.Text = dtc.Tables(0).Rows(0)("soi")
                Tc_road.Text = dtc.Tables(0).Rows(0)("road")
                Tc_tambon.Text = dtc.Tables(0).Rows(0)("tambon")
                Tc_ampore.Text = dtc.Tables(0).Rows(0)("ampore")
                Tc_province.Text = dtc.Tables(0).Rows(0)("provAdd")
                Tc_code.Text = dtc.Tables(0).Rows(0)("zip")
                Tc_tel.Text = dtc.Tables(0).Rows(0)("phone")
                ' TCusSearch is cleared above and then refilled with the phone number, so the
                ' search box ends up showing the phone.
                TCusSearch.Text = dtc.Tables(0).Rows(0)("phone")
                Tc_fax.Text = dtc.Tables(0).Rows(0)("fax")
                Tw.Text = dtc.Tables(0).Rows(0)("wcus")
                Tw_no.Text = dtc.Tables(0).Rows(0)("peraddW")
                Tw_moo.Text = dtc.Tables(0).Rows(0)("mooW")
                Tw_soi.Text = dtc.Tables(0).Rows(0)("soiW")
                Tw_road.Text = dtc.Tables(0).Rows(0)("roadW")
                Tw_tambon.Text = dtc.Tables(0).Rows(0)("tambonW")
                Tw_ampore.Text = dtc.Tables(0).Rows(0)("amporeW")
                Tw_privince.Text = dtc.Tables(0).Rows(0)("provW")
                Tw_code.Text = dtc.Tables(0).Rows(0)("zipW")
                Tw_tel.Text = dtc.Tables(0).Rows(0)("phoneW")
                Tw_fax.Text = dtc.Tables(0).Rows(0)("faxW")
                TwTax.Text = dtc.Tables(0).Rows(0)("tax").ToString
                Tover.Text = dtc.Tables(0).Rows(0)("bankname")
                Tcontry.Text = dtc.Tables(0).Rows(0)("country").ToString

                ' The card number from the file is used only when the stored Formap_id is blank,
                ' so an existing database value is kept.
                If TcusCardID.Text = "" Then
                    TcusCardID.Text = Trim(cardid)
                End If
                ปรับระดับลูกค้า()
                RefreshScan()
                PanelCust.Visible = False
                Button3.Focus()
                Refresh_Dep_auto(0)

                ' A picture is stored only if Pic.jpg exists and customer_id has no row yet for
                ' this ID. This keeps a second read of the same card from inserting a duplicate.
                If System.IO.File.Exists(PathF & "\Pic.jpg") Then
                    Dim dtpic As DataSet
                    If Not TCusID.Text = "" Then
                        dtpic = connect("select * from customer_id where cus_id='" & Replace(TCusID.Text, "'", "''") & "'")
                    Else
                        ' tmp_no is the key used when TCusID is blank. The insert below uses the
                        ' same choice, so the lookup and the insert agree.
                        dtpic = connect("select * from customer_id where cus_id='" & Replace(tmp_no, "'", "''") & "'")
                    End If

                    If dtpic.Tables(0).Rows.Count = 0 Then
                        FrmShowPreviewSmartCard.loadpic()
                        ' The bar is reset to 0 before showing here, but the no-match branch
                        ' further down does not reset it.
                        FrmShowPreviewSmartCard.ProgressBarX1.Value = 0
                        FrmShowPreviewSmartCard.Show()
                        Application.DoEvents()
                        Dim fs As New FileStream(PathF & "\Pic.jpg", FileMode.Open, FileAccess.Read)
                        ' create a binary reader for the file stream.
                        Dim r1 As New BinaryReader(fs)
                        Dim buff() As Byte
                        ' The whole file is read into memory at once. CInt limits this to lengths
                        ' that fit in an Integer.
                        buff = r1.ReadBytes(CInt(fs.Length))
                        r1.Close()
                        fs.Close()
                        ' The bar is stepped in fixed blocks (30, 50, 80, 100) between work
                        ' stages. The DoEvents calls that follow let the preview form repaint.
                        For i_s = 1 To 30 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        Application.DoEvents()
                        ' Each byte becomes two uppercase hex digits. For example, bytes 255 and
                        ' 10 give "FF0A", so the statement below contains the binary literal
                        ' 0xFF0A.
                        Dim sb As New StringBuilder()
                        For Each b As Byte In buff
                            sb.Append(b.ToString("X2"))
                        Next b
                        For i_s = 31 To 50 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        Application.DoEvents()
                        If Not TCusID.Text = "" Then
                            ' cus_id_st is always written as 0. The only difference between this
                            ' insert and the one in the Else branch is the key, TCusID.Text or
                            ' tmp_no.
                            Dim sql As Object = "INSERT INTO [dbo].[customer_id] "
                            sql &= "           ([cus_pic] "
                            sql &= "           ,[cus_id] "
                            sql &= "           ,[cus_id_st]) "
                            sql &= "     VALUES "
                            sql &= "           "
                            sql &= "( "
                            sql &= "0x" & sb.ToString
                            sql &= ",'" & Replace(TCusID.Text, "'", "''") & "' "
                            sql &= " "
                            sql &= ",0"
                            sql &= ") "
                            connect(sql)
                        Else
                            Dim sql As Object = "INSERT INTO [dbo].[customer_id] "
                            sql &= "           ([cus_pic] "
                            sql &= "           ,[cus_id] "
                            sql &= "           ,[cus_id_st]) "
                            sql &= "     VALUES "
                            sql &= "           "
                            sql &= "( "
                            sql &= "0x" & sb.ToString
                            sql &= " "
                            sql &= ",'" & Replace(tmp_no, "'", "''") & "' "
                            sql &= ",0"
                            sql &= ") "
                            connect(sql)
                        End If

                        For i_s = 51 To 80 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        Application.DoEvents()
                        ' RefreshScan runs after the insert so that the new row can be picked up.
                        RefreshScan()
                        For i_s = 81 To 100 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                    Else
                        ' When a picture row already exists, only RefreshScan runs and the file is
                        ' not read.
                        RefreshScan()
                    End If
                End If
            Else
                ' This branch runs when no customer matched or Labelจอง is visible. With no
                ' booking number, the fields are cleared. With Labelจอง visible, nothing is
                ' cleared. Otherwise, they are cleared only when the booking's customer differs
                ' from TCusID.
                If TbookNo.Text = "" Then

                    clear_Add_cus()

                ElseIf Labelจอง.Visible = True Then
                    ''' เพื่อนๆ ที่จอง 
                ElseIf Not Booking_cust = TCusID.Text Then
                    clear_Add_cus()

                End If

                ' Values from the file overwrite the name, card and home-address fields whether or
                ' not they were cleared. The work-address, contact and TCusID fields are not
                ' touched here.
                TcusName.Text = Trim(cusF)
                TCusName2.Text = Trim(cusL)
                Tcusperfix.Text = Trim(perfix)
                TcusSex.Text = Trim(t)
                TcusCardID.Text = Trim(cardid)
                Tc_no.Text = Trim(Add5)
                Tc_moo.Text = Trim(Add4)
                Tc_soi.Text = Trim(Add6)
                Tc_road.Text = Trim(Add3)
                Tc_tambon.Text = Trim(Add7)
                Tc_ampore.Text = Trim(Add2)
                Tc_province.Text = Trim(Add1)

                ' The picture step repeats the database branch: look up by TCusID, or by tmp_no
                ' when it is blank, then insert only when no row is found.
                If System.IO.File.Exists(PathF & "\Pic.jpg") Then
                    Dim dtpic As DataSet
                    If Not (TCusID.Text = "") Then
                        dtpic = connect("select * from customer_id where cus_id='" & Replace(TCusID.Text, "'", "''") & "'")
                    Else
                        dtpic = connect("select * from customer_id where cus_id='" & Replace(tmp_no, "'", "''") & "'")
                    End If
                    Application.DoEvents()
                    If dtpic.Tables(0).Rows.Count = 0 Then
                        FrmShowPreviewSmartCard.loadpic()
                        FrmShowPreviewSmartCard.Show()
                        Application.DoEvents()
                        Dim fs As New FileStream(PathF & "\Pic.jpg", FileMode.Open, FileAccess.Read)
                        ' create a binary reader for the file stream.
                        Dim r1 As New BinaryReader(fs)
                        Dim buff() As Byte
                        buff = r1.ReadBytes(CInt(fs.Length))
                        r1.Close()
                        fs.Close()
                        For i_s = 1 To 30 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        Application.DoEvents()
                        Dim sb As New StringBuilder()
                        For Each b As Byte In buff
                            sb.Append(b.ToString("X2"))
                        Next b
                        For i_s = 31 To 50 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        Application.DoEvents()
                        ' TCusID may still hold a value here if clear_Add_cus was skipped, in
                        ' which case the picture is stored under that ID rather than tmp_no.
                        If Not (TCusID.Text = "") Then
                            Dim sql As Object = "INSERT INTO [dbo].[customer_id] "
                            sql &= "           ([cus_pic] "
                            sql &= "           ,[cus_id] "
                            sql &= "           ,[cus_id_st]) "
                            sql &= "     VALUES "
                            sql &= "           "
                            sql &= "( "
                            sql &= "0x" & sb.ToString
                            sql &= ",'" & Replace(TCusID.Text, "'", "''") & "' "
                            sql &= " "
                            sql &= ",0"
                            sql &= ") "
                            connect(sql)
                        Else
                            Dim sql As Object = "INSERT INTO [dbo].[customer_id] "
                            sql &= "           ([cus_pic] "
                            sql &= "           ,[cus_id] "
                            sql &= "           ,[cus_id_st]) "
                            sql &= "     VALUES "
                            sql &= "           "
                            sql &= "( "
                            sql &= "0x" & sb.ToString
                            sql &= " "
                            sql &= ",'" & Replace(tmp_no, "'", "''") & "' "
                            sql &= ",0"
                            sql &= ") "
                            connect(sql)

                        End If
                        Application.DoEvents()
                        For i_s = 51 To 80 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                        ' The final RefreshScan runs after the insert, so the preview and the form
                        ' both reflect the stored picture.
                        RefreshScan()
                        For i_s = 81 To 100 Step 1
                            FrmShowPreviewSmartCard.ProgressBarX1.Value = i_s
                        Next
                    Else
                        ' With an existing row, the image file is left unread and only RefreshScan
                        ' runs.
                        RefreshScan()
                    End If
                End If
            End If
        End If


    End Sub

End Class
