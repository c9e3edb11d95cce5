''' <summary>
''' Shows a booking dialog for one room (RoomNo) or several rooms (RoomArr), from which the user can
''' cancel the booking, pass it to frmMain1, or edit it. Each action looks up CHECK_MASTER_DATA by
''' room number to get a LOGID, then reads the LOG_DATA row whose RECONCILE_CD equals that LOGID.
''' The caller must set RoomNo or RoomArr before the form loads. A non-empty RoomArr takes
''' precedence for the title, cancel and edit, while ButtonX2 uses only RoomNo. After the form
''' closes, ISOK tells the caller whether a cancel or edit went through.
''' </summary>
Public Class ClickBook
    Public RoomNo As String = ""
    ''' <summary>
    ''' ISOK is False from Load until a cancel or edit completes, so closing with ButtonX1 or the
    ''' window leaves it False.
    ''' </summary>
    Public ISOK As Boolean = False
    ''' <summary>
    ''' RoomArr holds the room numbers of a multi-room booking; when it is empty, RoomNo is used
    ''' instead.
    ''' </summary>
    Public RoomArr As New ArrayList
    ''' <summary>
    ''' RoomNo is cleared on every close, so a reused instance needs it set again; RoomArr is not
    ''' cleared.
    ''' </summary>
    Private Sub ClickBook_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CodeErr = False
        RoomNo = ""
    End Sub

    Private Sub ClickBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CodeErr stays True while the form is open and is reset to False in FormClosing.
        CodeErr = True
        Me.Text = "เลขที่ห้อง " & RoomNo
        ' With RoomArr holding "101" and "102", the title becomes the prefix followed by "101,
        ' 102", replacing the RoomNo title set just above.
        For J As Integer = 0 To RoomArr.Count - 1
            If J = 0 Then
                Me.Text = "เลขที่ห้อง " & RoomArr(J)
            Else
                Me.Text &= ", " & RoomArr(J)
            End If
        Next
        ISOK = False
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If MessageBox.Show("ั้คุณต้องการยกเลิกใบจอง ใช่หรือไม่ !!", "ยกเลิกใบจอง", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Rows(0) on each query requires a matching row for the room and for its LOGID.
        If RoomArr.Count = 0 Then
            Dim _MASTER_DATA_CHECK As DataSet = connect("select * from CHECK_MASTER_DATA INROOM where ROOMNO='" & RoomNo & "'")
            connect("delete from CHECK_MASTER_DATA where LOGID='" & _MASTER_DATA_CHECK.Tables(0).Rows(0)("LOGID") & "'")
            Dim _LOG_DATA As DataSet = connect("select * from LOG_DATA where RECONCILE_CD='" & _MASTER_DATA_CHECK.Tables(0).Rows(0)("LOGID") & "'")
            ' All LOG_DATA rows with this RECONCILE_TEXT and RECONCILE_CD are deleted and one is
            ' inserted back, which collapses duplicates into a single row holding only those two
            ' columns; SET_STATUS_BOOKING is then called with False.
            If _LOG_DATA.Tables(0).Rows.Count <> 0 Then
                connect("delete FROM LOG_DATA WHERE RECONCILE_TEXT= '" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_TEXT") & "' AND RECONCILE_CD= '" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD") & "'")
                connect("INSERT INTO LOG_DATA( RECONCILE_TEXT,  RECONCILE_CD) VALUES ('" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_TEXT") & "', '" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD") & "')")
                Call SET_STATUS_BOOKING(_LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD"), False)
            End If
        Else
            ' Each listed room is handled on its own. Unlike the single-room branch, this loop
            ' also deletes the DATA_CONN rows whose CONN_DATA is the LOGID.
            For J As Integer = 0 To RoomArr.Count - 1
                Dim _MASTER_DATA_CHECKK As DataSet = connect("select * from CHECK_MASTER_DATA INROOM where ROOMNO='" & RoomArr(J) & "'")
                connect("delete from CHECK_MASTER_DATA where LOGID='" & _MASTER_DATA_CHECKK.Tables(0).Rows(0)("LOGID") & "'")
                connect("delete from DATA_CONN where CONN_DATA='" & _MASTER_DATA_CHECKK.Tables(0).Rows(0)("LOGID") & "'")
                Dim _LOG_DATAA As DataSet = connect("select * from LOG_DATA where RECONCILE_CD='" & _MASTER_DATA_CHECKK.Tables(0).Rows(0)("LOGID") & "'")
                If _LOG_DATAA.Tables(0).Rows.Count <> 0 Then
                    connect("delete FROM LOG_DATA WHERE RECONCILE_TEXT= '" & _LOG_DATAA.Tables(0).Rows(0)("RECONCILE_TEXT") & "' AND RECONCILE_CD= '" & _LOG_DATAA.Tables(0).Rows(0)("RECONCILE_CD") & "'")
                    connect("INSERT INTO LOG_DATA( RECONCILE_TEXT,  RECONCILE_CD) VALUES ('" & _LOG_DATAA.Tables(0).Rows(0)("RECONCILE_TEXT") & "', '" & _LOG_DATAA.Tables(0).Rows(0)("RECONCILE_CD") & "')")
                    Call SET_STATUS_BOOKING(_LOG_DATAA.Tables(0).Rows(0)("RECONCILE_CD"), False)
                End If
            Next
        End If
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' checkin_mode is cleared before frmMain1 is given the booking's RECONCILE_CD; RoomArr is
        ' not consulted here.
        checkin_mode = ""
        Dim _MASTER_DATA_CHECK As DataSet = connect("select * from CHECK_MASTER_DATA INROOM where ROOMNO='" & RoomNo & "'")
        Dim _LOG_DATA As DataSet = connect("select * from LOG_DATA where RECONCILE_CD='" & _MASTER_DATA_CHECK.Tables(0).Rows(0)("LOGID") & "'")
        With frmMain1
            .ButtonItem10_Click(Nothing, Nothing, _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD"), "")
        End With
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If RoomArr.Count = 0 Then
            Dim _MASTER_DATA_CHECK As DataSet = connect("select * from CHECK_MASTER_DATA INROOM where ROOMNO='" & RoomNo & "'")
            Dim _LOG_DATA As DataSet = connect("select * from LOG_DATA where RECONCILE_CD='" & _MASTER_DATA_CHECK.Tables(0).Rows(0)("LOGID") & "'")
            Dim _DATA_CONNN As DataSet = connect("select * from DATA_CONN where CONN_TYPE='3' and CONN_DATA='" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD") & "'")
            ' A CONN_CD of 1 in the type-3 DATA_CONN row picks FrmAddBook, and any other value
            ' picks FrmAddBook2; either form opens modally with the RECONCILE_CD as EDIT_ID.
            If _DATA_CONNN.Tables(0).Rows(0)("CONN_CD") = 1 Then
                Dim frm As New FrmAddBook
                frm.EDIT_ID = _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD")
                frm.ShowDialog()
            Else
                Dim frm As New FrmAddBook2
                frm.EDIT_ID = _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD")
                frm.ShowDialog()
            End If
        Else
            ' For a multi-room booking, only the first room is used to find the booking to edit.
            Dim _MASTER_DATA_CHECK As DataSet = connect("select * from CHECK_MASTER_DATA INROOM where ROOMNO='" & RoomArr(0) & "'")
            Dim _LOG_DATA As DataSet = connect("select * from LOG_DATA where RECONCILE_CD='" & _MASTER_DATA_CHECK.Tables(0).Rows(0)("LOGID") & "'")
            Dim _DATA_CONNN As DataSet = connect("select * from DATA_CONN where CONN_TYPE='3' and CONN_DATA='" & _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD") & "'")
            If _DATA_CONNN.Tables(0).Rows(0)("CONN_CD") = 1 Then
                Dim frm As New FrmAddBook
                frm.EDIT_ID = _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD")
                frm.ShowDialog()
            Else
                Dim frm As New FrmAddBook2
                frm.EDIT_ID = _LOG_DATA.Tables(0).Rows(0)("RECONCILE_CD")
                frm.ShowDialog()
            End If
        End If
        ' ISOK is set True once the edit dialog returns, whatever happened inside it.
        ISOK = True
        Me.Close()
    End Sub
End Class
