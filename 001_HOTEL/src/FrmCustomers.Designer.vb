<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCustomers
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCustomers))
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ลบ = New DevComponents.DotNetBar.ButtonX()
        Me.แก้ไข = New DevComponents.DotNetBar.ButtonX()
        Me.เพิ่ม = New DevComponents.DotNetBar.ButtonX()
        Me.ListViewEx1 = New PrintableListView.PrintableListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tsearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CselectPrice = New System.Windows.Forms.ComboBox()
        Me.Type = New System.Windows.Forms.ComboBox()
        Me.Address = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Fax = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TransportRemark = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Email = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Telephone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Code = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.name2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.name1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ยกเลิก = New DevComponents.DotNetBar.ButtonX()
        Me.บันทึก = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "รายบุคคล"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "บริษัท"
        '
        'TabItem4
        '
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "ข้อมูลทั่วไป"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ลบ)
        Me.GroupBox1.Controls.Add(Me.แก้ไข)
        Me.GroupBox1.Controls.Add(Me.เพิ่ม)
        Me.GroupBox1.Controls.Add(Me.ListViewEx1)
        Me.GroupBox1.Controls.Add(Me.TsName)
        Me.GroupBox1.Controls.Add(Me.Tsearch)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 656)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายชื่อ"
        '
        'ลบ
        '
        Me.ลบ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ลบ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ลบ.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Highlighter1.SetHighlightOnFocus(Me.ลบ, True)
        Me.ลบ.Location = New System.Drawing.Point(170, 623)
        Me.ลบ.Name = "ลบ"
        Me.ลบ.Size = New System.Drawing.Size(75, 23)
        Me.ลบ.TabIndex = 5
        Me.ลบ.Text = "ลบ"
        Me.ลบ.Visible = False
        '
        'แก้ไข
        '
        Me.แก้ไข.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.แก้ไข.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.แก้ไข.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Highlighter1.SetHighlightOnFocus(Me.แก้ไข, True)
        Me.แก้ไข.Location = New System.Drawing.Point(90, 623)
        Me.แก้ไข.Name = "แก้ไข"
        Me.แก้ไข.Size = New System.Drawing.Size(75, 23)
        Me.แก้ไข.TabIndex = 4
        Me.แก้ไข.Text = "แก้ไข"
        '
        'เพิ่ม
        '
        Me.เพิ่ม.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.เพิ่ม.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.เพิ่ม.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Highlighter1.SetHighlightOnFocus(Me.เพิ่ม, True)
        Me.เพิ่ม.Location = New System.Drawing.Point(11, 623)
        Me.เพิ่ม.Name = "เพิ่ม"
        Me.เพิ่ม.Size = New System.Drawing.Size(75, 23)
        Me.เพิ่ม.TabIndex = 3
        Me.เพิ่ม.Text = "เพิ่ม"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewEx1.Atto_กระดาษแนวนอน = True
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader6, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListViewEx1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListViewEx1.FitToPage = True
        Me.ListViewEx1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.Highlighter1.SetHighlightOnFocus(Me.ListViewEx1, True)
        Me.ListViewEx1.Location = New System.Drawing.Point(11, 75)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(530, 542)
        Me.ListViewEx1.TabIndex = 2
        Me.ListViewEx1.Title = ""
        Me.ListViewEx1.Title2 = ""
        Me.ListViewEx1.Title2Tab = ""
        Me.ListViewEx1.Title3 = ""
        Me.ListViewEx1.Title3Tab = ""
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัส"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ชื่อ"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "name"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Title"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Company"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ObjectState"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ที่อยู่"
        Me.ColumnHeader8.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Image"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "TypeId"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "เบอร์โทร"
        Me.ColumnHeader7.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "เบอร์แฟก"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Email"
        Me.ColumnHeader12.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenu, Me.EditMenu, Me.DelMenu})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(102, 70)
        '
        'AddMenu
        '
        Me.AddMenu.Name = "AddMenu"
        Me.AddMenu.Size = New System.Drawing.Size(101, 22)
        Me.AddMenu.Text = "เพิ่ม"
        '
        'EditMenu
        '
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(101, 22)
        Me.EditMenu.Text = "แก้ไข"
        '
        'DelMenu
        '
        Me.DelMenu.Name = "DelMenu"
        Me.DelMenu.Size = New System.Drawing.Size(101, 22)
        Me.DelMenu.Text = "ลบ"
        '
        'TsName
        '
        Me.TsName.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.TsName, True)
        Me.TsName.Location = New System.Drawing.Point(90, 46)
        Me.TsName.Name = "TsName"
        Me.TsName.Size = New System.Drawing.Size(334, 23)
        Me.TsName.TabIndex = 1
        '
        'Tsearch
        '
        Me.Tsearch.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Tsearch, True)
        Me.Tsearch.Location = New System.Drawing.Point(90, 19)
        Me.Tsearch.Name = "Tsearch"
        Me.Tsearch.Size = New System.Drawing.Size(93, 23)
        Me.Tsearch.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "ชื่อบริษัท"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Search :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.CselectPrice)
        Me.GroupBox2.Controls.Add(Me.Type)
        Me.GroupBox2.Controls.Add(Me.Address)
        Me.GroupBox2.Controls.Add(Me.Fax)
        Me.GroupBox2.Controls.Add(Me.TransportRemark)
        Me.GroupBox2.Controls.Add(Me.Email)
        Me.GroupBox2.Controls.Add(Me.Telephone)
        Me.GroupBox2.Controls.Add(Me.Code)
        Me.GroupBox2.Controls.Add(Me.name2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.name1)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ยกเลิก)
        Me.GroupBox2.Controls.Add(Me.บันทึก)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(569, 35)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(386, 656)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ข้อมูล"
        '
        'CselectPrice
        '
        Me.CselectPrice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CselectPrice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CselectPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CselectPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CselectPrice.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.CselectPrice, True)
        Me.CselectPrice.Items.AddRange(New Object() {"V.I.P. 1", "V.I.P. 2", "R.A. 1", "R.A. 2"})
        Me.CselectPrice.Location = New System.Drawing.Point(276, 235)
        Me.CselectPrice.Name = "CselectPrice"
        Me.CselectPrice.Size = New System.Drawing.Size(88, 24)
        Me.CselectPrice.TabIndex = 14
        '
        'Type
        '
        Me.Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Type.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Type.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Type.FormattingEnabled = True
        Me.Type.Location = New System.Drawing.Point(137, 235)
        Me.Type.Name = "Type"
        Me.Type.Size = New System.Drawing.Size(88, 24)
        Me.Type.TabIndex = 13
        '
        'Address
        '
        Me.Address.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Address, True)
        Me.Address.Location = New System.Drawing.Point(137, 121)
        Me.Address.MaxLength = 255
        Me.Address.Multiline = True
        Me.Address.Name = "Address"
        Me.Address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Address.Size = New System.Drawing.Size(227, 36)
        Me.Address.TabIndex = 5
        '
        'Fax
        '
        Me.Fax.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Fax, True)
        Me.Fax.Location = New System.Drawing.Point(271, 184)
        Me.Fax.Name = "Fax"
        Me.Fax.Size = New System.Drawing.Size(93, 23)
        Me.Fax.TabIndex = 11
        '
        'TransportRemark
        '
        Me.TransportRemark.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.TransportRemark, True)
        Me.TransportRemark.Location = New System.Drawing.Point(137, 159)
        Me.TransportRemark.Name = "TransportRemark"
        Me.TransportRemark.Size = New System.Drawing.Size(227, 23)
        Me.TransportRemark.TabIndex = 9
        '
        'Email
        '
        Me.Email.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Email, True)
        Me.Email.Location = New System.Drawing.Point(137, 209)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(227, 23)
        Me.Email.TabIndex = 12
        '
        'Telephone
        '
        Me.Telephone.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Telephone, True)
        Me.Telephone.Location = New System.Drawing.Point(137, 184)
        Me.Telephone.Name = "Telephone"
        Me.Telephone.Size = New System.Drawing.Size(77, 23)
        Me.Telephone.TabIndex = 10
        '
        'Code
        '
        Me.Code.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.Code, True)
        Me.Code.Location = New System.Drawing.Point(137, 45)
        Me.Code.MaxLength = 255
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(77, 23)
        Me.Code.TabIndex = 0
        '
        'name2
        '
        Me.name2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.name2, True)
        Me.name2.Location = New System.Drawing.Point(137, 96)
        Me.name2.MaxLength = 255
        Me.name2.Name = "name2"
        Me.name2.Size = New System.Drawing.Size(227, 23)
        Me.name2.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(238, 239)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 16)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "ราคา"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(56, 239)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "ประเภทห้อง"
        '
        'name1
        '
        Me.name1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.name1, True)
        Me.name1.Location = New System.Drawing.Point(137, 71)
        Me.name1.MaxLength = 255
        Me.name1.Name = "name1"
        Me.name1.Size = New System.Drawing.Size(227, 23)
        Me.name1.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(219, 188)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "เบอร์แฟก"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(102, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "ที่อยู่"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(92, 213)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 16)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "E-mail"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(105, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "หมาย"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 16)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "เบอร์โทร"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(100, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 16)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Company"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(75, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Search :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Title"
        '
        'ยกเลิก
        '
        Me.ยกเลิก.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ยกเลิก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ยกเลิก.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ยกเลิก.Enabled = False
        Me.Highlighter1.SetHighlightOnFocus(Me.ยกเลิก, True)
        Me.ยกเลิก.Location = New System.Drawing.Point(298, 623)
        Me.ยกเลิก.Name = "ยกเลิก"
        Me.ยกเลิก.Size = New System.Drawing.Size(75, 23)
        Me.ยกเลิก.TabIndex = 20
        Me.ยกเลิก.Text = "ยกเลิก"
        '
        'บันทึก
        '
        Me.บันทึก.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.บันทึก.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.บันทึก.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.บันทึก.Enabled = False
        Me.Highlighter1.SetHighlightOnFocus(Me.บันทึก, True)
        Me.บันทึก.Location = New System.Drawing.Point(217, 623)
        Me.บันทึก.Name = "บันทึก"
        Me.บันทึก.Size = New System.Drawing.Size(75, 23)
        Me.บันทึก.TabIndex = 19
        Me.บันทึก.Text = "บันทึก"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(964, 32)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Red
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Maroon
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.MarginLeft = 8
        Me.PanelEx2.TabIndex = 31
        Me.PanelEx2.Text = "ลูกค้า"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'FrmCustomers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 701)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCustomers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ลูกค้า"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Address As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents name1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ยกเลิก As DevComponents.DotNetBar.ButtonX
    Friend WithEvents บันทึก As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListViewEx1 As PrintableListView.PrintableListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tsearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ลบ As DevComponents.DotNetBar.ButtonX
    Friend WithEvents แก้ไข As DevComponents.DotNetBar.ButtonX
    Friend WithEvents เพิ่ม As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TsName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TransportRemark As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Code As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents name2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Fax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Email As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Telephone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Type As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CselectPrice As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
