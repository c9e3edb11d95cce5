''' <summary>
''' Lists the rooms whose Available field is 'true' in a printable report. The button handler
''' queries Entrance_Exit and refills the shared localdata ReportDays table with one row per room.
''' It then binds that table to a CrystalReportCleanRoom, shows the report in FrmPrint and closes
''' this form.
''' </summary>
Public Class ReportCleanRoom
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim locData As DataSet
        locData = Connect("Select * From Entrance_Exit Where Available='true'")
        ' Rows from an earlier report are cleared so the printout lists only rooms returned by
        ' this query.
        localdata.ReportDays.Rows.Clear()
        Dim myrpt As CrystalReportCleanRoom
        Dim I As Decimal = 0
        For x As Integer = 0 To locData.Tables(0).Rows.Count - 1
            I += 1
            ' Each row gets today's date, its position counting from 1 (x + 1) and the same count
            ' again in I, so the third room carries 3 in both; the unused columns get empty
            ' strings.
            localdata.ReportDays.AddReportDaysRow(Format(Date.Now, "yyyy/MM/dd"), x + 1, locData.Tables(0).Rows(x).Item("Room_ID"), locData.Tables(0).Rows(x).Item("Room_Type"), "", "", "", "", "", I, "", "", "", "", "", "")
        Next
        FrmPrint.Close()
        FrmPrint.Show()
        myrpt = New CrystalReportCleanRoom
        myrpt.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = myrpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        Me.Close()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ReportDays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateTimePicker1_ValueChanged(Nothing, Nothing)
    End Sub
End Class
