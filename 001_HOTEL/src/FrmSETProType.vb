''' <summary>
''' Lets the user add, edit and delete product types (pro_type rows) through two text boxes, a list
''' view and a context menu. load_type fills ListView1 with id, code and name columns and resets the
''' form to add mode. Button1's caption is the mode flag: the edit menu item switches it to Bupdate
''' and remembers the chosen code in lastcode, and the Button1 handler branches on that caption.
''' Every successful save or delete calls load_type, so the form always returns to add mode with a
''' fresh list.
''' </summary>
Public Class FrmSETProType

    Dim Badd = "เพิ่ม"
    Dim Bupdate = "แก้ไข"
    ''' <summary>
    ''' Code of the row picked through the edit menu item; the update branch reads it to find
    ''' dependent rows in pro and pro_nlist.
    ''' </summary>
    Dim lastcode As String = ""

    Private Sub add_seeds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_type()
    End Sub
    ''' <summary>
    ''' Also used as the form's reset: clears both inputs and restores the add caption. The list
    ''' view columns are indexed 0 for id, 1 for code and 2 for name; other methods rely on that
    ''' order.
    ''' </summary>
    Sub load_type()

        Button1.Text = Badd
        TextBox1.Text = ""
        TextBox2.Text = ""

        ListView1.Items.Clear()

        Dim ds1 As DataSet = connect("SELECT * FROM pro_type ")

        If ds1.Tables(0).Rows.Count <> 0 Then

            ListView1.Items.Clear()

            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1

                With ListView1
                    .Items.Add(ds1.Tables(0).Rows(i).Item("Pro_type_id"))
                    .Items(.Items.Count - 1).SubItems.Add(ds1.Tables(0).Rows(i).Item("Pro_type_code"))
                    .Items(.Items.Count - 1).SubItems.Add(ds1.Tables(0).Rows(i).Item("Pro_type_name"))
                End With

            Next

        End If



    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, so O'Neil becomes
    ''' O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Both fields must be filled before either branch runs; the mode comes from comparing
    ''' Button1.Text with Badd.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If TextBox1.Text = "" Then

            MessageBox.Show("กรุณาระบุรหัส")
            Exit Sub

        ElseIf TextBox2.Text = "" Then

            MessageBox.Show("กรุณาระบุรายการประเภท")
            Exit Sub

        End If

        If Button1.Text = Badd Then

            ' In add mode an existing row with the same code stops the insert, so codes stay
            ' unique among inserts done here.
            Dim d1 As DataSet = connect("SELECT * FROM pro_type WHERE Pro_type_code = '" & SqlText(TextBox1.Text) & "'")

            If d1.Tables(0).Rows.Count <> 0 Then
                MessageBox.Show("มีรหัสไม่สามารถใช้ซ้ำได้")
            Else
                Dim Sql As Object = ""
                Sql = "INSERT INTO pro_type "
                Sql &= "(Pro_type_code,Pro_type_name) "
                Sql &= "VALUES "
                Sql &= "("
                Sql &= "'" & SqlText(TextBox1.Text) & "'"
                Sql &= ",'" & SqlText(TextBox2.Text) & "'"
                Sql &= ")"

                connect(Sql)
                MessageBox.Show("บันทึกเรียบร้อยแล้ว")

            End If


        Else

            ' In update mode, rows in pro and then pro_nlist whose pro_type_id equals the old code
            ' are rewritten before pro_type itself changes.
            Dim seed As DataSet = connect("SELECT * FROM pro WHERE pro_type_id = '" & SqlText(lastcode) & "' ")

            For i As Integer = 0 To seed.Tables(0).Rows.Count - 1
                connect("UPDATE pro SET pro_type_id = '" & SqlText(seed.Tables(0).Rows(i).Item("pro_type_id").ToString.Replace(lastcode & "|", TextBox2.Text & "|")) & "' WHERE pro_id = '" & SqlText(seed.Tables(0).Rows(i).Item("Pro_type_id").ToString) & "'")
            Next

            Dim seed2 As DataSet = connect("SELECT * FROM pro_nlist WHERE pro_type_id = '" & SqlText(lastcode) & "' ")

            For i As Integer = 0 To seed2.Tables(0).Rows.Count - 1
                connect("UPDATE pro_nlist SET pro_type_id = '" & SqlText(seed2.Tables(0).Rows(i).Item("pro_type_id").ToString.Replace(lastcode & "|", TextBox2.Text & "|")) & "' WHERE pro_id = '" & SqlText(seed2.Tables(0).Rows(i).Item("Pro_type_id").ToString) & "'")
            Next

            ' The id comes from the list view's current selection, so a row must still be selected
            ' when the button is pressed.
            connect(String.Format("UPDATE pro_type SET Pro_type_code = '{0}', Pro_type_name = '{1}' WHERE Pro_type_id = '{2}' ", _
                        SqlText(TextBox1.Text), SqlText(TextBox2.Text), SqlText(ListView1.SelectedItems(0).SubItems(0).Text)))
            MessageBox.Show("อัปเดทเรียบร้อย")

        End If

        load_type()
    End Sub

    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click

        DEL_item()

    End Sub

    ''' <summary>
    ''' Needs a selected row and a Yes answer before it touches the database.
    ''' </summary>
    Sub DEL_item()

        If ListView1.SelectedItems.Count <> 0 Then

            If MessageBox.Show(" คุณต้องการลบ " & ListView1.SelectedItems(0).SubItems(2).Text & " หรือไม่ ", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                ' The reference check uses the code column (SubItems(1)) against pro, while the
                ' delete below uses the id column (SubItems(0)).
                Dim d As DataSet = connect("SELECT * FROM pro WHERE pro_type_id = '" & SqlText(ListView1.SelectedItems(0).SubItems(1).Text) & "' ")

                If d.Tables(0).Rows.Count <> 0 Then

                    MessageBox.Show("มีข้อมูลลูกข่ายไม่สามารถลบได้", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If

                connect("DELETE FROM pro_type WHERE Pro_type_id = '" & SqlText(ListView1.SelectedItems(0).SubItems(0).Text) & "'")
                MessageBox.Show("ลบเรียบร้อย", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

                load_type()

            End If

        Else

            MessageBox.Show("เลือกอย่างน้อย 1 ข้อมูลจึงจะลบได้", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Copies the selected row into the text boxes and switches Button1 to update mode; nothing is
    ''' written until Button1 is pressed.
    ''' </summary>
    Private Sub แกไขToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แกไขToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then

            Button1.Text = Bupdate
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            lastcode = ListView1.SelectedItems(0).SubItems(1).Text

        Else

            MessageBox.Show("เลือกอย่างน้อย 1 ข้อมูลจึงจะลบได้", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If
    End Sub
End Class
