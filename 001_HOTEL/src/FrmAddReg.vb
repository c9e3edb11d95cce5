' Adds or edits one guest registration row in the REG table, chosen by IEdit: zero means a new
' record, and any other value is the Guest_id to load and update. On load, the form shows a
' freshly computed reference number and, in edit mode, fills its fields from the stored row. Both
' save buttons go through SAVEADD or SAVEEDIT, which validate, confirm, write SQL through connect
' and close the form; one button also prints. Closing always resets the fields through clear.
Imports HOTEL.Module1

Public Class FrmAddReg
    ''' <summary>
    ''' Set by the caller before the form is shown; CHKEDIT reads it on Load, and both save buttons
    ''' branch on it.
    ''' </summary>
    Public IEdit = 0
    ''' <summary>
    ''' pp chooses whether to print the registration after writing it. Name and room are required,
    ''' and answering No to the confirmation leaves the form open with nothing saved.
    ''' </summary>
    Public Sub SAVEADD(ByVal pp As Boolean)
        If AName.Text = "" Then
            MessageBox.Show("Please click to input guest name!")

            Exit Sub
        End If
        If Aroom.Text = "" Then
            MessageBox.Show("Please click to input room number!")

            Exit Sub
        End If
        If MessageBox.Show("ยืนยันในการบันทึกข้อมูลใช่หรือไม่", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim refTG As Object
        ' The new Guest_id is obtained before the INSERT so the same value can be handed to the
        ' report afterwards.
        refTG = get_id("GET_G", "ID")
        Dim sql As Object
        sql = "INSERT INTO REG("
        sql &= "Guest_id,"
        sql &= "[TREFNO],"
        sql &= "[TDATE],"
        sql &= "[TROOM],"
        sql &= "[TNAME],"
        sql &= "[TADD],"
        sql &= "[Tdoing],"
        sql &= "[Tnation],"
        sql &= "[TFROM],"
        sql &= "[TTO],"
        sql &= "[TCARDNO],"
        sql &= "[tref]"
        sql &= ") VAlUES("
        sql &= refTG
        ' The reference number is recomputed at save time from the picker's month rather than
        ' taken from Ano.
        sql &= ",'" & GetSIR() & "'"
        ' TDATE is not spliced into the text; the picker value is passed to connect beside the SQL
        ' and referenced as @p0.
        sql &= ",@p0"
        ' Each text value has single quotes doubled so it stays inside its SQL literal, e.g.
        ' O'Neil is written as 'O''Neil'.
        sql &= ",'" & Replace(Aroom.Text, "'", "''") & "'"
        sql &= ",'" & Replace(AName.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Aaddress.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Adoing.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Anation.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Afrom.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Ato.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Acardno.Text, "'", "''") & "'"
        sql &= ",'" & Replace(Tref.Text, "'", "''") & "'"
        sql &= ")"
        connect(sql, Adate.Value)
        If pp = True Then
            Print_Report.Print_Reg(refTG, False)
        End If
        ' Closing raises FormClosing, which clears the fields.
        Me.Close()
    End Sub

  
    ''' <summary>
    ''' Same checks as SAVEADD, but updates the row whose Guest_id is IEdit; TREFNO and Guest_id are
    ''' left as stored.
    ''' </summary>
    Public Sub SAVEEDIT(ByVal pp As Boolean)
        If AName.Text = "" Then
            MessageBox.Show("Please click to input guest name!")

            Exit Sub
        End If
        If Aroom.Text = "" Then
            MessageBox.Show("Please click to input room number!")

            Exit Sub
        End If
        If MessageBox.Show("ยืนยันในการบันทึกข้อมูลใช่หรือไม่", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim refTG As Object
        refTG = IEdit
        Dim sql As Object
        sql = "update Reg set "

        sql &= "TDATE=@p0"
        sql &= ",TROOM='" & Replace(Aroom.Text, "'", "''") & "'"
        sql &= ",TNAME='" & Replace(AName.Text, "'", "''") & "'"
        sql &= ",TADD='" & Replace(Aaddress.Text, "'", "''") & "'"
        sql &= ",Tdoing='" & Replace(Adoing.Text, "'", "''") & "'"
        sql &= ",Tnation='" & Replace(Anation.Text, "'", "''") & "'"
        sql &= ",TFROM='" & Replace(Afrom.Text, "'", "''") & "'"
        sql &= ",TTO='" & Replace(Ato.Text, "'", "''") & "'"
        sql &= ",TCARDNO='" & Replace(Acardno.Text, "'", "''") & "'"
        sql &= ",tref='" & Replace(Tref.Text, "'", "''") & "'"

        sql &= " where Guest_id=" & refTG
        connect(sql, Adate.Value)
        If pp = True Then
            Print_Report.Print_Reg(refTG, False)
        End If
        Me.Close()

    End Sub

    Private Sub FrmAddReg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        clear()
    End Sub

    ''' <summary>
    ''' Resets every input and recomputes Ano so the form instance is ready to be shown again after
    ''' closing.
    ''' </summary>
    Sub clear()
        Me.Text = "Edit Registration Infomattion"
        Label1.Text = "Edit Registration Infomattion"
        ButtonX2.Text = "บันทึก"
        Ano.Text = GetSIR()
        AName.Text = ""
        Adate.Value = Date.Now
        Aroom.Text = ""
        Aaddress.Text = ""
        Adoing.Text = ""
        Anation.Text = ""
        Afrom.Text = ""
        Ato.Text = ""
        Acardno.Text = ""
        Tref.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the next reference number for the picker's month by reading that month's rows with
    ''' the newest Guest_id first, taking the digits after the last slash of that row's TREFNO and
    ''' adding one. For example, a latest TREFNO of 24/0007 gives Right(text, 7-2-1) = 0007, so Num
    ''' becomes 8 and the result ends in /0008. A month with no rows gives /0001.
    ''' </summary>
    Function GetSIR() As String
        Dim dt As System.Data.DataSet
        Dim Num As Integer = 1
        dt = connect("select * from reg where Tdate between '" & Adate.Value.Month & "/1/" & Adate.Value.Year & "' and '" & Adate.Value.Month & "/" & Date.DaysInMonth(Adate.Value.Year, Adate.Value.Month) & "/" & Adate.Value.Year & " 23:59:59'  Order By Guest_id desc")
        If dt.Tables(0).Rows.Count = 0 Then
            Num = 1
        Else
            Num = Microsoft.VisualBasic.Right(dt.Tables(0).Rows(0)("TREFNO").ToString, Microsoft.VisualBasic.Len(dt.Tables(0).Rows(0)("TREFNO").ToString) - dt.Tables(0).Rows(0)("TREFNO").ToString.LastIndexOf("/") - 1)
            Num += 1
        End If
        ' The prefix is the two-digit year, and the counter is zero-padded to four digits.
        Return Format(System.DateTime.Now, "yy") & "/" & Format(Num, "0000")
    End Function

    ''' <summary>
    ''' Saves in the current mode and then prints.
    ''' </summary>
    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If IEdit = 0 Then
            SAVEADD(True)
        Else
            SAVEEDIT(True)
        End If

    End Sub


    ''' <summary>
    ''' Ano is filled before CHKEDIT runs, which overwrites it with the stored TREFNO in edit mode.
    ''' </summary>
    Private Sub FrmAddReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Ano.Text = GetSIR()
        Adate.Value = Date.Now

        CHKEDIT()
    End Sub

   
    ''' <summary>
    ''' In edit mode, copies the stored row into the controls and relabels the form; it expects the
    ''' query to return at least one row for IEdit.
    ''' </summary>
    Sub CHKEDIT()
        If IEdit <> 0 Then
            Dim dt As System.Data.DataSet
            dt = connect("select * from reg where Guest_id=" & IEdit)
            AName.Text = dt.Tables(0).Rows(0)("TNAME")
            Aaddress.Text = dt.Tables(0).Rows(0)("TADD")
            Adoing.Text = dt.Tables(0).Rows(0)("Tdoing")
            Anation.Text = dt.Tables(0).Rows(0)("Tnation")
            Afrom.Text = dt.Tables(0).Rows(0)("TFROM")
            Ato.Text = dt.Tables(0).Rows(0)("TTO")
            Acardno.Text = dt.Tables(0).Rows(0)("TCARDNO")
            Aroom.Text = dt.Tables(0).Rows(0)("TROOM")
            ' Set as a value: Mono's DateTimePicker.Text parses only its own display format.
            Adate.Value = dt.Tables(0).Rows(0)("TDATE")
            Ano.Text = dt.Tables(0).Rows(0)("TREFNO")
            Tref.Text = dt.Tables(0).Rows(0)("Tref")
            Me.Text = "Update : Registration"
            Label1.Text = "Update : Registration"
            ButtonX2.Text = "แก้ไข"
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves in the current mode without printing.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If IEdit = 0 Then
            SAVEADD(False)
        Else
            SAVEEDIT(False)
        End If
    End Sub
End Class
