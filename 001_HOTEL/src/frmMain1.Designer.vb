<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuForm1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFront = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmCheckIn_EditOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmAddReg = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmBookRooms = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmBookMain2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuData = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmCustomers = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmSETProType = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenufrmTimeTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportSale1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFormReportAll2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportTax = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportDays = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportCleanRoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportCancelSale = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportCoupon = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportMudjumRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportPower = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFrmReportrepair = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFormSearchChechInVAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFormSearchChechInnotOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSystem, Me.MenuFront, Me.MenuBooking, Me.MenuData, Me.MenuReport, Me.MenuSearch})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 28)
        Me.MenuStrip1.TabIndex = 0
        '
        'MenuSystem
        '
        Me.MenuSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRefresh, Me.MenuForm1, Me.MenuExit})
        Me.MenuSystem.Name = "MenuSystem"
        Me.MenuSystem.Text = "ระบบ"
        '
        'MenuRefresh
        '
        Me.MenuRefresh.Name = "MenuRefresh"
        Me.MenuRefresh.Text = "ผังห้องพัก"
        '
        'MenuForm1
        '
        Me.MenuForm1.Name = "MenuForm1"
        Me.MenuForm1.Text = "ทดสอบ"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Text = "ออกจากระบบ"
        '
        'MenuFront
        '
        Me.MenuFront.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem10, Me.MenuBook, Me.MenuFrmCheckIn_EditOnly, Me.MenuFrmAddReg})
        Me.MenuFront.Name = "MenuFront"
        Me.MenuFront.Text = "ห้องพัก"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "เช็คอิน"
        '
        'MenuBook
        '
        Me.MenuBook.Name = "MenuBook"
        Me.MenuBook.Text = "จองห้อง"
        '
        'MenuFrmCheckIn_EditOnly
        '
        Me.MenuFrmCheckIn_EditOnly.Name = "MenuFrmCheckIn_EditOnly"
        Me.MenuFrmCheckIn_EditOnly.Text = "แก้ไขการเข้าพัก"
        '
        'MenuFrmAddReg
        '
        Me.MenuFrmAddReg.Name = "MenuFrmAddReg"
        Me.MenuFrmAddReg.Text = "ใบลงทะเบียน"
        '
        'MenuBooking
        '
        Me.MenuBooking.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFrmBookRooms, Me.MenuFrmBookMain2})
        Me.MenuBooking.Name = "MenuBooking"
        Me.MenuBooking.Text = "การจอง"
        '
        'MenuFrmBookRooms
        '
        Me.MenuFrmBookRooms.Name = "MenuFrmBookRooms"
        Me.MenuFrmBookRooms.Text = "บันทึกการจองห้อง"
        '
        'MenuFrmBookMain2
        '
        Me.MenuFrmBookMain2.Name = "MenuFrmBookMain2"
        Me.MenuFrmBookMain2.Text = "บิลเรียกเก็บเงิน"
        '
        'MenuData
        '
        Me.MenuData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFrmCustomers, Me.MenuFrmSETProType, Me.MenufrmTimeTable})
        Me.MenuData.Name = "MenuData"
        Me.MenuData.Text = "ข้อมูลหลัก"
        '
        'MenuFrmCustomers
        '
        Me.MenuFrmCustomers.Name = "MenuFrmCustomers"
        Me.MenuFrmCustomers.Text = "ลูกค้า"
        '
        'MenuFrmSETProType
        '
        Me.MenuFrmSETProType.Name = "MenuFrmSETProType"
        Me.MenuFrmSETProType.Text = "ประเภทงาน"
        '
        'MenufrmTimeTable
        '
        Me.MenufrmTimeTable.Name = "MenufrmTimeTable"
        Me.MenufrmTimeTable.Text = "ตารางห้องประชุม"
        '
        'MenuReport
        '
        Me.MenuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFrmReportSale1, Me.MenuFormReportAll2, Me.MenuReportTax, Me.MenuReportDays, Me.MenuReportCleanRoom, Me.MenuFrmReportCancel, Me.MenuFrmReportCancelSale, Me.MenuFrmReportCoupon, Me.MenuFrmReportMudjumRec, Me.MenuFrmReportPower, Me.MenuFrmReportrepair})
        Me.MenuReport.Name = "MenuReport"
        Me.MenuReport.Text = "รายงาน"
        '
        'MenuFrmReportSale1
        '
        Me.MenuFrmReportSale1.Name = "MenuFrmReportSale1"
        Me.MenuFrmReportSale1.Text = "สรุปการขาย"
        '
        'MenuFormReportAll2
        '
        Me.MenuFormReportAll2.Name = "MenuFormReportAll2"
        Me.MenuFormReportAll2.Text = "รายงานสรุปรายการ"
        '
        'MenuReportTax
        '
        Me.MenuReportTax.Name = "MenuReportTax"
        Me.MenuReportTax.Text = "รายงานภาษีขาย"
        '
        'MenuReportDays
        '
        Me.MenuReportDays.Name = "MenuReportDays"
        Me.MenuReportDays.Text = "รายงานประจำวัน"
        '
        'MenuReportCleanRoom
        '
        Me.MenuReportCleanRoom.Name = "MenuReportCleanRoom"
        Me.MenuReportCleanRoom.Text = "รายงานทำความสะอาดห้อง"
        '
        'MenuFrmReportCancel
        '
        Me.MenuFrmReportCancel.Name = "MenuFrmReportCancel"
        Me.MenuFrmReportCancel.Text = "รายการยกเลิก"
        '
        'MenuFrmReportCancelSale
        '
        Me.MenuFrmReportCancelSale.Name = "MenuFrmReportCancelSale"
        Me.MenuFrmReportCancelSale.Text = "ยกเลิกการขาย"
        '
        'MenuFrmReportCoupon
        '
        Me.MenuFrmReportCoupon.Name = "MenuFrmReportCoupon"
        Me.MenuFrmReportCoupon.Text = "รายงานคูปอง"
        '
        'MenuFrmReportMudjumRec
        '
        Me.MenuFrmReportMudjumRec.Name = "MenuFrmReportMudjumRec"
        Me.MenuFrmReportMudjumRec.Text = "ใบขอเบิกของ"
        '
        'MenuFrmReportPower
        '
        Me.MenuFrmReportPower.Name = "MenuFrmReportPower"
        Me.MenuFrmReportPower.Text = "รายการจ่าย/คืนกุญแจ"
        '
        'MenuFrmReportrepair
        '
        Me.MenuFrmReportrepair.Name = "MenuFrmReportrepair"
        Me.MenuFrmReportrepair.Text = "แจ้งซ่อม"
        '
        'MenuSearch
        '
        Me.MenuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFormSearchChechInVAT, Me.MenuFormSearchChechInnotOut})
        Me.MenuSearch.Name = "MenuSearch"
        Me.MenuSearch.Text = "ค้นหา"
        '
        'MenuFormSearchChechInVAT
        '
        Me.MenuFormSearchChechInVAT.Name = "MenuFormSearchChechInVAT"
        Me.MenuFormSearchChechInVAT.Text = "ค้นหาเช็คอิน (ใบกำกับภาษี)"
        '
        'MenuFormSearchChechInnotOut
        '
        Me.MenuFormSearchChechInnotOut.Name = "MenuFormSearchChechInnotOut"
        Me.MenuFormSearchChechInnotOut.Text = "ค้นหาเช็คอินที่ยังไม่ออก"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 28)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1008, 673)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'frmMain1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HOTEL"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuForm1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFront As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmCheckIn_EditOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmAddReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBooking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmBookRooms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmBookMain2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmCustomers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmSETProType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenufrmTimeTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportSale1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFormReportAll2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportTax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportDays As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportCleanRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportCancelSale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportCoupon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportMudjumRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportPower As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFrmReportrepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFormSearchChechInVAT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFormSearchChechInnotOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
