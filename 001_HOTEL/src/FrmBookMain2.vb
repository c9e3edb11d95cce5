Partial Public Class FrmBookMain2
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TimeMaxzimize As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Tcustname As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents checkbox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader

    Private Sub TimeMaxzimize_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeMaxzimize.Tick
        ' Turns the timer off first so it fires only once. Setting Normal and then Maximized makes
        ' the form maximize again after Load has finished, not only during form creation.
        Me.TimeMaxzimize.Enabled = False
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FrmSaleMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The value is a string made of the current month, a fragment and the current year, which
        ' Visual Basic converts to a Date when it is assigned. The result depends on the current
        ' culture's date parsing.
        Me.DateTimePicker1.Value = System.DateTime.Now.Month & HiddenString.GetString(150344) & System.DateTime.Now.Year
        ' DaysInMonth supplies the last day of the current month, so the end picker lands on that
        ' month's final day. For example, month 2 of a leap year gives 29.
        Me.DateTimePicker2.Value = System.DateTime.Now.Month & HiddenString.GetString(71240) & System.DateTime.DaysInMonth(System.DateTime.Now.Year, System.DateTime.Now.Month) & HiddenString.GetString(71240) & System.DateTime.Now.Year

        ' Starts the one-shot timer so the maximize in TimeMaxzimize_Tick happens after Load
        ' returns.
        Me.TimeMaxzimize.Enabled = True
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Search()
    End Sub
    ''' <summary>
    ''' Builds one query string from a fixed head, the optional filters and a fixed tail. It runs
    ''' the query through connect and fills ListView1 with one row per result row. Colours each row
    ''' by its status column.
    ''' </summary>
    Sub Search()
        Cursor = Cursors.WaitCursor

        Dim str As Object = HiddenString.GetString(268056)
        ' Each filter is appended only when its field is filled in. Single quotes in typed text
        ' are doubled so they stay inside the quoted literal.
        If Tเลขที่.Text <> "" Then
            str = str & HiddenString.GetString(241200) & Replace(Tเลขที่.Text, "'", "''") & HiddenString.GetString(156372)
        End If
        If Tcustname.Text <> "" Then
            str = str & HiddenString.GetString(266956) & Replace(Tcustname.Text, "'", "''") & HiddenString.GetString(267016) & Replace(Tcustname.Text, "'", "''") & HiddenString.GetString(242956)
        End If
        ' The date-range filter uses only the date part of both pickers. It applies only while
        ' checkbox1 is ticked, which also enables the pickers through checkbox1_CheckedChanged.
        If checkbox1.Checked Then
            str = str & HiddenString.GetString(267078) & DateTimePicker1.Value.Date & HiddenString.GetString(75532) & DateTimePicker2.Value.Date & HiddenString.GetString(252032)
        End If
        ' The closing fragment is always appended, even when no filter was added.
        str = str & HiddenString.GetString(267132)

        ' The old rows are cleared before querying so repeated searches do not pile up.
        ListView1.Items.Clear()
        Dim ds As DataSet = connect(str)
        Dim sum As Decimal = 0

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Records the index the new item will have, so the SubItems calls below address that
            ' row.
            Dim x As Integer = ListView1.Items.Count
            ' The first column counts down from the row count. With 5 result rows it shows 5, 4,
            ' 3, 2, 1.
            ListView1.Items.Add(ds.Tables(0).Rows.Count - i)
            ' This value becomes SubItems(1), which ListView1_SelectedIndexChanged uses as the key
            ' for its two detail queries. Keep this column in second place.
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(241468)))
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(148030)).ToString & HiddenString.GetString(56836) & ds.Tables(0).Rows(i).Item(HiddenString.GetString(148062)).ToString)
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(148112)))
            ' The columns must be added in this exact order to match ListView1's column headers.
            ListView1.Items(x).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(241446)), HiddenString.GetString(74584)))
            ListView1.Items(x).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(241606)), HiddenString.GetString(267180)))
            ListView1.Items(x).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(148236)), HiddenString.GetString(59020)))
            ListView1.Items(x).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(267216)), HiddenString.GetString(59020)))
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(241486)))
            ' Rows whose status equals the first fragment get white text on red. Rows matching the
            ' second fragment get a light green background. Any other status keeps the default
            ' colours.
            If ds.Tables(0).Rows(i).Item(HiddenString.GetString(241486)).ToString = HiddenString.GetString(57118) Then
                ListView1.Items(x).ForeColor = Color.White
                ListView1.Items(x).BackColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item(HiddenString.GetString(241486)).ToString = HiddenString.GetString(57822) Then
                ListView1.Items(x).BackColor = Color.LightGreen
            End If
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(267248)).ToString)
            ListView1.Items(x).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(268154)).ToString)

            ' Runs after the status colouring. A row not in the red status whose two compared
            ' values differ gets blue text, which overrides ForeColor but keeps any light green
            ' background. Because And is used, both conditions are always evaluated.
            If ds.Tables(0).Rows(i).Item(HiddenString.GetString(241486)).ToString <> HiddenString.GetString(57118) And ds.Tables(0).Rows(i).Item(HiddenString.GetString(148236)) <> ds.Tables(0).Rows(i).Item(HiddenString.GetString(267216)) Then
                ListView1.Items(x).ForeColor = Color.Blue
            End If
        Next
        ' The wait cursor is reset only after every row has been added.
        Cursor = Cursors.Default
    End Sub

    Private Sub checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkbox1.CheckedChanged
        DateTimePicker1.Enabled = checkbox1.Checked
        DateTimePicker2.Enabled = checkbox1.Checked
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared. This guard stops the
        ' detail lists from being cleared or requeried in that case.
        If ListView1.SelectedItems.Count <> 0 Then
            ListView2.Items.Clear()
            ListView3.Items.Clear()
            ' Both detail queries use the second-column text of the selected row as their key,
            ' between a head fragment and the same closing fragment.
            Dim ds As DataSet = connect(HiddenString.GetString(182340) & ListView1.SelectedItems(0).SubItems(1).Text & HiddenString.GetString(58600))
            Dim ds2 As DataSet = connect(HiddenString.GetString(268186) & ListView1.SelectedItems(0).SubItems(1).Text & HiddenString.GetString(58600))
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                With ListView2
                    Dim n As Integer = .Items.Count
                    ' In both detail lists, the first column comes from the same field and the
                    ' second column is a 1-based running number.
                    .Items.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(59198)))
                    .Items(n).SubItems.Add(i + 1)
                    .Items(n).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(259194)))
                    .Items(n).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(259226)), HiddenString.GetString(240152)))
                    .Items(n).SubItems.Add(ds.Tables(0).Rows(i).Item(HiddenString.GetString(230686)))
                    .Items(n).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(230458)), HiddenString.GetString(59020)))
                    .Items(n).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(259256)), HiddenString.GetString(59020)))
                    .Items(n).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(253426)), HiddenString.GetString(150674)))
                    .Items(n).SubItems.Add(Format(ds.Tables(0).Rows(i).Item(HiddenString.GetString(253460)), HiddenString.GetString(150674)))
                End With
            Next
            ' ListView3 is filled from the second result set in the same way as ListView2, but
            ' with its own set of columns.
            For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                With ListView3
                    Dim n As Integer = .Items.Count
                    .Items.Add(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(59198)))
                    .Items(n).SubItems.Add(i + 1)
                    .Items(n).SubItems.Add(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(264674)))
                    .Items(n).SubItems.Add(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(230824)))
                    .Items(n).SubItems.Add(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(230792)))
                    .Items(n).SubItems.Add(Format(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(230806)), HiddenString.GetString(59020)))
                    .Items(n).SubItems.Add(Format(ds2.Tables(0).Rows(i).Item(HiddenString.GetString(264706)), HiddenString.GetString(59020)))
                End With
            Next
        End If
    End Sub

End Class
