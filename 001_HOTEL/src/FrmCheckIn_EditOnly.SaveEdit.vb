Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid


Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.ServiceProcess
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Saves the edited booking only after a Yes answer, in a fixed order: customer, room history,
    ''' Book, per-row grid data, ListView2 entries, and a summary row. The summary row takes its
    ''' totals from the labels that sum() fills, so sum() must already reflect the current grids.
    ''' Answering No writes nothing.
    ''' </summary>
    Public Sub SAVE_EDIT()


        If MessageBox.Show(ObjectsLanguage2664, ObjectsLanguage2666, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            Dim TCusID1 As String = ""
            ' An existing customer code in TCusID is updated in place and reused. An empty code
            ' makes SAVE_CUST insert a new customer and return the generated code, which the Book
            ' row and the summary row then use.
            If TCusID.Text <> "" Then
                EDIT_CUST()
                TCusID1 = TCusID.Text

            Else
                TCusID1 = SAVE_CUST()

            End If
            ' Every Book_Room row of booking EDIT_ID is copied into HisCheckRoom with its room
            ' prices and loginName before the Book_Room rows are deleted, so the earlier prices
            ' stay recorded.
            Dim bookRooms As DataSet = connect("select * from Book_Room where book_no='" & EDIT_ID & "';")
            For i As Integer = 0 To bookRooms.Tables(0).Rows.Count - 1
                connect("Insert into HisCheckRoom(Roomnum,roomprice,Roompro,book_no,UserName) values(" & "'" & bookRooms.Tables(0).Rows(i).Item("Room") & "','" & bookRooms.Tables(0).Rows(i).Item("roomPrice") & "','" & bookRooms.Tables(0).Rows(i).Item("roompricepro") & "','" & EDIT_ID & "','" & loginName & "');")
            Next

            Dim thisdate As Date = System.DateTime.Now

            ' Book_Room and Book rows for TdocNum.Text are deleted and a single Book row is
            ' inserted again, so saving replaces the booking instead of adding a second one.
            connect("delete from Book_Room where book_no='" & TdocNum.Text & "';")
            connect("delete from Book where book_no='" & TdocNum.Text & "';")

            connect("Insert Into Book(Book_no,cust_num,serial_no)values('" & TdocNum.Text & "','" & TCusID1 & "','" & tmp_no & "');")

            ' The room numbers from TselectRoom are joined with a "-" after each one, so rooms 101
            ' and 102 give "101-102-". This string is written into the summary row.
            Dim result As String = "" 'GET ROOMS
            For j As Integer = 0 To TselectRoom.Items.Count - 1

                result = result & TselectRoom.Items.Item(j) & "-"
            Next
            Dim paysir As String = GetSIR_PAY()
            Dim ds As Object
            ds = ""

            ' Only room rows whose column 6 equals ObjectsLanguage2680 produce a statement. Its
            ' first value adds columns 12, 14 and 11, so 100 + 900 + 0 gives 1000. Then come
            ' quantity, price and amount from columns 8 to 10, and column 17 after
            ' ObjectsLanguage10.
            For jj As Integer = 1 To Grid1.Rows.Count - 1
                If CStr(Grid1.Item(jj, 6)) = ObjectsLanguage2680 Then
                    Dim insqu As String = ObjectsLanguage2668
                    insqu = insqu & "" & (CDec(Grid1.Item(jj, 12)) + CDec(Grid1.Item(jj, 14)) + CDec(Grid1.Item(jj, 11)))
                    insqu = insqu & "," & CDec(Grid1.Item(jj, 8))
                    insqu = insqu & "," & CDec(Grid1.Item(jj, 9))
                    insqu = insqu & "," & CDec(Grid1.Item(jj, 10))
                    insqu = insqu & (ObjectsLanguage10 & Grid1.Item(jj, 17))
                    Connect(insqu)
                Else


                End If
            Next

            ' Charge rows are written in grid order, and the loop stops at the first row whose
            ' column 1 is blank. This matches how Button5_Click fills rows and how Button9_Click
            ' renumbers them.
            For bri As Integer = 1 To Grid2.Rows.Count - 1

                If CStr(Grid2.Item(bri, 1)) <> "" Then


                    ds = ObjectsLanguage2697

                    ds = ds & ObjectsLanguage10

                    ds = ds & ObjectsLanguage2699

                    ds = ds & ObjectsLanguage2700

                    ds = ds & ObjectsLanguage2701

                    ds = ds & ObjectsLanguage2702

                    ds = ds & ObjectsLanguage2703
                    ds = ds & ObjectsLanguage2704
                    ds = ds & ObjectsLanguage2705

                    ds = ds & ObjectsLanguage2706
                    ds = ds & ObjectsLanguage2707

                    ds = ds & ObjectsLanguage2708

                    ds = ds & ObjectsLanguage2780

                    ds = ds & ObjectsLanguage10

                    ds = ds & ObjectsLanguage2711 & TdocNum.Text & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2783 & CStr(Grid2.Item(bri, 2)) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2783 & Grid2.Item(bri, 3) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2783 & CStr(Grid2.Item(bri, 13)) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2783 & CStr(Grid2.Item(bri, 4)) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2783 & CStr(Grid2.Item(bri, 5)) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2804 & CDec(Grid2.Item(bri, 6))

                    ds = ds & ObjectsLanguage2804 & CDec(Grid2.Item(bri, 7))

                    ds = ds & ObjectsLanguage2804 & CDec(Grid2.Item(bri, 8))

                    ' The paid value adds columns 9, 11 and 14. With 0, 500 and 0 it saves 500.
                    ds = ds & ObjectsLanguage2804 & (CDec(Grid2.Item(bri, 9)) + CDec(Grid2.Item(bri, 11)) + CDec(Grid2.Item(bri, 14)))

                    ds = ds & ObjectsLanguage2783 & CStr(Grid2.Item(bri, 12)) & ObjectsLanguage2782

                    ds = ds & ObjectsLanguage2784

                    connect(ds)

                    'Update book_room
                Else
                    Exit For

                End If
                ' This runs only for rows that were just saved, because a blank row leaves the
                ' loop first. The Book_Room row for the room in column 2 receives column 6 as
                ' roompricepro and column 13 as roomDiscount.
                Connect("Update Book_Room Set  roompricepro=" & "'" & CDec(Grid2.Item(bri, 6)) & "',roomDiscount='" & CStr(Grid2.Item(bri, 13)) & "' where book_no=@p0 and Room=@p1", TdocNum.Text, CStr(Grid2.Item(bri, 2)))

            Next

            ' A statement keyed on TdocNum.Text runs before the ListView2 items are written, one
            ' statement per item using subitems 1 and 2.
            Connect(ObjectsLanguage2775 & TdocNum.Text & ObjectsLanguage2782)

            For flex2 As Integer = 0 To ListView2.Items.Count - 1
                ds = ObjectsLanguage2776
                ds = ds & ObjectsLanguage2777
                ds = ds & ObjectsLanguage2778
                ds = ds & ObjectsLanguage2779
                ds = ds & ObjectsLanguage2780
                ds = ds & ObjectsLanguage10
                ds = ds & ObjectsLanguage2781 & TdocNum.Text & ObjectsLanguage2782
                ds = ds & ObjectsLanguage2783 & ListView2.Items(flex2).SubItems(1).Text & ObjectsLanguage2782
                ds = ds & ObjectsLanguage2783 & ListView2.Items(flex2).SubItems(2).Text & ObjectsLanguage2782
                ds = ds & ObjectsLanguage2784

                connect(ds)
            Next

            ' The summary row stores, in this order: the document number, the DateTimePicker1
            ' value, TbookNo, the customer code and TCusType; the room, charge, combined and paid
            ' totals; the outstanding amount; the car fields; the room list; the stay dates; the
            ' ComboBox1 index; the login name; and the CheckBox1 state.
            ds = ObjectsLanguage2785
            ds = ds & ObjectsLanguage10
            ds = ds & ObjectsLanguage2786
            ds = ds & ObjectsLanguage2787
            ds = ds & ObjectsLanguage2788
            ds = ds & ObjectsLanguage2789
            ds = ds & ObjectsLanguage2790
            ds = ds & ObjectsLanguage2791
            ds = ds & ObjectsLanguage2792
            ds = ds & ObjectsLanguage2793
            ds = ds & ObjectsLanguage2794
            ds = ds & ObjectsLanguage2795
            ds = ds & ObjectsLanguage2796
            ds = ds & ObjectsLanguage2797
            ds = ds & ObjectsLanguage2798
            ds = ds & ObjectsLanguage2799
            ds = ds & ObjectsLanguage2800
            ds = ds & ""
            ds = ds & ""
            ds = ds & ""
            ds = ds & ""
            ds = ds & ""
            ds = ds & ObjectsLanguage2780
            ds = ds & ObjectsLanguage10
            ds = ds & ObjectsLanguage2801 & TdocNum.Text & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & DateTimePicker1.Value & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & TbookNo.Text & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & TCusID1 & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & TCusType.Text & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2803
            ' The labels hold whole-unit totals in the "#,##0" format used by sum(), so these
            ' values are already rounded.
            ds = ds & ObjectsLanguage2804 & CDec(LabelTroom.Text)
            ds = ds & ObjectsLanguage2804 & CDec(LabelTpro.Text)
            ds = ds & ObjectsLanguage2804 & CDec(Labelroompro.Text)
            ds = ds & ObjectsLanguage2804 & CDec(LabelPayed.Text)
            ' The outstanding amount is the combined total minus the paid total, so 3,000 and
            ' 1,000 save 2,000.
            ds = ds & ObjectsLanguage2804 & (CDec(Labelroompro.Text) - CDec(LabelPayed.Text))
            ds = ds & ObjectsLanguage2802 & Replace(TCarType.Text, "'", "''") & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & Replace(TCarID.Text, "'", "''") & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & result & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & Tstart.Value & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & Tend.Value & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2805 & ComboBox1.SelectedIndex
            ds = ds & ObjectsLanguage2802 & loginName & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2802 & CStr(Me.CheckBox1.Checked) & ObjectsLanguage2782
            ds = ds & ObjectsLanguage2784

            connect(ds)

            MessageBox.Show(ObjectsLanguage2792)
            Me.Close()
        Else
            ' After a No answer, Button7 is enabled again and the form stays open with its data
            ' unchanged.
            Button7.Enabled = True

        End If

    End Sub



End Class
