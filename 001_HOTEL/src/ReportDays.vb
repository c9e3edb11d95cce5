''' <summary>
''' Builds and prints a one-day customer stay report. The button handler reads the YerOfDays value
''' from the Constant table and queries customers joined to their hotel-day details for a fixed
''' DETID, dated between the picker's day and the next day. It loads one row per result into the
''' localdata.ReportDays table, with a running count and running total, then binds that dataset to a
''' CrystalReportDays report shown in FrmPrint. Changing the date picker rewrites Label2 with the
''' same range text. Load calls that handler once so the label is filled at startup.
''' </summary>
Public Class ReportDays
    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        Dim com As DataSet = connect("select dbo.Constant.YerOfDays from dbo.Constant")
        ' CInt then the "00" format makes a two-digit string, e.g. 7 becomes "07". This string is
        ' appended to both date bounds in the query and to the report's range text.
        Dim YEAR As Object = Format(CInt(com.Tables(0).Rows(0).Item("YerOfDays")), "00")
        Dim year01 As Object = Format(CInt(com.Tables(0).Rows(0).Item("YerOfDays")), "00")
        ' Only detail rows with a nonzero depter count. The date range starts at the picker's date
        ' and ends at the following day.
        Dim CUSTOMER As DataSet = _
        connect("select dbo.Customer.ID,dbo.Customer.USERNAME,dbo.Customer.TYPE,dbo.Customer.NAT1, " & _
                "dbo.HotelDaysDet.IDC,dbo.HotelDaysDet.ROOM_K,dbo.HotelDaysDet.d1,dbo.HotelDaysDet.DAY01, " & _
                "dbo.HotelDaysDet.T0,dbo.HotelDayes.Notes " & _
                "from dbo.Customer inner join dbo.HotelDaysDet on  dbo.Customer.ID = dbo.HotelDaysDet.IDC " & _
                "inner join dbo.HotelDayes on dbo.HotelDaysDet.DETID =dbo.HotelDayes.DETID WHERE HotelDayes.DETID=201100001 " & _
                "and HotelDaysDet.depter<>0 and HotelDayes.DAT between '" & DateTimePicker1.Value.Date & "" & YEAR & "' and '" & _
                DateTimePicker1.Value.AddDays(1).Date & "" & year01 & "'")
        ' Clearing first stops rows from an earlier click from building up in the shared dataset.
        localdata.ReportDays.Rows.Clear()
        Dim sum As Decimal = 0
        Dim sum2 As Decimal = 0
        For i As Integer = 0 To CUSTOMER.Tables(0).Rows.Count - 1
            Dim sa As String = "$"
            ' Rows whose TYPE is "1" show NAT1 as dd/MM/yy. All other rows show "$".
            If CUSTOMER.Tables(0).Rows(i).Item("TYPE") = "1" Then sa = Format(CUSTOMER.Tables(0).Rows(i).Item("NAT1"), "dd/MM/yy")
            ' sum is the running row number. sum2 is the running total of DAY01, e.g. DAY01 values
            ' of 1.5 then 2 give "3.500" on the second row.
            sum = sum + 1
            sum2 = sum2 + CUSTOMER.Tables(0).Rows(i).Item("DAY01")
            localdata.ReportDays.AddReportDaysRow(Format(DateTimePicker1.Value, "yyyyMMdd") & "من" & YEAR & _
                                                  "" & Format(DateTimePicker1.Value.AddDays(1), "yyyyMMdd") & "" & year01 & "", _
                                                  i + 1, _
                                                  CUSTOMER.Tables(0).Rows(i).Item("username"), _
                                                  CUSTOMER.Tables(0).Rows(i).Item("idC"), _
                                                  Format(CUSTOMER.Tables(0).Rows(i).Item("d1"), "dd/MM/yy"), _
                                                  sa, _
                                                  CUSTOMER.Tables(0).Rows(i).Item("DAY01"), _
                                                  "", _
                                                  CUSTOMER.Tables(0).Rows(i).Item("DAY01"), _
                                                  sum, Format(sum2, "0.000"), "", _
                                                  CUSTOMER.Tables(0).Rows(i).Item("T0"), _
                                                  Format(CUSTOMER.Tables(0).Rows(i).Item("NAT1"), "dd/MM/yy"), _
                                                  "", "")
        Next
        ' Any open print form is closed and then shown again before the new report is bound to its
        ' viewer.
        FrmPrint.Close()
        FrmPrint.Show()
        Dim report As New CrystalReportDays()
        report.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Dim com As DataSet = connect("select dbo.Constant.YerOfDays from dbo.Constant")
        Dim ye1 As Object = Format(CInt(com.Tables(0).Rows(0).Item("YerOfDays")), "00")
        Dim YEAR As Object = Format(CInt(com.Tables(0).Rows(0).Item("YerOfDays")), "00")
        Label2.Text = "من " & Format(DateTimePicker1.Value, "yyyyMMdd") & ye1 & "" & Format(DateTimePicker1.Value.AddDays(1), "yyyyMMdd") & "" & YEAR & ""
    End Sub

    Private Sub ReportDays_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handler ignores its arguments, so Nothing is passed for both.
        DateTimePicker1_ValueChanged(Nothing, Nothing)
    End Sub
End Class
