<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBookMain2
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBookMain2))
        Me.TimeMaxzimize = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.RequiredFieldValidator8 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("เลขที่ใบจอง")
        Me.CustomValidator5 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator7 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator4 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator6 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator3 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator4 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator5 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator2 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator3 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator10 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator9 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator12 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator7 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator11 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator6 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator13 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator9 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator1 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ลำดับที่")
        Me.CustomValidator8 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator14 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator21 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator15 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator26 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator18 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator22 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator1 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator24 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator17 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator23 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator14 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator25 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator16 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator15 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator17 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator11 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator16 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator10 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator2 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.RequiredFieldValidator18 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator12 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator19 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ห้องพัก")
        Me.CustomValidator13 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.RequiredFieldValidator20 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("ลำดับที่")
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.checkbox1 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tcustname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tเลขที่ = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ExpandablePanel2.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(964, 24)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 15
        Me.PanelEx1.Text = " บิลเรียกเก็บเงิน"
        '
        'RequiredFieldValidator8
        '
        Me.RequiredFieldValidator8.ErrorMessage = "เลขที่ใบจอง"
        Me.RequiredFieldValidator8.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator5
        '
        Me.CustomValidator5.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator5.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator7
        '
        Me.RequiredFieldValidator7.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator7.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator4
        '
        Me.CustomValidator4.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator4.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator6
        '
        Me.RequiredFieldValidator6.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator6.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator3
        '
        Me.CustomValidator3.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator3.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator4
        '
        Me.RequiredFieldValidator4.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator4.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator5
        '
        Me.RequiredFieldValidator5.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator5.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator2
        '
        Me.CustomValidator2.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator2.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator3
        '
        Me.RequiredFieldValidator3.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator3.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator10
        '
        Me.RequiredFieldValidator10.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator10.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator9
        '
        Me.RequiredFieldValidator9.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator9.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator12
        '
        Me.RequiredFieldValidator12.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator12.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator7
        '
        Me.CustomValidator7.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator7.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator11
        '
        Me.RequiredFieldValidator11.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator11.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator6
        '
        Me.CustomValidator6.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator6.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator13
        '
        Me.RequiredFieldValidator13.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator13.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator9
        '
        Me.CustomValidator9.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator9.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator1
        '
        Me.RequiredFieldValidator1.ErrorMessage = "ลำดับที่"
        Me.RequiredFieldValidator1.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator8
        '
        Me.CustomValidator8.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator8.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator14
        '
        Me.RequiredFieldValidator14.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator14.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator21
        '
        Me.RequiredFieldValidator21.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator21.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator15
        '
        Me.CustomValidator15.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator15.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator26
        '
        Me.RequiredFieldValidator26.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator26.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator18
        '
        Me.CustomValidator18.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator18.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator22
        '
        Me.RequiredFieldValidator22.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator22.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator1
        '
        Me.CustomValidator1.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator1.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator24
        '
        Me.RequiredFieldValidator24.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator24.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator17
        '
        Me.CustomValidator17.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator17.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator23
        '
        Me.RequiredFieldValidator23.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator23.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator14
        '
        Me.CustomValidator14.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator14.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator25
        '
        Me.RequiredFieldValidator25.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator25.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator16
        '
        Me.CustomValidator16.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator16.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator15
        '
        Me.RequiredFieldValidator15.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator15.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator17
        '
        Me.RequiredFieldValidator17.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator17.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator11
        '
        Me.CustomValidator11.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator11.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator16
        '
        Me.RequiredFieldValidator16.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator16.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator10
        '
        Me.CustomValidator10.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator10.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator2
        '
        Me.RequiredFieldValidator2.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator2.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator18
        '
        Me.RequiredFieldValidator18.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator18.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator12
        '
        Me.CustomValidator12.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator12.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator19
        '
        Me.RequiredFieldValidator19.ErrorMessage = "ห้องพัก"
        Me.RequiredFieldValidator19.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator13
        '
        Me.CustomValidator13.ErrorMessage = "ข้อมูลที่ป้อนไม่ถูกต้อง"
        Me.CustomValidator13.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator20
        '
        Me.RequiredFieldValidator20.ErrorMessage = "ลำดับที่"
        Me.RequiredFieldValidator20.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.AnimationTime = 1
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ExpandablePanel2.Controls.Add(Me.ItemPanel2)
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExpandablePanel2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ExpandablePanel2.Location = New System.Drawing.Point(0, 24)
        Me.ExpandablePanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(91, 420)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 109
        Me.ExpandablePanel2.TitleHeight = 32
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "บิลเรียกเก็บเงิน"
        '
        'ItemPanel2
        '
        Me.ItemPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemPanel2.AutoScroll = True
        Me.ItemPanel2.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemPanel2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.ItemPanel2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanel2.BackgroundStyle.Class = ""
        Me.ItemPanel2.BackgroundStyle.PaddingBottom = 1
        Me.ItemPanel2.BackgroundStyle.PaddingLeft = 1
        Me.ItemPanel2.BackgroundStyle.PaddingRight = 1
        Me.ItemPanel2.BackgroundStyle.PaddingTop = 1
        Me.ItemPanel2.ContainerControlProcessDialogKey = True
        Me.ItemPanel2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.ItemContainer1})
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel2.Location = New System.Drawing.Point(3, 33)
        Me.ItemPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(85, 383)
        Me.ItemPanel2.TabIndex = 40
        Me.ItemPanel2.Text = "ItemPanel2"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 1
        Me.LabelItem1.PaddingRight = 1
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Text = "บิลเรียกเก็บเงิน"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Full
        Me.ItemContainer1.ItemSpacing = 0
        Me.ItemContainer1.MultiLine = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonCancel, Me.ButtonItem2, Me.ButtonItem1, Me.ButtonItem3, Me.ButtonItem4})
        '
        'ButtonCancel
        '
        Me.ButtonCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonCancel.Image = CType(resources.GetObject("ButtonCancel.Image"), System.Drawing.Image)
        Me.ButtonCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Text = "ยกเลิก"
        Me.ButtonCancel.Tooltip = "แสดง/ยกเลิก"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "แก้ไข"
        Me.ButtonItem2.Tooltip = "แก้ไข"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ลบ"
        Me.ButtonItem1.Tooltip = "ลบ"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "นำออก "
        Me.ButtonItem3.Tooltip = "ดู/พิมพ์"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "พิมพ์ "
        Me.ButtonItem4.Tooltip = "ดู/พิมพ์"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.ListView3)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.ListView2)
        Me.PanelEx2.Controls.Add(Me.GroupBox1)
        Me.PanelEx2.Controls.Add(Me.ListView1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(91, 24)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(873, 420)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 110
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(371, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "รายการตัดบัญชี"
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3.BackColor = System.Drawing.Color.Lavender
        Me.ListView3.CheckBoxes = True
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader30, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(373, 256)
        Me.ListView3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(496, 160)
        Me.ListView3.TabIndex = 19
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = ""
        Me.ColumnHeader21.Width = 0
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "ลำดับ"
        Me.ColumnHeader22.Width = 30
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "วันที่"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "ชื่อลูกค้า"
        Me.ColumnHeader30.Width = 150
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "รหัส"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader24.Width = 50
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "จำนวน"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "ราคา"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 80
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "รายการที่ต้องการ"
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.LightYellow
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader16, Me.ColumnHeader19})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(6, 256)
        Me.ListView2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(361, 160)
        Me.ListView2.TabIndex = 17
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ลำดับ"
        Me.ColumnHeader6.Width = 30
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "วันที่"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "รหัส"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ที่/ครั้งที่"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 70
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "จำนวน"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "ราคา"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "ข้อมูลเพิ่มเติม"
        Me.ColumnHeader16.Width = 150
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "หมายเหตุ"
        Me.ColumnHeader19.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.checkbox1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Tcustname)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Tเลขที่)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ButtonX1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(862, 85)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "บิลเรียกเก็บเงิน"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(347, 47)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(150, 23)
        Me.DateTimePicker2.TabIndex = 89
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(347, 21)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 23)
        Me.DateTimePicker1.TabIndex = 90
        '
        'checkbox1
        '
        Me.checkbox1.AutoSize = True
        Me.checkbox1.Checked = True
        Me.checkbox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkbox1.Location = New System.Drawing.Point(291, 22)
        Me.checkbox1.Name = "checkbox1"
        Me.checkbox1.Size = New System.Drawing.Size(59, 20)
        Me.checkbox1.TabIndex = 88
        Me.checkbox1.Text = "ตรวจ"
        Me.checkbox1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(294, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 14)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "วันที่สิ้นสุด"
        '
        'Tcustname
        '
        Me.Tcustname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tcustname.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tcustname.Location = New System.Drawing.Point(139, 50)
        Me.Tcustname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tcustname.Name = "Tcustname"
        Me.Tcustname.Size = New System.Drawing.Size(136, 21)
        Me.Tcustname.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(74, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ชื่อลูกค้า"
        '
        'Tเลขที่
        '
        Me.Tเลขที่.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tเลขที่.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tเลขที่.Location = New System.Drawing.Point(139, 21)
        Me.Tเลขที่.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tเลขที่.Name = "Tเลขที่"
        Me.Tเลขที่.Size = New System.Drawing.Size(136, 21)
        Me.Tเลขที่.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(56, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "เลขที่ใบจอง"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(503, 21)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(115, 49)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "บิลเรียกเก็บเงิน"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader9, Me.ColumnHeader14, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader2, Me.ColumnHeader15, Me.ColumnHeader1, Me.ColumnHeader8, Me.ColumnHeader20, Me.ColumnHeader25})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(7, 100)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(862, 131)
        Me.ListView1.TabIndex = 15
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ลำดับ"
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "วันที่บันทึก"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ชื่อลูกค้า"
        Me.ColumnHeader9.Width = 200
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "เลขที่บิล"
        Me.ColumnHeader14.Width = 130
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "ช่วงเวลา"
        Me.ColumnHeader12.Width = 140
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ตำแหน่ง"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "จำนวน"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ภาษีมูลค่าเพิ่ม"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ยอดรวมทั้งสิ้น"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ประเภท"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "หมายเหตุ"
        Me.ColumnHeader20.Width = 200
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "ปิดเอกสาร"
        '
        'FrmBookMain2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 444)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.ExpandablePanel2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmBookMain2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "บิลเรียกเก็บเงิน"
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RequiredFieldValidator8 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator5 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator7 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator4 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator6 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator3 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator4 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator5 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator2 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator3 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator10 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator9 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator12 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator7 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator11 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator6 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator13 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator9 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator1 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator8 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator14 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator21 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator15 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator26 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator18 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator22 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator1 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator24 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator17 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator23 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator14 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator25 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator16 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator15 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator17 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator11 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator16 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator10 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator2 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator18 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator12 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator19 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator13 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents RequiredFieldValidator20 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tเลขที่ As System.Windows.Forms.TextBox
End Class
