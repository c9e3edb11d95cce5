Imports HOTEL
Imports HOTEL.Module1

' HOTEL as its users run it: a save prints to the viewer with the shipped print settings,
' an error left unhandled is shown and the program goes on, a list report's preview has pages.
Public Class RunTests
    ' A room is checked in and paid with one food coupon a night: the save prints the registration
    ' card, the cash bill and, last in the viewer, the coupons.
    <Fact>
    Public Sub CheckIn_SaveWithTheShippedPrintSettings_PrintsTheCardTheBillAndTheCoupons()
        Ui.Run(Sub()
                   checkin_mode = "CheckIn"
                   Dim f As New FrmCheckIn With {.tmp_room = "201", .Fstart = Today.AddDays(70).AddHours(14), .Fend = Today.AddDays(71).AddHours(12)}
                   CheckInTests.Answering(Sub() f.Show())
                   CheckInTests.PickGuest(f, "0822222222")
                   f.Grid1(1, 18) = "1"
                   f.Button13.PerformClick()

                   Dim msgs = CheckInTests.Answering(Sub() f.Button7.PerformClick())
                   Assert.Equal({"ยืนยันการบันทึกข้อมูลการเข้าพัก ?", "FormConfirmPay", "FormShowDEP", "บันทึกข้อมูลเรียบร้อยแล้ว"}, msgs)
                   Assert.Equal({"201|สมหญิง รักดี"}, localdata.ReportReg.Cast(Of DataRow).Select(Function(r) r(3) & "|" & r(5)))
                   Assert.Equal("201", localdata.ReportBillCash.Rows(0)(7))
                   Dim viewer = HOTEL.My.MyProject.Forms.FrmPrint
                   Assert.True(viewer.Visible)
                   Assert.IsType(Of ReportCupon80)(viewer.CrystalReportViewer1.ReportSource)
                   Dim cin = connect("SELECT room_no FROM cin WHERE cin_no = @p0", f.TdocNum.Text).Tables(0)
                   Assert.NotEmpty(cin.Rows)
                   Assert.Equal(cin.Rows.Cast(Of DataRow).Select(Function(r) r(0)), localdata.ReportCupon.Cast(Of DataRow).Select(Function(r) r(4)))
                   Assert.Contains(vbTab & "201" & vbTab, viewer.CrystalReportViewer1.Controls(0).Text)
                   viewer.Close()
               End Sub)
    End Sub

    ' FrmAddReg's save and print: the card is saved and Print_Reg shows it in the viewer.
    <Fact>
    Public Sub FrmAddReg_SaveAndPrint_ShowsTheCardInTheViewer()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.FrmAddReg
                   f.IEdit = 0
                   CheckInTests.Answering(Sub() f.Show())
                   f.AName.Text = "Mr.Anna Printed"
                   f.Aroom.Text = "102"
                   Assert.Equal({"ยืนยันในการบันทึกข้อมูลใช่หรือไม่"}, CheckInTests.Answering(Sub() f.ButtonX3.PerformClick()))
                   Dim id = connect("SELECT [Guest_id] FROM [REG] WHERE [TNAME] = 'Mr.Anna Printed'").Tables(0).Rows(0)(0)
                   Dim viewer = HOTEL.My.MyProject.Forms.FrmPrint
                   Assert.True(viewer.Visible)
                   Assert.Equal({CStr(id) & "|102|Anna Printed"}, localdata.ReportReg.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(3) & "|" & r(5)))
                   Assert.Contains(vbTab & "Anna Printed" & vbTab, viewer.CrystalReportViewer1.Controls(0).Text)
                   viewer.Close()
               End Sub)
    End Sub

    ' HOTEL's own application object, started as its Run starts it, shows an error left unhandled
    ' in FrmBookMain2's Load, and the program goes on: the form and the main form stay open.
    <Fact>
    Public Sub FrmBookMain2_FromTheMenu_ShowsItsErrorAndTheProgramGoesOn()
        Ui.Run(Sub()
                   Dim app = HOTEL.My.MyProject.Application
                   GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartup", CheckInTests.Flags).Invoke(app, {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})
                   Try
                       Dim main = HOTEL.My.MyProject.Forms.frmMain1
                       main.Show()
                       Dim msgs = CheckInTests.Answering(Sub() main.MenuFrmBookMain2.PerformClick())
                       Assert.Equal({"Conversion from string """ & Date.Now.Month & HiddenString.GetString(150344) & Date.Now.Year & """ to type 'Date' is not valid."}, msgs)
                       Assert.True(HOTEL.My.MyProject.Forms.FrmBookMain2.Visible)
                       Assert.True(main.Visible)
                       HOTEL.My.MyProject.Forms.FrmBookMain2.Close()
                   Finally
                       ' Ui's own handler stands for the dialog in the other tests.
                       GetType(ApplicationServices.WindowsFormsApplicationBase).GetEvent("UnhandledException").RemoveEventHandler(app,
                           GetType(ApplicationServices.WindowsFormsApplicationBase).GetField("onUnhandled", CheckInTests.Flags).GetValue(app))
                   End Try
               End Sub)
    End Sub

    ' FrmReportPower's print button previews its list on the default printer (CUPS' PDF printer).
    <Fact>
    Public Sub FrmReportPower_PrintPreview_HasPages()
        Ui.Run(Sub()
                   Dim f = HOTEL.My.MyProject.Forms.FrmReportPower
                   f.Show()
                   f.DateTimePicker1.Value = New Date(2024, 2, 15)
                   f.DateTimePicker2.Value = New Date(2024, 2, 15, 23, 0, 0)
                   f.Button3.PerformClick()
                   Assert.NotEmpty(f.ListView1.Items)
                   Assert.Equal({"pages 1"}, CheckInTests.Answering(Sub() f.Button1.PerformClick()))
                   f.Close()
               End Sub)
    End Sub
End Class
