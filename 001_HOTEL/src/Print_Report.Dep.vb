Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Module Print_Report

    Public Sub Print_Dep(ByVal id As String, ByVal preview As Boolean, Optional ByVal NOTIN As String = "")
        preview = True

        Dim preferencedata As DataSet
        Dim connectdata As DataSet
        Dim fs As FileStream
        Dim br As Object
        Dim imgbinary As Byte()

        If NOTIN <> "" Then
            NOTIN = "Kt uqt≈" & NOTIN & ")"
        End If
        ' Rows with a zero t$Dprice are filtered out here and again in the loop below. The id is
        ' handed to connect along with the SQL text to fill @p0, and a non-empty NOTIN clause is
        ' appended after the price test.
        connectdata = connect("SELECT * from t$tnP r WHERE t$DEPId=@p0 And  t$Dprice <>0 " & NOTIN, id)
        preferencedata = connect("SELECT * from t$config")
        ' The logo is saved to PathF and read back so the header row gets its bytes. The same file
        ' is overwritten on every call, so it must not be held open elsewhere.
        Login.ReflectionImage1.Image.Save(PathF + "logo.jpg")
        fs = New FileStream(PathF & "logo.jpg", FileMode.Open)
        br = New BinaryReader(fs)
        ' The whole file is read in one call, sized from the stream length, before the stream is
        ' closed.
        imgbinary = br.ReadBytes(CInt(br.BaseStream.Length))
        fs.Close()

        ' localdata is shared between prints, so both tables are cleared first and the receipt
        ' shows only this deposit.
        localdata.ReportDep.Rows.Clear()
        localdata.Bill_H.Rows.Clear()
        ' Only the first t$config row is used, and it must exist or Rows(0) throws. The values go
        ' in as name, address, phone, tax and branch, then the image, so Bill_H always holds
        ' exactly one header row.
        localdata.Bill_H.AddBill_HRow(preferencedata.Tables(0).Rows(0)("t$ShopName").ToString(), preferencedata.Tables(0).Rows(0)("t$ShopAddress").ToString, preferencedata.Tables(0).Rows(0)("t$ShopPhone").ToString, preferencedata.Tables(0).Rows(0)("t$ShopTAX").ToString, preferencedata.Tables(0).Rows(0)("t$ShopBRANCH_NO").ToString, imgbinary)

        For c As Integer = 0 To connectdata.Tables(0).Rows.Count - 1


            ' If every fetched line has a zero price, the receipt has a header and no lines.
            If connectdata.Tables(0).Rows(c).Item("t$Dprice") <> 0 Then
                localdata.ReportDep.AddReportDepRow(connectdata.Tables(0).Rows(c).Item("t$Dname") & " " & connectdata.Tables(0).Rows(c).Item("t$Dlastname"), Format(connectdata.Tables(0).Rows(c).Item("t$date"), "dd MMM yyyy"), connectdata.Tables(0).Rows(c).Item("t$Dname") & " " & connectdata.Tables(0).Rows(c).Item("t$Dlastname"), connectdata.Tables(0).Rows(c).Item("t$Dlastname"), connectdata.Tables(0).Rows(c).Item("t$DRefer"), connectdata.Tables(0).Rows(c).Item("t$Dprice"), DecimalToText_TH.ThaiBahtText(Convert.ToDouble(CDec(connectdata.Tables(0).Rows(c).Item("t$Dprice")))))
            End If
        Next

        ' The preview argument was overwritten above, so this global alone picks between the
        ' viewer and the printer. Only the exact text "enable" opens the viewer.
        If Deposit_preview = "enable" Then

            ' Closing and then showing the form opens the viewer fresh for this report.
            FrmPrint.Close()
            FrmPrint.Show()
            ' Deposit_Report must match one of the three names exactly, or nothing is shown or
            ' printed.
            If Deposit_Report = "ใบมัดจำ" Then

                Dim Rdocument As New ReportDocument


                ' A Report1.rpt in the "(มีCN)" folder wins over the other layout. For the first
                ' name the fallback folder is "(ไม่มีCN)", while the other two names fall back to
                ' a folder with no suffix.
                If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt") Then
                    Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt")
                Else
                    Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(ไม่มีCN)\Report1.rpt")
                End If
                ' The whole localdata set is bound, so the report reads both the Bill_H header and
                ' the ReportDep lines filled above.
                Rdocument.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = Rdocument
                FrmPrint.CrystalReportViewer1.RefreshReport()

            ElseIf Deposit_Report = "ใบมัดจำ 1" Then
                Dim Rdocument1 As New ReportDocument

                If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt") Then
                    Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt")
                Else
                    Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1\Report1.rpt")
                End If
                Rdocument1.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = Rdocument1
                FrmPrint.CrystalReportViewer1.RefreshReport()

            ElseIf Deposit_Report = "ใบมัดจำ 2" Then
                Dim Rdocument2 As New ReportDocument

                If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt") Then
                    Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt")
                Else
                    Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2\Report1.rpt")
                End If
                Rdocument2.SetDataSource(localdata)
                FrmPrint.CrystalReportViewer1.ReportSource = Rdocument2
                FrmPrint.CrystalReportViewer1.RefreshReport()

            End If

        Else

            ' Only when Print2 matches Printer_Cu does the user pick a printer. If ShowPrinter
            ' returns False, nothing is printed.
            If FrmSettings.Print2.Text = Printer_Cu Then
                If ShowPrinter() = True Then

                    If Deposit_Report = "ใบมัดจำ" Then
                        Dim Rdocument As New ReportDocument

                        If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt") Then
                            Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt")
                        Else
                            Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(ไม่มีCN)\Report1.rpt")
                        End If
                        Rdocument.SetDataSource(localdata)
                        ' The printer name and paper size are taken from PrintSet, as the dialog
                        ' left it, and the paper size is resolved by getPaperSize from Paper_print
                        ' for that printer.
                        Rdocument.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        Rdocument.PrintOptions.PaperSize = getPaperSize(Paper_print, PrintSet.PrinterSettings.PrinterName)

                        ' The number of copies comes from copy_ใบมัดจำ, not the dialog, and copies
                        ' are always collated. Only the page range is taken from PrintSet.
                        Rdocument.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        ' The document is disposed once printing returns. The viewer branches keep
                        ' theirs, because the viewer still holds it as its source.
                        Rdocument.Dispose()
                    ElseIf Deposit_Report = "ใบมัดจำ 2" Then
                        Dim Rdocument2 As New ReportDocument
                        If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt") Then
                            Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt")
                        Else
                            Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2\Report1.rpt")
                        End If
                        Rdocument2.SetDataSource(localdata)
                        Rdocument2.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        Rdocument2.PrintOptions.PaperSize = getPaperSize(Paper_print, PrintSet.PrinterSettings.PrinterName)

                        Rdocument2.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        Rdocument2.Dispose()
                    ElseIf Deposit_Report = "ใบมัดจำ 1" Then
                        Dim Rdocument1 As New ReportDocument

                        If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt") Then
                            Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt")
                        Else
                            Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1\Report1.rpt")
                        End If
                        Rdocument1.SetDataSource(localdata)
                        Rdocument1.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        Rdocument1.PrintOptions.PaperSize = getPaperSize(Paper_print, PrintSet.PrinterSettings.PrinterName)

                        Rdocument1.PrintToPrinter(copy_ใบมัดจำ, True, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        Rdocument1.Dispose()
                    End If

                End If
            Else
                ' For any other printer there is no dialog, and the printer name in Print2 is used
                ' as it stands.
                If Deposit_Report = "ใบมัดจำ" Then
                    Dim Rdocument As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt") Then
                        Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(มีCN)\Report1.rpt")
                    Else
                        Rdocument.Load(Path_Program & "\Report\ใบมัดจำ(ไม่มีCN)\Report1.rpt")
                    End If

                    Rdocument.SetDataSource(localdata)
                    Rdocument.PrintOptions.PrinterName = FrmSettings.Print2.Text
                    Rdocument.PrintOptions.PaperSize = getPaperSize(Paper_print, FrmSettings.Print2.Text)
                    ' The page range is passed as 0, 0 instead of being read from PrintSet, so
                    ' this branch never depends on a dialog having been shown.
                    Rdocument.PrintToPrinter(copy_ใบมัดจำ, True, 0, 0)
                    Rdocument.Dispose()
                ElseIf Deposit_Report = "ใบมัดจำ 2" Then
                    Dim Rdocument2 As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt") Then
                        Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2(มีCN)\Report1.rpt")
                    Else
                        Rdocument2.Load(Path_Program & "\Report\ใบมัดจำ 2\Report1.rpt")
                    End If
                    Rdocument2.SetDataSource(localdata)
                    Rdocument2.PrintOptions.PrinterName = FrmSettings.Print2.Text
                    Rdocument2.PrintOptions.PaperSize = getPaperSize(Paper_print, FrmSettings.Print2.Text)
                    Rdocument2.PrintToPrinter(copy_ใบมัดจำ, True, 0, 0)
                    Rdocument2.Dispose()
                ElseIf Deposit_Report = "ใบมัดจำ 1" Then
                    Dim Rdocument1 As New ReportDocument
                    If System.IO.File.Exists(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt") Then
                        Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1(มีCN)\Report1.rpt")
                    Else
                        Rdocument1.Load(Path_Program & "\Report\ใบมัดจำ 1\Report1.rpt")
                    End If
                    Rdocument1.SetDataSource(localdata)
                    Rdocument1.PrintOptions.PrinterName = FrmSettings.Print2.Text
                    Rdocument1.PrintOptions.PaperSize = getPaperSize(Paper_print, FrmSettings.Print2.Text)
                    Rdocument1.PrintToPrinter(copy_ใบมัดจำ, True, 0, 0)
                    Rdocument1.Dispose()
                End If

            End If
        End If

    End Sub

End Module
