' Fills the shared localdata dataset with report rows and then either shows a Crystal Reports
' document in FrmPrint's viewer or sends it straight to a printer. Print_Dep_per reads one
' deposit's rows and the company header, and turns the login form's image into bytes for the
' header row. It then picks one of three deposit layouts by Deposit_Report. Print_Picture1 loads
' one room picture into ReportPic and previews or prints it. Both methods clear the tables they
' fill before adding rows, so a report holds only the current call's data.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.IO
Imports System.Globalization
Partial Module Print_Report

    Sub Print_Dep_per(ByVal id As String, ByVal preview As Boolean)
        ' The incoming preview value is overwritten, so the caller's choice has no effect here;
        ' whether to preview or print is decided by Deposit_preview further down.
        preview = True
        Dim dataset As DataSet
        ' Single quotes in id are doubled so the value stays inside the quoted SQL string literal.
        dataset = connect("Select * From TR_Deposit Where TR_Dep_no = '" & Replace(id, "'", "''") & "'")
        Dim ds9 As DataSet
        ' Only the first Company row is used for the header, and an empty Company table makes
        ' Rows(0) throw below.
        ds9 = connect("Select company_name,company_tax_id,company_branch,company_address,company_phone From Company")
        Dim _savecode_picture As Object

        ' The login image is written to NO-IMG.jpg under PathF and read back only to get its bytes
        ' for the Bill_H row; the file is overwritten on every call.
        login.ReflectionImage1.Image.Save(PathF & "NO-IMG.jpg")
        Dim fs As System.IO.FileStream
        ' FileMode.Open needs the file to exist, which the Save just above ensures.
        fs = New System.IO.FileStream(PathF & "NO-IMG.jpg", System.IO.FileMode.Open)
        _savecode_picture = New BinaryReader(fs)
        ' Reads the whole file in one call, using the stream length as the byte count.
        Dim imggg() As Byte = _savecode_picture.ReadBytes(CInt(_savecode_picture.BaseStream.Length))
        fs.Close()
        ' Both tables are cleared so rows from an earlier deposit never appear on this report.
        localdata.ReportDep.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        localdata.Bill_H.AddBill_HRow(ds9.Tables(0).Rows(0)("company_name").ToString, _
                                      ds9.Tables(0).Rows(0)("company_address").ToString, ds9.Tables(0).Rows(0)("company_phone").ToString, _
                                      ds9.Tables(0).Rows(0)("company_tax_id").ToString, ds9.Tables(0).Rows(0)("company_branch").ToString, imggg)

        ' Each row of the deposit becomes one report line, except rows whose price is zero.
        For i = 0 To dataset.Tables(0).Rows.Count - 1

            If dataset.Tables(0).Rows(i)("TR_Dep_price") <> 0 Then

                ' The full name is first name, a space and last name, so "A" and "B" give "A B".
                ' The check-in day is formatted as dd/MM/yyyy, and the price is also passed as
                ' Thai baht words from ThaiBahtText.
                localdata.ReportDep.AddReportDepRow(dataset.Tables(0).Rows(i)("TR_Dep_name") & _
                                                       " " & dataset.Tables(0).Rows(i)("TR_Dep_lname"), _
                                                       Format(dataset.Tables(0).Rows(i)("TR_Dep_day_in"), _
                                                              "dd/MM/yyyy"), dataset.Tables(0).Rows(i)("TR_Dep_name") & _
                                                       " " & dataset.Tables(0).Rows(i)("TR_Dep_lname"), _
                                                       dataset.Tables(0).Rows(i)("TR_Dep_lname"), dataset.Tables(0).Rows(i)("TR_Dep_room"), _
                                                       dataset.Tables(0).Rows(i)("TR_Dep_price"), DecimalToText_TH.ThaiBahtText(CDbl(CDec(dataset.Tables(0).Rows(i)("TR_Dep_price")))))
            End If
        Next
        ' Only the exact string "YES" shows the report on screen; any other value prints it.
        If Deposit_preview = "YES" Then
            ' Closing and reshowing the form gives the viewer a fresh start before the new source
            ' is attached.
            FrmPrint.Close()
            FrmPrint.Show()

            ' Only these three layout names are handled; any other value shows the form with no
            ' report set.
            If Deposit_Report = "ReportDep7_15" Then
                Dim cr15 As New ReportDocument
                ' A custom layout file named with the _BriveDex suffix directly under Path_Program
                ' takes priority over the standard one in the Report folder.
                If File.Exists(Path_Program & "ReportDep7_15_BriveDex.rpt") = True Then
                    cr15.Load(Path_Program & "ReportDep7_15_BriveDex.rpt")
                Else
                    cr15.Load(Path_Program & "\Report\ReportDep7_15.rpt")
                End If

                ' The whole dataset is bound, so the layout can read both ReportDep and Bill_H.
                cr15.SetDataSource(localdata)

                FrmPrint.CrystalReportViewer1.ReportSource = cr15
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf Deposit_Report = "ReportDep2_58" Then
                Dim cr15 As New ReportDocument
                If File.Exists(Path_Program & "ReportDep2_58_BriveDex.rpt") = True Then
                    cr15.Load(Path_Program & "ReportDep2_58_BriveDex.rpt")
                Else
                    cr15.Load(Path_Program & "\Report\ReportDep2_58.rpt")
                End If

                cr15.SetDataSource(localdata)

                FrmPrint.CrystalReportViewer1.ReportSource = cr15
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf Deposit_Report = "ReportDep2_80" Then
                Dim cr15 As New ReportDocument
                If File.Exists(Path_Program & "ReportDep2_80_BriveDex.rpt") = True Then
                    cr15.Load(Path_Program & "ReportDep2_80_BriveDex.rpt")
                Else
                    cr15.Load(Path_Program & "\Report\ReportDep2_80.rpt")
                End If

                cr15.SetDataSource(localdata)

                FrmPrint.CrystalReportViewer1.ReportSource = cr15
                FrmPrint.CrystalReportViewer1.RefreshReport()
            End If
        Else
            ' When the configured printer is the XPS writer, the print dialog from ShowPrinter
            ' decides. Printing goes ahead only when it returns True, using the printer and page
            ' range chosen in PrintSet.
            If FrmSettings.Print2.Text = "Microsoft XPS Document Writer" Then
                If ShowPrinter() = True Then

                    If Deposit_Report = "ReportDep7_15" Then
                        Dim prr As New ReportDocument
                        If File.Exists(Path_Program & "ReportDep7_15_BriveDex.rpt") = True Then
                            prr.Load(Path_Program & "ReportDep7_15_BriveDex.rpt")
                        Else
                            prr.Load(Path_Program & "\Report\ReportDep7_15.rpt")
                        End If

                        prr.SetDataSource(localdata)
                        prr.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ' The paper is set to A5 through getPaperSize for the chosen printer.
                        prr.PrintOptions.PaperSize = getPaperSize("A5", PrintSet.PrinterSettings.PrinterName)
                        ' The copy count comes from copy_ใบมัดจำ, the copies are collated, and the
                        ' page range is taken from PrintSet.
                        prr.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        prr.Dispose()

                    ElseIf Deposit_Report = "ReportDep2_58" Then
                        Dim prr As New ReportDocument
                        If File.Exists(Path_Program & "ReportDep2_58_BriveDex.rpt") = True Then
                            prr.Load(Path_Program & "ReportDep2_58_BriveDex.rpt")
                        Else
                            prr.Load(Path_Program & "\Report\ReportDep2_58.rpt")
                        End If

                        prr.SetDataSource(localdata)
                        prr.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        prr.PrintOptions.PaperSize = getPaperSize("A5", PrintSet.PrinterSettings.PrinterName)
                        prr.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        prr.Dispose()
                    ElseIf Deposit_Report = "ReportDep2_80" Then
                        Dim prr As New ReportDocument
                        If File.Exists(Path_Program & "ReportDep2_80_BriveDex.rpt") = True Then
                            prr.Load(Path_Program & "ReportDep2_80_BriveDex.rpt")
                        Else
                            prr.Load(Path_Program & "\Report\ReportDep2_80.rpt")
                        End If

                        prr.SetDataSource(localdata)
                        prr.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        prr.PrintOptions.PaperSize = getPaperSize("A5", PrintSet.PrinterSettings.PrinterName)
                        prr.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        prr.Dispose()
                    End If
                End If
            Else
                ' For any other printer, report classes built into the program are used instead of
                ' .rpt files, and they print to the printer named in FrmSettings.Print2.
                If Deposit_Report = "ReportDep7_15" Then
                    Dim cr15 As New ReportDep
                    cr15.SetDataSource(localdata)
                    cr15.PrintOptions.PrinterName = FrmSettings.Print2.Text
                    ' Only this layout sets A5 in this path; the other two keep the paper size
                    ' stored in the report.
                    cr15.PrintOptions.PaperSize = getPaperSize("A5", FrmSettings.Print2.Text)
                    cr15.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    cr15.Dispose()

                ElseIf Deposit_Report = "ReportDep2_58" Then
                    Dim cr15 As New ReportDep2_58
                    cr15.SetDataSource(localdata)
                    cr15.PrintOptions.PrinterName = FrmSettings.Print2.Text


                    cr15.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                    cr15.Dispose()
                ElseIf Deposit_Report = "ReportDep2_80" Then
                    Dim cr15 As New ReportDep2_80
                    cr15.SetDataSource(localdata)
                    cr15.PrintOptions.PrinterName = FrmSettings.Print2.Text
                    cr15.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                    cr15.Dispose()
                End If
            End If
        End If


    End Sub
    Sub Print_Picture1(ByVal id As String, ByVal preview As Boolean)
        Dim dataset As DataSet
        ' The id is parsed with the invariant culture, so "12.0" is read the same on any locale. A
        ' non-numeric id throws before any query runs.
        Dim roomNumber As Decimal = Decimal.Parse(id, NumberStyles.Float, CultureInfo.InvariantCulture)
        ' Formatting with the invariant culture keeps a dot as the decimal separator in the SQL
        ' text.
        dataset = connect("Select TR_picture From room_number Where TR_number = " & roomNumber.ToString(CultureInfo.InvariantCulture))
        localdata.ReportPic.Rows.Clear()
        ' Only the first matching room row is used, and no match makes Rows(0) throw.
        localdata.ReportPic.AddReportPicRow(dataset.Tables(0).Rows(0)("TR_picture"))

        ' Unlike the deposit report, this method does honour the caller's preview flag.
        If preview = True Then
            FrmPrint.Close()
            FrmPrint.Show()
            Dim prr As New ReportPictures
            prr.SetDataSource(localdata)
            FrmPrint.CrystalReportViewer1.ReportSource = prr
            FrmPrint.CrystalReportViewer1.RefreshReport()
        Else
            Dim prr As New ReportPictures
            prr.SetDataSource(localdata)
            prr.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
            ' The copies, collation and page range all come from the shared PrintSet settings.
            prr.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
            prr.Dispose()
        End If
        ' The table is emptied again after use, leaving ReportPic empty between calls.
        localdata.ReportPic.Rows.Clear()
    End Sub
End Module
