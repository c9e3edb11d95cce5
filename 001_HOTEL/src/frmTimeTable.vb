''' <summary>
''' Builds a two-week availability grid of panels inside FlowLayoutPanel1 when the form loads.
''' loadAll clears the flow panel and adds a blank corner cell plus fifteen date headers. It then
''' adds, for each row of the title query, a title cell followed by fifteen status cells. Each
''' status cell is coloured by scanning every row of the date query for the same hall id and
''' calendar day. Cells line up under the headers only because both loops use the same day offsets
''' and every cell has the same size.
''' </summary>
Public Class frmTimeTable

    Private Sub frmTimeTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        loadAll()
    End Sub
    Sub loadAll()

        ' Removes the previous grid so that calling loadAll again rebuilds it instead of appending
        ' a second copy.
        FlowLayoutPanel1.Controls.Clear()

        ' Blank top-left cell above the title column, so date headers start in the second position
        ' of the first row.
        Dim Panels As Object = New DevComponents.DotNetBar.PanelEx
        Panels.CanvasColor = System.Drawing.SystemColors.Control
        Panels.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Panels.Location = New System.Drawing.Point(0, 0)
        Panels.Margin = New System.Windows.Forms.Padding(1)
        Panels.Name = ""
        Panels.Size = New System.Drawing.Size(65, 34)
        Panels.Style.Alignment = System.Drawing.StringAlignment.Center
        Panels.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Panels.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Panels.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Panels.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Panels.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Panels.Style.GradientAngle = 90
        Panels.TabIndex = 0
        Panels.Text = ""
        FlowLayoutPanel1.Controls.Add(Panels)
        Dim m As Object
        Dim I As Integer
        ' Offsets I-7 cover seven days before today to seven days after: I=0 is today minus 7, I=7
        ' is today, I=14 is today plus 7.
        For I = 0 To 14
            m = New DevComponents.DotNetBar.PanelEx
            m.CanvasColor = System.Drawing.SystemColors.Control
            m.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            m.Location = New System.Drawing.Point(0, 0)
            m.Margin = New System.Windows.Forms.Padding(1)
            m.Name = ""
            m.Size = New System.Drawing.Size(65, 34)
            m.Style.Alignment = System.Drawing.StringAlignment.Center
            m.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
            m.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
            m.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
            m.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
            m.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
            m.Style.GradientAngle = 90
            m.TabIndex = 0
            ' Shows weekday and day/month/year; each status cell below recomputes the same offset
            ' instead of reading this text.
            m.Text = Format(Now.AddDays(I - 7), "ddd dd/MM/yyyy")
            FlowLayoutPanel1.Controls.Add(m)
        Next
        Dim db, db2 As DataSet
        ' Both queries read hAlls ordered by id_hall: db supplies the dates that mark cells, and
        ' db2 supplies the titles that each start one grid row.
        db = connect("SELECT id_hall, [date] FROM hAlls  ORDER BY id_hall")
        db2 = connect("SELECT id_hall, title FROM hAlls  ORDER BY id_hall")
        Dim p As Object
        ' One grid row per db2 row; with zero rows only the header line is shown.
        For j As Integer = 0 To db2.Tables(0).Rows.Count - 1
            p = New DevComponents.DotNetBar.PanelEx
            p.CanvasColor = System.Drawing.SystemColors.Control
            p.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            p.Location = New System.Drawing.Point(0, 0)
            p.Margin = New System.Windows.Forms.Padding(1)
            p.Name = ""
            p.Size = New System.Drawing.Size(65, 34)
            p.Style.Alignment = System.Drawing.StringAlignment.Center
            p.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
            p.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
            p.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
            p.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
            p.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
            p.Style.GradientAngle = 90
            p.TabIndex = 0
            ' The first cell of the row shows the title that the following fifteen cells belong
            ' to.
            p.Text = db2.Tables(0).Rows(j).Item("title")
            FlowLayoutPanel1.Controls.Add(p)
            Dim xy As String
            For I = 0 To 14
                xy = ""
                ' Compares dates without time of day, so today is not treated as past; past days
                ' get their marker before the scan below.
                If Now.AddDays(I - 7).Date < Now.Date Then
                    xy = "mmk0por"
                End If
                ' Every db row is checked for every cell, so the work grows as titles × 15 × date
                ' rows.
                For k As Integer = 0 To db.Tables(0).Rows.Count - 1
                    ' Both dates are formatted to the same day string, so time of day is ignored.
                    ' A match replaces the past marker set above, so a matched past day still
                    ' shows red.
                    If db.Tables(0).Rows(k).Item("id_hall") = db2.Tables(0).Rows(j).Item("id_hall") And Format(db.Tables(0).Rows(k).Item("date"), "ddd dd/MM/yyyy") = Format(Now.AddDays(I - 7), "ddd dd/MM/yyyy") Then
                        xy = "7gzwz"
                    End If
                Next

                Dim Panel As Object = New DevComponents.DotNetBar.PanelEx
                Panel.CanvasColor = System.Drawing.SystemColors.Control
                Panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                Panel.Location = New System.Drawing.Point(0, 0)
                Panel.Margin = New System.Windows.Forms.Padding(1)
                Panel.Name = ""
                Panel.Size = New System.Drawing.Size(65, 34)
                Panel.Style.Alignment = System.Drawing.StringAlignment.Center
                ' No marker means today or a later day with no matching date row, shown in light
                ' green.
                If xy = "" Then
                    Panel.Style.BackColor1.Color = Color.FromArgb(230, 255, 230)
                    Panel.Style.BackColor2.Color = Color.FromArgb(128, 255, 128)
                ElseIf xy = "7gzwz" Then
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 230, 230)
                    Panel.Style.BackColor2.Color = Color.Red
                ElseIf xy = "mmkn" Then
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 255, 230)
                    Panel.Style.BackColor2.Color = Color.Yellow
                ElseIf xy = "mmk0por" Then
                    Panel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
                    Panel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
                End If
                Panel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
                Panel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
                Panel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
                Panel.Style.GradientAngle = 90
                Panel.TabIndex = 0
                ' Status cells carry no text, so each cell's state is shown by its colour alone.
                Panel.Text = ""
                FlowLayoutPanel1.Controls.Add(Panel)
            Next
        Next
    End Sub
End Class
