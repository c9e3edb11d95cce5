Partial Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TdocNum As System.Windows.Forms.TextBox
    Friend WithEvents TCusSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tc_no As System.Windows.Forms.TextBox
    Friend WithEvents TcusName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tc_fax As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelTroom As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TCarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TCusType As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TCarID As System.Windows.Forms.TextBox
    Friend WithEvents TCusEmail As System.Windows.Forms.TextBox
    Friend WithEvents TCusName2 As System.Windows.Forms.TextBox
    Friend WithEvents expandablePanel5 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents expandablePanel4 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem43 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem45 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TimerDrop = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDrop2 = New System.Windows.Forms.Timer(Me.components)
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelDebt = New System.Windows.Forms.Label()
        Me.LabelPayed = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Labelroompro = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelTpro = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PanelCust = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TCusID = New System.Windows.Forms.TextBox()
        Me.Tend = New System.Windows.Forms.DateTimePicker()
        Me.Tstart = New System.Windows.Forms.DateTimePicker()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Tnum = New System.Windows.Forms.TextBox()
        Me.TselectRoom = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Tdebt = New System.Windows.Forms.TextBox()
        Me.Tcash = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TbookNo = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TCusTypeMain = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Tc_ampore = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Tc_tambon = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Tc_road = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Tc_soi = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Tc_moo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tc_tel = New System.Windows.Forms.ComboBox()
        Me.Tc_code = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Tc_province = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tw_ampore = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tw_tambon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tw_tel = New System.Windows.Forms.ComboBox()
        Me.Tw_code = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tw_road = New System.Windows.Forms.TextBox()
        Me.Tw_privince = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Tw = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Tw_soi = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Tw_moo = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Tw_no = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Tw_fax = New System.Windows.Forms.TextBox()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Tcusperfix = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TcusSex = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TcusCardID = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Tcontry = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Tcontry2 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Tname2 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TwTax = New System.Windows.Forms.TextBox()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonT1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonT3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonT2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Labelจอง = New System.Windows.Forms.Label()
        Me.Troomมัดจำ = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Tมัดจำ = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TdocNum = New System.Windows.Forms.TextBox()
        Me.TCusSearch = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tc_no = New System.Windows.Forms.TextBox()
        Me.TcusName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tc_fax = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelTroom = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TCarType = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TCusType = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TCarID = New System.Windows.Forms.TextBox()
        Me.TCusEmail = New System.Windows.Forms.TextBox()
        Me.TCusName2 = New System.Windows.Forms.TextBox()
        Me.expandablePanel5 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.expandablePanel4 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem43 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.Grid2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Grid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelCust.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.expandablePanel4.SuspendLayout()
        Me.expandablePanel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        With Me.Panel3 : .Dock = System.Windows.Forms.DockStyle.Bottom : .Name = "Panel3" : .Size = New System.Drawing.Size(100, 112) : End With
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.Label54, Me.Label62, Me.Label61, Me.Label60, Me.Label58, Me.Label14, Me.ButtonX4, Me.Button7, Me.CheckBox1, Me.Tdebt, Me.Label33, Me.Tcash, Me.Label23, Me.Label30, Me.Troomมัดจำ, Me.Label65, Me.Tมัดจำ, Me.Label64, Me.LabelDebt, Me.Label20, Me.LabelPayed, Me.Labelroompro, Me.Label13, Me.LabelTpro, Me.Label17, Me.LabelTroom, Me.Label12})
        With Me.Button11 : .Location = New System.Drawing.Point(95, 32) : .Name = "Button11" : .Size = New System.Drawing.Size(75, 27) : .Text = "ลบห้อง" : End With
        With Me.Button3 : .Location = New System.Drawing.Point(5, 32) : .Name = "Button3" : .Size = New System.Drawing.Size(85, 27) : .Text = "เพิ่มห้อง" : End With
        With Me.Label14 : .AutoSize = True : .Location = New System.Drawing.Point(700, 80) : .Name = "Label14" : .Text = "" : End With
        With Me.Button9 : .Location = New System.Drawing.Point(255, 3) : .Name = "Button9" : .Size = New System.Drawing.Size(85, 27) : .Text = "ลบรายการ" : End With
        With Me.Button5 : .Location = New System.Drawing.Point(155, 3) : .Name = "Button5" : .Size = New System.Drawing.Size(95, 27) : .Text = "เพิ่มรายการ" : End With
        With Me.Label12 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label12" : .Text = "ค่าห้อง" : End With
        With Me.LabelDebt : .Location = New System.Drawing.Point(620, 6) : .Name = "LabelDebt" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.LabelPayed : .Location = New System.Drawing.Point(480, 6) : .Name = "LabelPayed" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label33 : .AutoSize = True : .Location = New System.Drawing.Point(345, 42) : .Name = "Label33" : .Text = "เครดิต" : End With
        With Me.Labelroompro : .Location = New System.Drawing.Point(340, 6) : .Name = "Labelroompro" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label20 : .AutoSize = True : .Location = New System.Drawing.Point(565, 8) : .Name = "Label20" : .Text = "คงค้าง" : End With
        With Me.LabelTpro : .Location = New System.Drawing.Point(200, 6) : .Name = "LabelTpro" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label17 : .AutoSize = True : .Location = New System.Drawing.Point(145, 8) : .Name = "Label17" : .Text = "ค่าบริการ" : End With
        With Me.Label13 : .AutoSize = True : .Location = New System.Drawing.Point(285, 8) : .Name = "Label13" : .Text = "รวม" : End With
        With Me.Label30 : .AutoSize = True : .Location = New System.Drawing.Point(5, 42) : .Name = "Label30" : .Text = "รับชำระ" : End With
        With Me.Label23 : .AutoSize = True : .Location = New System.Drawing.Point(175, 42) : .Name = "Label23" : .Text = "เงินทอน" : End With
        With Me.PanelCust : .Location = New System.Drawing.Point(5, 76) : .Name = "PanelCust" : .Size = New System.Drawing.Size(420, 260) : .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle : .Visible = False : End With
        Me.PanelCust.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.ListView1})
        With Me.ListView1 : .Dock = System.Windows.Forms.DockStyle.Fill : .Name = "ListView1" : .FullRowSelect = True : .HideSelection = False : .View = System.Windows.Forms.View.Details : End With
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        With Me.Label50 : .AutoSize = True : .Location = New System.Drawing.Point(5, 35) : .Name = "Label50" : .Text = "ค้นหา" : End With
        With Me.TCusID : .Location = New System.Drawing.Point(80, 60) : .Name = "TCusID" : .Size = New System.Drawing.Size(120, 23) : End With
        With Me.Tend : .Location = New System.Drawing.Point(235, 5) : .Name = "Tend" : .Size = New System.Drawing.Size(150, 23) : .CustomFormat = "dd/MM/yyyy HH:mm" : .Format = System.Windows.Forms.DateTimePickerFormat.Custom : End With
        With Me.Tstart : .Location = New System.Drawing.Point(40, 5) : .Name = "Tstart" : .Size = New System.Drawing.Size(150, 23) : .CustomFormat = "dd/MM/yyyy HH:mm" : .Format = System.Windows.Forms.DateTimePickerFormat.Custom : End With
        With Me.Label51 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label51" : .Text = "เข้า" : End With
        With Me.Label52 : .AutoSize = True : .Location = New System.Drawing.Point(200, 8) : .Name = "Label52" : .Text = "ออก" : End With
        With Me.Label53 : .AutoSize = True : .Location = New System.Drawing.Point(395, 8) : .Name = "Label53" : .Text = "คืน" : End With
        With Me.Label54 : .AutoSize = True : .Location = New System.Drawing.Point(750, 80) : .Name = "Label54" : .Text = "" : End With
        With Me.Tnum : .Location = New System.Drawing.Point(425, 5) : .Name = "Tnum" : .Size = New System.Drawing.Size(45, 23) : End With
        With Me.TselectRoom : .Location = New System.Drawing.Point(45, 5) : .Name = "TselectRoom" : .Size = New System.Drawing.Size(100, 23) : End With
        With Me.Label55 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label55" : .Text = "ห้อง" : End With
        With Me.Tdebt : .Location = New System.Drawing.Point(415, 40) : .Name = "Tdebt" : .Size = New System.Drawing.Size(90, 23) : .Text = "0" : End With
        With Me.Tcash : .Location = New System.Drawing.Point(245, 40) : .Name = "Tcash" : .Size = New System.Drawing.Size(90, 23) : End With
        With Me.Label15 : .AutoSize = True : .Location = New System.Drawing.Point(172, 12) : .Name = "Label15" : .Text = "เลขที่จอง" : End With
        With Me.TbookNo : .Location = New System.Drawing.Point(230, 9) : .Name = "TbookNo" : .Size = New System.Drawing.Size(90, 23) : End With
        With Me.TCusTypeMain : .Location = New System.Drawing.Point(80, 200) : .Name = "TCusTypeMain" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label19 : .AutoSize = True : .Location = New System.Drawing.Point(5, 203) : .Name = "Label19" : .Text = "กลุ่ม" : End With
        With Me.ExpandablePanel1 : .Dock = System.Windows.Forms.DockStyle.Top : .Name = "ExpandablePanel1" : .Size = New System.Drawing.Size(100, 420) : .TitleText = "ข้อมูลลูกค้า" : End With
        Me.ExpandablePanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel4, Me.ButtonX3, Me.ButtonX1, Me.ButtonX6, Me.ButtonX7, Me.ButtonX5, Me.TCarType, Me.Label27, Me.TCarID, Me.Label26, Me.TCusEmail, Me.Label9, Me.TCusType, Me.Label31, Me.TCusTypeMain, Me.Label19, Me.Tcontry, Me.Label34, Me.TcusCardID, Me.Label32, Me.TCusName2, Me.Label29, Me.TcusName, Me.Label7, Me.TcusSex, Me.Label28, Me.Tcusperfix, Me.Label25, Me.TCusID, Me.Label63, Me.TCusSearch, Me.Label50})
        With Me.Panel4 : .Location = New System.Drawing.Point(5, 346) : .Name = "Panel4" : .Size = New System.Drawing.Size(415, 68) : End With
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.ItemPanel1})
        With Me.ButtonX1 : .Location = New System.Drawing.Point(5, 316) : .Name = "ButtonX1" : .Size = New System.Drawing.Size(80, 26) : .Text = "เอกสาร" : End With
        With Me.ItemPanel1 : .Dock = System.Windows.Forms.DockStyle.Fill : .Name = "ItemPanel1" : .AutoScroll = True : End With
        With Me.Panel1 : .Dock = System.Windows.Forms.DockStyle.Fill : .Name = "Panel1" : End With
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Tc_fax, Me.Label10, Me.Tc_tel, Me.Label21, Me.Tc_code, Me.Label24, Me.Tc_province, Me.Label41, Me.Tc_ampore, Me.Label40, Me.Tc_tambon, Me.Label39, Me.Tc_road, Me.Label38, Me.Tc_soi, Me.Label37, Me.Tc_moo, Me.Label36, Me.Tc_no, Me.Label11})
        With Me.Tc_ampore : .Location = New System.Drawing.Point(285, 61) : .Name = "Tc_ampore" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label39 : .AutoSize = True : .Location = New System.Drawing.Point(5, 64) : .Name = "Label39" : .Text = "ตำบล" : End With
        With Me.Tc_tambon : .Location = New System.Drawing.Point(75, 61) : .Name = "Tc_tambon" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label38 : .AutoSize = True : .Location = New System.Drawing.Point(215, 36) : .Name = "Label38" : .Text = "ถนน" : End With
        With Me.Tc_road : .Location = New System.Drawing.Point(285, 33) : .Name = "Tc_road" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label37 : .AutoSize = True : .Location = New System.Drawing.Point(5, 36) : .Name = "Label37" : .Text = "ซอย" : End With
        With Me.Tc_soi : .Location = New System.Drawing.Point(75, 33) : .Name = "Tc_soi" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label36 : .AutoSize = True : .Location = New System.Drawing.Point(215, 8) : .Name = "Label36" : .Text = "หมู่" : End With
        With Me.Tc_moo : .Location = New System.Drawing.Point(285, 5) : .Name = "Tc_moo" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label11 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label11" : .Text = "เลขที่" : End With
        With Me.Tc_tel : .Location = New System.Drawing.Point(75, 117) : .Name = "Tc_tel" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Tc_code : .Location = New System.Drawing.Point(285, 89) : .Name = "Tc_code" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label41 : .AutoSize = True : .Location = New System.Drawing.Point(5, 92) : .Name = "Label41" : .Text = "จังหวัด" : End With
        With Me.Tc_province : .Location = New System.Drawing.Point(75, 89) : .Name = "Tc_province" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label40 : .AutoSize = True : .Location = New System.Drawing.Point(215, 64) : .Name = "Label40" : .Text = "อำเภอ" : End With
        With Me.Panel2 : .Dock = System.Windows.Forms.DockStyle.Fill : .Name = "Panel2" : End With
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TwTax, Me.Label59, Me.Tw_fax, Me.Label42, Me.Tw_tel, Me.Label3, Me.Tw_code, Me.Label4, Me.Tw_privince, Me.Label5, Me.Tw_ampore, Me.Label2, Me.Tw_tambon, Me.Label43, Me.Tw_road, Me.Label44, Me.Tw_soi, Me.Label45, Me.Tw_moo, Me.Label46, Me.Tw_no, Me.Label47, Me.Tw, Me.Label48})
        With Me.Tw_ampore : .Location = New System.Drawing.Point(75, 89) : .Name = "Tw_ampore" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label2 : .AutoSize = True : .Location = New System.Drawing.Point(5, 92) : .Name = "Label2" : .Text = "อำเภอ" : End With
        With Me.Tw_tambon : .Location = New System.Drawing.Point(285, 61) : .Name = "Tw_tambon" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label3 : .AutoSize = True : .Location = New System.Drawing.Point(215, 120) : .Name = "Label3" : .Text = "โทร" : End With
        With Me.Tw_tel : .Location = New System.Drawing.Point(285, 117) : .Name = "Tw_tel" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Tw_code : .Location = New System.Drawing.Point(75, 117) : .Name = "Tw_code" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label4 : .AutoSize = True : .Location = New System.Drawing.Point(5, 120) : .Name = "Label4" : .Text = "รหัส ปณ." : End With
        With Me.Tw_road : .Location = New System.Drawing.Point(75, 61) : .Name = "Tw_road" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Tw_privince : .Location = New System.Drawing.Point(285, 89) : .Name = "Tw_privince" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label5 : .AutoSize = True : .Location = New System.Drawing.Point(215, 92) : .Name = "Label5" : .Text = "จังหวัด" : End With
        With Me.Label42 : .AutoSize = True : .Location = New System.Drawing.Point(5, 148) : .Name = "Label42" : .Text = "แฟกซ์" : End With
        With Me.Label43 : .AutoSize = True : .Location = New System.Drawing.Point(215, 64) : .Name = "Label43" : .Text = "ตำบล" : End With
        With Me.Label44 : .AutoSize = True : .Location = New System.Drawing.Point(5, 64) : .Name = "Label44" : .Text = "ถนน" : End With
        With Me.Tw : .Location = New System.Drawing.Point(75, 5) : .Name = "Tw" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label48 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label48" : .Text = "ชื่อ" : End With
        With Me.Tw_soi : .Location = New System.Drawing.Point(285, 33) : .Name = "Tw_soi" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label45 : .AutoSize = True : .Location = New System.Drawing.Point(215, 36) : .Name = "Label45" : .Text = "ซอย" : End With
        With Me.Tw_moo : .Location = New System.Drawing.Point(75, 33) : .Name = "Tw_moo" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label46 : .AutoSize = True : .Location = New System.Drawing.Point(5, 36) : .Name = "Label46" : .Text = "หมู่" : End With
        With Me.Tw_no : .Location = New System.Drawing.Point(285, 5) : .Name = "Tw_no" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label47 : .AutoSize = True : .Location = New System.Drawing.Point(215, 8) : .Name = "Label47" : .Text = "เลขที่" : End With
        With Me.Tw_fax : .Location = New System.Drawing.Point(75, 145) : .Name = "Tw_fax" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.SplitContainer1 : .Dock = System.Windows.Forms.DockStyle.Fill : .Name = "SplitContainer1" : .Orientation = System.Windows.Forms.Orientation.Horizontal : .SplitterDistance = 320 : End With
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Grid1, Me.Button11, Me.Button3, Me.Tnum, Me.Label53, Me.Tend, Me.Label52, Me.Tstart, Me.Label51})
        Me.SplitContainer1.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Grid2, Me.Button9, Me.Button5, Me.TselectRoom, Me.Label55})
        With Me.Button2 : .Dock = System.Windows.Forms.DockStyle.Bottom : .Name = "Button2" : .Size = New System.Drawing.Size(100, 26) : .Text = "ปิดรายการ" : End With
        With Me.Tcusperfix : .Location = New System.Drawing.Point(80, 88) : .Name = "Tcusperfix" : .Size = New System.Drawing.Size(100, 23) : End With
        Me.Tcusperfix.Items.AddRange(New Object() {"นาย", "นาง", "นางสาว"})
        With Me.Label25 : .AutoSize = True : .Location = New System.Drawing.Point(5, 91) : .Name = "Label25" : .Text = "คำนำหน้า" : End With
        With Me.TcusSex : .Location = New System.Drawing.Point(295, 88) : .Name = "TcusSex" : .Size = New System.Drawing.Size(100, 23) : End With
        Me.TcusSex.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        With Me.Label28 : .AutoSize = True : .Location = New System.Drawing.Point(220, 91) : .Name = "Label28" : .Text = "เพศ" : End With
        With Me.Label32 : .AutoSize = True : .Location = New System.Drawing.Point(5, 175) : .Name = "Label32" : .Text = "เลขบัตร" : End With
        With Me.TcusCardID : .Location = New System.Drawing.Point(80, 172) : .Name = "TcusCardID" : .Size = New System.Drawing.Size(140, 23) : End With
        With Me.Label34 : .AutoSize = True : .Location = New System.Drawing.Point(220, 175) : .Name = "Label34" : .Text = "สัญชาติ" : End With
        With Me.Tcontry : .Location = New System.Drawing.Point(295, 172) : .Name = "Tcontry" : .Size = New System.Drawing.Size(100, 23) : End With
        With Me.Panel5 : .Location = New System.Drawing.Point(5, 330) : .Name = "Panel5" : .Size = New System.Drawing.Size(420, 250) : .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle : .Visible = False : End With
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button4, Me.ListView2, Me.Button8, Me.Button12, Me.Button10, Me.Tcontry2, Me.Label56, Me.Tname2, Me.Label49})
        With Me.Button4 : .Location = New System.Drawing.Point(345, 218) : .Name = "Button4" : .Size = New System.Drawing.Size(65, 26) : .Text = "ปิด" : End With
        With Me.ListView2 : .Location = New System.Drawing.Point(5, 62) : .Name = "ListView2" : .Size = New System.Drawing.Size(410, 150) : .FullRowSelect = True : .HideSelection = False : .View = System.Windows.Forms.View.Details : End With
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        With Me.Button10 : .Location = New System.Drawing.Point(270, 4) : .Name = "Button10" : .Size = New System.Drawing.Size(70, 26) : .Text = "เพิ่ม" : End With
        With Me.Button8 : .Location = New System.Drawing.Point(345, 4) : .Name = "Button8" : .Size = New System.Drawing.Size(65, 26) : .Text = "ลบ" : End With
        With Me.Tcontry2 : .Location = New System.Drawing.Point(60, 33) : .Name = "Tcontry2" : .Size = New System.Drawing.Size(200, 23) : End With
        With Me.Label56 : .AutoSize = True : .Location = New System.Drawing.Point(5, 36) : .Name = "Label56" : .Text = "สัญชาติ" : End With
        With Me.Tname2 : .Location = New System.Drawing.Point(60, 5) : .Name = "Tname2" : .Size = New System.Drawing.Size(200, 23) : End With
        With Me.Label49 : .AutoSize = True : .Location = New System.Drawing.Point(5, 8) : .Name = "Label49" : .Text = "ชื่อ" : End With
        With Me.ButtonX3 : .Location = New System.Drawing.Point(90, 316) : .Name = "ButtonX3" : .Size = New System.Drawing.Size(90, 26) : .Text = "ผู้เข้าพัก" : End With
        With Me.Button12 : .Location = New System.Drawing.Point(270, 32) : .Name = "Button12" : .Size = New System.Drawing.Size(140, 26) : .Text = "เพิ่มลูกค้าหลัก" : End With
        With Me.ComboBox1 : .Location = New System.Drawing.Point(432, 9) : .Name = "ComboBox1" : .Size = New System.Drawing.Size(95, 23) : .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList : End With
        Me.ComboBox1.Items.AddRange(New Object() {"เต็มวัน", "รายชั่วโมง", "ล่วงหน้า"})
        With Me.Label57 : .AutoSize = True : .Location = New System.Drawing.Point(402, 12) : .Name = "Label57" : .Text = "แบบ" : End With
        With Me.CheckBox1 : .Location = New System.Drawing.Point(865, 40) : .Name = "CheckBox1" : .Size = New System.Drawing.Size(130, 24) : .Text = "เคลียร์มัดจำ" : End With
        With Me.Label58 : .AutoSize = True : .Location = New System.Drawing.Point(710, 80) : .Name = "Label58" : .Text = "" : End With
        With Me.TwTax : .Location = New System.Drawing.Point(285, 145) : .Name = "TwTax" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.ButtonX4 : .Location = New System.Drawing.Point(380, 72) : .Name = "ButtonX4" : .Size = New System.Drawing.Size(100, 34) : .Text = "ผู้เข้าพัก" : End With
        With Me.ButtonT1 : .Location = New System.Drawing.Point(533, 6) : .Name = "ButtonT1" : .Size = New System.Drawing.Size(72, 30) : .Text = "รายวัน" : End With
        With Me.ButtonT3 : .Location = New System.Drawing.Point(691, 6) : .Name = "ButtonT3" : .Size = New System.Drawing.Size(72, 30) : .Text = "ล่วงหน้า" : End With
        With Me.ButtonT2 : .Location = New System.Drawing.Point(608, 6) : .Name = "ButtonT2" : .Size = New System.Drawing.Size(80, 30) : .Text = "รายชั่วโมง" : End With
        With Me.Label59 : .AutoSize = True : .Location = New System.Drawing.Point(215, 148) : .Name = "Label59" : .Text = "เลขภาษี" : End With
        With Me.Label60 : .AutoSize = True : .Location = New System.Drawing.Point(720, 80) : .Name = "Label60" : .Text = "" : End With
        With Me.Label61 : .AutoSize = True : .Location = New System.Drawing.Point(730, 80) : .Name = "Label61" : .Text = "" : End With
        With Me.Label62 : .AutoSize = True : .Location = New System.Drawing.Point(740, 80) : .Name = "Label62" : .Text = "" : End With
        With Me.Labelจอง : .AutoSize = True : .Location = New System.Drawing.Point(938, 12) : .Name = "Labelจอง" : .Text = "จอง" : End With
        With Me.Troomมัดจำ : .Location = New System.Drawing.Point(900, 6) : .Name = "Troomมัดจำ" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label65 : .AutoSize = True : .Location = New System.Drawing.Point(845, 8) : .Name = "Label65" : .Text = "รวมมัดจำ" : End With
        With Me.Tมัดจำ : .Location = New System.Drawing.Point(760, 6) : .Name = "Tมัดจำ" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label64 : .AutoSize = True : .Location = New System.Drawing.Point(705, 8) : .Name = "Label64" : .Text = "มัดจำ" : End With
        With Me.GroupBox1 : .Dock = System.Windows.Forms.DockStyle.Left : .Name = "GroupBox1" : .Size = New System.Drawing.Size(430, 100) : .Text = "ลูกค้า" : End With
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelCust, Me.Panel5, Me.expandablePanel5, Me.expandablePanel4, Me.ExpandablePanel1})
        With Me.Button1 : .Location = New System.Drawing.Point(325, 8) : .Name = "Button1" : .Size = New System.Drawing.Size(70, 26) : .Text = "เปิดบิล" : End With
        With Me.Label1 : .AutoSize = True : .Location = New System.Drawing.Point(5, 12) : .Name = "Label1" : .Text = "เลขที่" : End With
        With Me.TdocNum : .Location = New System.Drawing.Point(45, 9) : .Name = "TdocNum" : .Size = New System.Drawing.Size(120, 23) : End With
        With Me.TCusSearch : .Location = New System.Drawing.Point(80, 32) : .Name = "TCusSearch" : .Size = New System.Drawing.Size(200, 23) : End With
        With Me.Label8 : .AutoSize = True : .Location = New System.Drawing.Point(760, 80) : .Name = "Label8" : .Text = "" : End With
        With Me.Label9 : .AutoSize = True : .Location = New System.Drawing.Point(5, 231) : .Name = "Label9" : .Text = "อีเมล" : End With
        With Me.Label7 : .AutoSize = True : .Location = New System.Drawing.Point(5, 119) : .Name = "Label7" : .Text = "ชื่อ" : End With
        With Me.Tc_no : .Location = New System.Drawing.Point(75, 5) : .Name = "Tc_no" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.TcusName : .Location = New System.Drawing.Point(80, 116) : .Name = "TcusName" : .Size = New System.Drawing.Size(330, 23) : End With
        With Me.Label10 : .AutoSize = True : .Location = New System.Drawing.Point(215, 120) : .Name = "Label10" : .Text = "แฟกซ์" : End With
        With Me.Tc_fax : .Location = New System.Drawing.Point(285, 117) : .Name = "Tc_fax" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Button7 : .Location = New System.Drawing.Point(5, 72) : .Name = "Button7" : .Size = New System.Drawing.Size(120, 34) : .Text = "บันทึก" : End With
        With Me.DateTimePicker1 : .Location = New System.Drawing.Point(805, 9) : .Name = "DateTimePicker1" : .Size = New System.Drawing.Size(125, 23) : .CustomFormat = "dd/MM/yyyy HH:mm" : .Format = System.Windows.Forms.DateTimePickerFormat.Custom : End With
        With Me.Label16 : .AutoSize = True : .Location = New System.Drawing.Point(770, 12) : .Name = "Label16" : .Text = "วันที่" : End With
        With Me.PanelEx1 : .Dock = System.Windows.Forms.DockStyle.Top : .Name = "PanelEx1" : .Size = New System.Drawing.Size(100, 44) : End With
        Me.PanelEx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonT3, Me.ButtonT2, Me.ButtonT1, Me.Button1, Me.Labelจอง, Me.DateTimePicker1, Me.Label16, Me.ComboBox1, Me.Label57, Me.TbookNo, Me.Label15, Me.TdocNum, Me.Label1})
        With Me.LabelTroom : .Location = New System.Drawing.Point(60, 6) : .Name = "LabelTroom" : .Size = New System.Drawing.Size(75, 23) : End With
        With Me.Label24 : .AutoSize = True : .Location = New System.Drawing.Point(215, 92) : .Name = "Label24" : .Text = "รหัส ปณ." : End With
        With Me.TCarType : .Location = New System.Drawing.Point(295, 256) : .Name = "TCarType" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label31 : .AutoSize = True : .Location = New System.Drawing.Point(220, 203) : .Name = "Label31" : .Text = "ประเภท" : End With
        With Me.TCusType : .Location = New System.Drawing.Point(295, 200) : .Name = "TCusType" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.Label21 : .AutoSize = True : .Location = New System.Drawing.Point(5, 120) : .Name = "Label21" : .Text = "โทร" : End With
        With Me.Label29 : .AutoSize = True : .Location = New System.Drawing.Point(5, 147) : .Name = "Label29" : .Text = "นามสกุล" : End With
        With Me.Label27 : .AutoSize = True : .Location = New System.Drawing.Point(220, 259) : .Name = "Label27" : .Text = "ยี่ห้อรถ" : End With
        With Me.Label26 : .AutoSize = True : .Location = New System.Drawing.Point(5, 259) : .Name = "Label26" : .Text = "ทะเบียนรถ" : End With
        With Me.TCarID : .Location = New System.Drawing.Point(80, 256) : .Name = "TCarID" : .Size = New System.Drawing.Size(130, 23) : End With
        With Me.TCusEmail : .Location = New System.Drawing.Point(80, 228) : .Name = "TCusEmail" : .Size = New System.Drawing.Size(330, 23) : End With
        With Me.TCusName2 : .Location = New System.Drawing.Point(80, 144) : .Name = "TCusName2" : .Size = New System.Drawing.Size(330, 23) : End With
        With Me.expandablePanel5 : .Dock = System.Windows.Forms.DockStyle.Top : .Name = "expandablePanel5" : .Size = New System.Drawing.Size(100, 210) : .TitleText = "ที่ทำงาน" : End With
        Me.expandablePanel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        With Me.expandablePanel4 : .Dock = System.Windows.Forms.DockStyle.Top : .Name = "expandablePanel4" : .Size = New System.Drawing.Size(100, 210) : .TitleText = "ที่อยู่" : End With
        Me.expandablePanel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        With Me.ButtonX5 : .Location = New System.Drawing.Point(290, 30) : .Name = "ButtonX5" : .Size = New System.Drawing.Size(62, 26) : .Text = "บัตร ปชช." : End With
        With Me.Label63 : .AutoSize = True : .Location = New System.Drawing.Point(5, 63) : .Name = "Label63" : .Text = "รหัส" : End With
        With Me.ButtonX6 : .Location = New System.Drawing.Point(210, 58) : .Name = "ButtonX6" : .Size = New System.Drawing.Size(70, 26) : .Text = "ล้าง" : End With
        With Me.ButtonX7 : .Location = New System.Drawing.Point(356, 30) : .Name = "ButtonX7" : .Size = New System.Drawing.Size(62, 26) : .Text = "อ่านบัตร" : End With
        With Me.Grid2 : .Location = New System.Drawing.Point(0, 34) : .Name = "Grid2" : .Size = New System.Drawing.Size(565, 180) : .Cols.Count = 15 : .Rows.Count = 50 : End With
        Me.Grid2.Cols(0).Caption = "" : Me.Grid2.Cols(0).Width = 20
        Me.Grid2.Cols(1).Caption = "ลำดับ" : Me.Grid2.Cols(1).Width = 40
        Me.Grid2.Cols(2).Caption = "ห้อง" : Me.Grid2.Cols(2).Width = 60
        Me.Grid2.Cols(3).Caption = "วันที่" : Me.Grid2.Cols(3).Width = 125
        Me.Grid2.Cols(4).Caption = "รายการ" : Me.Grid2.Cols(4).Width = 160
        Me.Grid2.Cols(5).Caption = "หน่วย" : Me.Grid2.Cols(5).Width = 60
        Me.Grid2.Cols(6).Caption = "จำนวน" : Me.Grid2.Cols(6).Width = 60
        Me.Grid2.Cols(7).Caption = "ราคา" : Me.Grid2.Cols(7).Width = 70
        Me.Grid2.Cols(8).Caption = "รวม" : Me.Grid2.Cols(8).Width = 80
        Me.Grid2.Cols(9).Caption = "ชำระแล้ว" : Me.Grid2.Cols(9).Width = 75
        Me.Grid2.Cols(10).Caption = "คงเหลือ" : Me.Grid2.Cols(10).Width = 80
        Me.Grid2.Cols(11).Caption = "รับชำระ" : Me.Grid2.Cols(11).Width = 80
        Me.Grid2.Cols(12).Caption = "หมายเหตุ" : Me.Grid2.Cols(12).Width = 90
        Me.Grid2.Cols(13).Caption = "รหัส" : Me.Grid2.Cols(13).Width = 60
        Me.Grid2.Cols(14).Caption = "หักประกัน" : Me.Grid2.Cols(14).Width = 75
        Me.Grid2.Cols(1).DataType = GetType(String)
        Me.Grid2.Cols(6).DataType = GetType(Decimal) : Me.Grid2.Cols(7).DataType = GetType(Decimal) : Me.Grid2.Cols(8).DataType = GetType(Decimal) : Me.Grid2.Cols(9).DataType = GetType(Decimal) : Me.Grid2.Cols(10).DataType = GetType(Decimal) : Me.Grid2.Cols(11).DataType = GetType(Decimal) : Me.Grid2.Cols(14).DataType = GetType(Decimal)
        With Me.Grid1 : .Location = New System.Drawing.Point(0, 64) : .Name = "Grid1" : .Size = New System.Drawing.Size(565, 250) : .Cols.Count = 19 : .Rows.Count = 500 : End With
        Me.Grid1.Cols(0).Caption = "" : Me.Grid1.Cols(0).Width = 20
        Me.Grid1.Cols(1).Caption = "ลำดับ" : Me.Grid1.Cols(1).Width = 40
        Me.Grid1.Cols(2).Caption = "ห้อง" : Me.Grid1.Cols(2).Width = 60
        Me.Grid1.Cols(3).Caption = "ประเภทห้อง" : Me.Grid1.Cols(3).Width = 80
        Me.Grid1.Cols(4).Caption = "วันเข้า" : Me.Grid1.Cols(4).Width = 125
        Me.Grid1.Cols(5).Caption = "วันออก" : Me.Grid1.Cols(5).Width = 125
        Me.Grid1.Cols(6).Caption = "สถานะ" : Me.Grid1.Cols(6).Width = 70
        Me.Grid1.Cols(7).Caption = "มัดจำ" : Me.Grid1.Cols(7).Width = 70
        Me.Grid1.Cols(8).Caption = "ราคา" : Me.Grid1.Cols(8).Width = 70
        Me.Grid1.Cols(9).Caption = "จำนวนวัน" : Me.Grid1.Cols(9).Width = 70
        Me.Grid1.Cols(10).Caption = "รวม" : Me.Grid1.Cols(10).Width = 80
        Me.Grid1.Cols(11).Caption = "หักประกัน" : Me.Grid1.Cols(11).Width = 75
        Me.Grid1.Cols(12).Caption = "ชำระแล้ว" : Me.Grid1.Cols(12).Width = 75
        Me.Grid1.Cols(13).Caption = "คงเหลือ" : Me.Grid1.Cols(13).Width = 80
        Me.Grid1.Cols(14).Caption = "รับชำระ" : Me.Grid1.Cols(14).Width = 80
        Me.Grid1.Cols(15).Caption = "เข้าพัก" : Me.Grid1.Cols(15).Width = 55
        Me.Grid1.Cols(16).Caption = "ชื่อ" : Me.Grid1.Cols(16).Width = 80
        Me.Grid1.Cols(17).Caption = "id" : Me.Grid1.Cols(17).Width = 40
        Me.Grid1.Cols(18).Caption = "คูปอง" : Me.Grid1.Cols(18).Width = 50
        Me.Grid1.Cols(1).DataType = GetType(String) : Me.Grid1.Cols(2).DataType = GetType(String) : Me.Grid1.Cols(3).DataType = GetType(String) : Me.Grid1.Cols(6).DataType = GetType(String) : Me.Grid1.Cols(7).DataType = GetType(String) : Me.Grid1.Cols(8).DataType = GetType(String)
        Me.Grid1.Cols(4).DataType = GetType(Date) : Me.Grid1.Cols(5).DataType = GetType(Date)
        Me.Grid1.Cols(10).DataType = GetType(Decimal) : Me.Grid1.Cols(11).DataType = GetType(Decimal) : Me.Grid1.Cols(12).DataType = GetType(Decimal) : Me.Grid1.Cols(13).DataType = GetType(Decimal) : Me.Grid1.Cols(14).DataType = GetType(Decimal)
        'TimerDrop
        Me.TimerDrop.Interval = 100
        'TimerDrop2
        Me.TimerDrop2.Interval = 100
        Me.ColumnHeader1.Text = "รหัส" : Me.ColumnHeader1.Width = 120
        Me.ColumnHeader2.Text = "ชื่อ" : Me.ColumnHeader2.Width = 120
        Me.ColumnHeader3.Text = "นามสกุล" : Me.ColumnHeader3.Width = 120
        'Timer1
        Me.Timer1.Interval = 500
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ColumnHeader4.Text = "ลำดับ" : Me.ColumnHeader4.Width = 50
        Me.ColumnHeader5.Text = "ชื่อ" : Me.ColumnHeader5.Width = 120
        Me.ColumnHeader6.Text = "สัญชาติ" : Me.ColumnHeader6.Width = 120
        Me.ColumnHeader7.Text = "" : Me.ColumnHeader7.Width = 120
        'Timer2
        Me.Timer2.Interval = 100
        Me.ComboItem1.Text = "ชาย"
        Me.ComboItem2.Text = "หญิง"
        Me.TabItem4.Name = "TabItem4"
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem43.Name = "ButtonItem43"
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem44.Name = "ButtonItem44"
        Me.ButtonItem45.Name = "ButtonItem45"
        Me.ButtonItem46.Name = "ButtonItem46"
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem14.Name = "ButtonItem14"
        '
        'FrmCheckIn_EditOnly
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "FrmCheckIn_EditOnly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แก้ไขการเข้าพัก"
        Me.expandablePanel4.Expanded = False
        Me.expandablePanel5.Expanded = False
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelCust.ResumeLayout(False)
        Me.PanelCust.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.expandablePanel4.ResumeLayout(False)
        Me.expandablePanel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
