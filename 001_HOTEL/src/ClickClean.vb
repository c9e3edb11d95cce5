''' <summary>
''' A dialog that acts on one room (RoomNo) or on several (RoomArr) and writes the chosen action to
''' the database. The caller fills RoomNo or RoomArr before showing it, and a non-empty RoomArr
''' always takes the multi-room path. ButtonX3 books the timed package and turns power off, ButtonX6
''' reports a repair, ButtonX14 and ButtonX15 switch power by hand, and ButtonX2 switches power on.
''' In HouseWifeMode, ButtonX3 and ButtonX6 first ask for a valid member ID, and that member's MUID
''' replaces loginName as the operator in the note. ISOK tells the caller after closing whether an
''' action ran.
''' </summary>
Public Class ClickClean
    ''' <summary>
    ''' Room used when RoomArr is empty. FormClosing clears it, so the caller must set it again
    ''' before each showing.
    ''' </summary>
    Public RoomNo As String = ""
    ''' <summary>
    ''' Room numbers picked together. When it has any entries, every handler loops over it and
    ''' ignores RoomNo. Nothing in this class empties it.
    ''' </summary>
    Public RoomArr As New ArrayList
    ''' <summary>
    ''' Load resets this to False. Every action handler sets it to True, but ButtonX1 does not, so
    ''' closing with ButtonX1 leaves it False.
    ''' </summary>
    Public ISOK As Boolean = False

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. It goes through CStr, so a DBNull value throws instead of becoming text.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    Private Sub ClickBook_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Load sets CodeErr to True and this sets it back, so it stays True only while the dialog
        ' is open.
        CodeErr = False
        RoomNo = ""
    End Sub

    Private Sub ClickBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CodeErr = True
        RichTextBox1.Text = ""
        ' Shows RoomNo first; the loop then replaces it when rooms were picked, e.g. RoomArr
        ' {"201","202"} gives 計時功能201、202.
        Me.Text = "計時功能" & RoomNo
        For i As Integer = 0 To RoomArr.Count - 1
            If i = 0 Then
                Me.Text = "計時功能" & RoomArr(i)
            Else
                Me.Text &= "、" & RoomArr(i)
            End If
        Next
        ' check_power may enable both power buttons, so the MANUAL_POWER check must run after it
        ' to have the last word.
        check_power()
        ISOK = False
        If MANUAL_POWER = False Then
            ButtonX14.Enabled = False
            ButtonX15.Enabled = False
        End If
    End Sub
    Sub check_power() '檢查電源開關狀態
        ' With POWER_USED off, both buttons stay disabled whatever the room state.
        If POWER_USED = False Then
            ButtonX14.Enabled = False
            ButtonX15.Enabled = False
            Exit Sub
        End If
        ' In multi-room mode both buttons are enabled and carry no room number, since the rooms
        ' may be in different states.
        If RoomArr.Count >= 1 Then '多選
            ButtonX14.Text = "開電源"
            ButtonX14.Enabled = True
            ButtonX15.Text = "關電源"
            ButtonX15.Enabled = True
            Exit Sub
        End If
        ' Only the string "off" counts as off. Any other status, including an empty one, enables
        ' only the off button.
        If Power_Status(RoomNo) = "off" Then 'for 計時客房
            ButtonX14.Text = " 開電源" & RoomNo
            ButtonX14.Enabled = True
            ButtonX15.Text = " 關電源" & RoomNo
            ButtonX15.Enabled = False
        Else
            ButtonX14.Text = " 開電源" & RoomNo
            ButtonX14.Enabled = False
            ButtonX15.Text = " 關電源" & RoomNo
            ButtonX15.Enabled = True
        End If
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Outside HouseWifeMode no ID is asked for, and loginName is written as the operator.
        If HouseWifeMode = False Then
            If RoomArr.Count = 0 Then '單選
                ' Expects exactly one RoomState row for the room. With none, Rows(0) throws before
                ' any UPDATE runs.
                Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomNo) & "'))")
                Dim mem_ID As String = ""
                Dim mem_no As String = ""
                ' Matches Membership.MName against the room number and uses the first valid row.
                ' With no match, the ID and number stay empty strings.
                Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomNo) & "') and ([Valid] = 'True'))")
                If mem_data.Tables(0).Rows.Count <> 0 Then
                    mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                    mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                End If

                ' Money and ID are pasted in without quotes, so both must hold numeric text.
                ' Unlike the note update below, this line has no OUTDATE filter.
                connect("UPDATE [RoomTimeState] SET [Type] = '計時包房', RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                ' Appends one entry to Remark1. Operator op1, room 203 and text ok with no member
                ' give /op1/203/<now>/ok||| with Date.Now in the current culture's format. The
                ' entry is added only while OUTDATE is still NULL.
                connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(loginName) & "/" & SqlText(RoomNo) & "/" & Date.Now & "/" & _
                        SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                ' Power goes off only after both updates, with reason 計時包房.
                Power_set(RoomNo, "off", "", "計時包房")
            Else
                ' Each picked room repeats the whole single-room sequence, with its own RoomState
                ' and member lookups.
                For i As Integer = 0 To RoomArr.Count - 1
                    Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomArr(i)) & "'))")
                    Dim mem_ID As String = ""
                    Dim mem_no As String = ""
                    Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomArr(i)) & "') and ([Valid] = 'True'))")
                    If mem_data.Tables(0).Rows.Count <> 0 Then
                        mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                        mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                    End If

                    connect("UPDATE [RoomTimeState] SET [Type] = '計時包房', RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                    connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(loginName) & "/" & SqlText(RoomArr(i)) & "/" & Date.Now & "/" & _
                            SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                    Power_set(RoomArr(i), "off", "", "計時包房")
                Next
            End If
            ' ISOK is set before Close so the caller can read it once ShowDialog returns.
            ISOK = True
            Me.Close()
        Else
            ' Cancel or an empty entry returns "", which leaves the dialog open with nothing
            ' written.
            Dim cardNo = InputBox("請輸入要更換的房號" & vbCrLf & " ", "會員房卡/編號", "")
            If cardNo = "" Then Exit Sub
            ' The entry is matched against Membership.ID among valid rows. With no match the
            ' method stops before any room is touched.
            Dim o As DataSet = connect("SELECT * FROM [Membership] WHERE (([Valid] = 'True') and ([ID] = '" & SqlText(cardNo) & "'))")
            If o.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("無此會員身分")
                Exit Sub
            End If
            If RoomArr.Count = 0 Then '單選
                Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomNo) & "'))")
                Dim mem_ID As String = ""
                Dim mem_no As String = ""
                Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomNo) & "') and ([Valid] = 'True'))")
                If mem_data.Tables(0).Rows.Count <> 0 Then
                    mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                    mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                End If

                connect("UPDATE [RoomTimeState] SET [Type] = '計時包房', RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                ' The member's MUID from the prompt takes the operator slot in place of loginName.
                connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(o.Tables(0).Rows(0).Item("MUID")) & "/" & SqlText(RoomNo) & "/" & Date.Now & "/" & _
                        SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                Power_set(RoomNo, "off", "", "計時包房")
            Else
                For i As Integer = 0 To RoomArr.Count - 1
                    Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomArr(i)) & "'))")
                    Dim mem_ID As String = ""
                    Dim mem_no As String = ""
                    Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomArr(i)) & "') and ([Valid] = 'True'))")
                    If mem_data.Tables(0).Rows.Count <> 0 Then
                        mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                        mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                    End If

                    connect("UPDATE [RoomTimeState] SET [Type] = '計時包房', RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                    connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(o.Tables(0).Rows(0).Item("MUID")) & "/" & SqlText(RoomArr(i)) & "/" & Date.Now & "/" & _
                            SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                    Power_set(RoomArr(i), "off", "", "計時包房")
                Next
            End If
            ISOK = True
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Closes without changing ISOK, so it stays False from Load.
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds1 As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomNo) & "'))")
        Dim ds As DataSet = connect("SELECT * FROM [RoomTimeState] WHERE [ID] = " & ds1.Tables(0).Rows(0).Item("ID"))
        frmMain1.ButtonItem10_Click(Nothing, Nothing, ds.Tables(0).Rows(0).Item("RoomType"), "")
        Me.Close()
    End Sub

    ''' <summary>
    ''' This reports a repair. The room's Money goes to its FREE_RoomState row, and the note gets a
    ''' "REPAIR!" mark before the typed text.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ' In this branch the repair is recorded but power is left as it is.
        If HouseWifeMode = False Then
            If RoomArr.Count = 0 Then
                Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomNo) & "'))")
                Dim mem_ID As String = ""
                Dim mem_no As String = ""
                Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomNo) & "') and ([Valid] = 'True'))")
                If mem_data.Tables(0).Rows.Count <> 0 Then
                    mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                    mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                End If

                ' RoomState's ID also keys FREE_RoomState here, so the amount lands in that table
                ' and RoomTimeState.RcvMoney is left unchanged.
                connect("UPDATE [FREE_RoomState] SET RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                ' REPAIR! sits right before the typed text with no separator, e.g.
                ' /op1/203/<now>/REPAIR!leak|||.
                connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(loginName) & "/" & SqlText(RoomNo) & "/" & Date.Now & "/REPAIR!" & _
                        SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                ' One repair record per room, with the same typed text each time.
                INSERT_REPAIR(RoomNo, loginName, RichTextBox1.Text) '報修資訊
            Else
                For i As Integer = 0 To RoomArr.Count - 1
                    Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomArr(i)) & "'))")
                    Dim mem_ID As String = ""
                    Dim mem_no As String = ""
                    Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomArr(i)) & "') and ([Valid] = 'True'))")
                    If mem_data.Tables(0).Rows.Count <> 0 Then
                        mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                        mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                    End If

                    connect("UPDATE [FREE_RoomState] SET RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                    connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(loginName) & "/" & SqlText(RoomArr(i)) & "/" & Date.Now & "/REPAIR!" & _
                            SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                    INSERT_REPAIR(RoomArr(i), loginName, RichTextBox1.Text) '報修資訊
                Next
            End If
            ISOK = True
            Me.Close()
        Else
            Dim cardNo = InputBox("請輸入要更換的房號" & vbCrLf & " ", "會員房卡/編號", "")
            If cardNo = "" Then Exit Sub
            Dim o As DataSet = connect("SELECT * FROM [Membership] WHERE (([Valid] = 'True') and ([ID] = '" & SqlText(cardNo) & "'))")
            If o.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("無此會員身分")
                Exit Sub
            End If
            If RoomArr.Count = 0 Then
                Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomNo) & "'))")
                Dim mem_ID As String = ""
                Dim mem_no As String = ""
                Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomNo) & "') and ([Valid] = 'True'))")
                If mem_data.Tables(0).Rows.Count <> 0 Then
                    mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                    mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                End If

                connect("UPDATE [FREE_RoomState] SET RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(o.Tables(0).Rows(0).Item("MUID")) & "/" & SqlText(RoomNo) & "/" & Date.Now & "/REPAIR!" & _
                        SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                ' The repair is filed under the prompted member's MUID, not loginName.
                INSERT_REPAIR(RoomNo, o.Tables(0).Rows(0).Item("MUID"), RichTextBox1.Text) '報修資訊
            Else
                For i As Integer = 0 To RoomArr.Count - 1
                    Dim ds As DataSet = connect("SELECT * FROM [RoomState] WHERE (([RoomNo] = '" & SqlText(RoomArr(i)) & "'))")
                    Dim mem_ID As String = ""
                    Dim mem_no As String = ""
                    Dim mem_data As DataSet = connect("SELECT * FROM [Membership] WHERE (([MName] = '" & SqlText(RoomArr(i)) & "') and ([Valid] = 'True'))")
                    If mem_data.Tables(0).Rows.Count <> 0 Then
                        mem_ID = mem_data.Tables(0).Rows(0).Item("ID")
                        mem_no = mem_data.Tables(0).Rows(0).Item("MNo")
                    End If

                    connect("UPDATE [FREE_RoomState] SET RcvMoney = RcvMoney + " & ds.Tables(0).Rows(0).Item("Money") & " WHERE [ID] = " & ds.Tables(0).Rows(0).Item("ID"))
                    connect("UPDATE [RoomTimeState] SET Remark1 = Remark1+'/" & SqlText(o.Tables(0).Rows(0).Item("MUID")) & "/" & SqlText(RoomArr(i)) & "/" & Date.Now & "/REPAIR!" & _
                            SqlText(RichTextBox1.Text) & "|" & SqlText(mem_ID) & "|" & SqlText(mem_no) & "|' WHERE (OUTDATE Is NULL) AND [ID] = " & ds.Tables(0).Rows(0).Item("ID"))

                    INSERT_REPAIR(RoomArr(i), o.Tables(0).Rows(0).Item("MUID"), RichTextBox1.Text) '報修資訊
                Next
            End If
            ' Only this HouseWifeMode branch turns power on afterwards, with reason 報修, for every
            ' room handled above.
            If RoomArr.Count <> 0 Then
                For i As Integer = 0 To RoomArr.Count - 1
                    Power_set(RoomArr(i), "on", "", "報修")
                Next
            Else
                Power_set(RoomNo, "on", "", "報修")
            End If
            ' Refreshes the button states even though the form closes right after.
            check_power()
            ISOK = True
            Me.Close()
        End If

    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' Turns power on for every picked room, or for RoomNo alone, with reason 人工啟動.
        If RoomArr.Count <> 0 Then
            For i As Integer = 0 To RoomArr.Count - 1
                Power_set(RoomArr(i), "on", "", "人工啟動")
            Next
        Else
            Power_set(RoomNo, "on", "", "人工啟動")
        End If
        ' check_power re-reads the status so the single-room buttons swap: on becomes disabled and
        ' off becomes enabled.
        check_power()
        ' The dialog stays open so the operator can switch again, yet the caller will see ISOK as
        ' True.
        ISOK = True
    End Sub

    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        ' Mirror of ButtonX14 with "off" and reason 人工關閉. After the refresh only the on button
        ' stays enabled for a single room.
        If RoomArr.Count <> 0 Then
            For i As Integer = 0 To RoomArr.Count - 1
                Power_set(RoomArr(i), "off", "", "人工關閉")
            Next
        Else
            Power_set(RoomNo, "off", "", "人工關閉")
        End If
        check_power()
        ISOK = True
    End Sub

    Private Sub ButtonX2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Turns power on with reason 更換監控 for each room, or for RoomNo alone.
        If RoomArr.Count <> 0 Then
            For i As Integer = 0 To RoomArr.Count - 1
                Power_set(RoomArr(i), "on", "", "更換監控")
                connect("{""modulename"": """ & DateTime.Now.ToOADate & """eventname"": ""CallButton"", ""roomno"": """ & RoomArr(i) & "'))")
            Next
        Else
            Power_set(RoomNo, "on", "", "更換監控")
            connect("{""modulename"": """ & DateTime.Now.ToOADate & """eventname"": ""CallButton"", ""roomno"": """ & RoomNo & "'))")
        End If
        ' Unlike the manual power buttons, this one closes the dialog right away and does not
        ' refresh the buttons.
        ISOK = True
        Me.Close()
    End Sub
End Class
