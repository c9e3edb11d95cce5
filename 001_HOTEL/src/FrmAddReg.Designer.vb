<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddReg
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddReg))
        Me.RequiredFieldValidator4 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*3")
        Me.RequiredFieldValidator3 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*4")
        Me.RequiredFieldValidator1 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*")
        Me.RequiredFieldValidator2 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*")
        Me.RequiredFieldValidator5 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*15")
        Me.CustomValidator1 = New DevComponents.DotNetBar.Validator.CustomValidator()
        Me.Adate = New System.Windows.Forms.DateTimePicker()
        Me.Ano = New System.Windows.Forms.TextBox()
        Me.Aaddress = New System.Windows.Forms.TextBox()
        Me.AName = New System.Windows.Forms.TextBox()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Acardno = New System.Windows.Forms.TextBox()
        Me.Anation = New System.Windows.Forms.TextBox()
        Me.Ato = New System.Windows.Forms.TextBox()
        Me.Afrom = New System.Windows.Forms.TextBox()
        Me.Adoing = New System.Windows.Forms.TextBox()
        Me.Aroom = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RequiredFieldValidator6 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*")
        Me.RequiredFieldValidator7 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*")
        Me.RequiredFieldValidator8 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator("*")
        Me.Tref = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RequiredFieldValidator4
        '
        Me.RequiredFieldValidator4.ErrorMessage = "*3"
        Me.RequiredFieldValidator4.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator3
        '
        Me.RequiredFieldValidator3.ErrorMessage = "*4"
        Me.RequiredFieldValidator3.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator1
        '
        Me.RequiredFieldValidator1.ErrorMessage = "*"
        Me.RequiredFieldValidator1.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator2
        '
        Me.RequiredFieldValidator2.ErrorMessage = "*"
        Me.RequiredFieldValidator2.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator5
        '
        Me.RequiredFieldValidator5.ErrorMessage = "*15"
        Me.RequiredFieldValidator5.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'CustomValidator1
        '
        Me.CustomValidator1.ErrorMessage = "*"
        Me.CustomValidator1.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Adate
        '
        Me.Adate.Location = New System.Drawing.Point(571, 43)
        Me.Adate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Adate.Name = "Adate"
        Me.Adate.Size = New System.Drawing.Size(166, 22)
        Me.Adate.TabIndex = 8
        '
        'Ano
        '
        Me.Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ano.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ano.Location = New System.Drawing.Point(572, 18)
        Me.Ano.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Ano.Name = "Ano"
        Me.Ano.ReadOnly = True
        Me.Ano.Size = New System.Drawing.Size(165, 22)
        Me.Ano.TabIndex = 7
        '
        'Aaddress
        '
        Me.Aaddress.BackColor = System.Drawing.Color.White
        Me.Aaddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Aaddress.Location = New System.Drawing.Point(166, 44)
        Me.Aaddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Aaddress.Multiline = True
        Me.Aaddress.Name = "Aaddress"
        Me.Aaddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Aaddress.Size = New System.Drawing.Size(308, 46)
        Me.Aaddress.TabIndex = 1
        '
        'AName
        '
        Me.AName.BackColor = System.Drawing.Color.White
        Me.AName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AName.Location = New System.Drawing.Point(166, 18)
        Me.AName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AName.Name = "AName"
        Me.AName.Size = New System.Drawing.Size(308, 22)
        Me.AName.TabIndex = 0
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(798, 303)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.Image = My.Resources.Resources.print1
        Me.ButtonX3.Location = New System.Drawing.Point(448, 254)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(127, 36)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 1
        Me.ButtonX3.Text = "พิมพ์แบบฟอร์ม"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.delete
        Me.ButtonX1.Location = New System.Drawing.Point(683, 254)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(100, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "ยกเลิก"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(579, 254)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(100, 36)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 2
        Me.ButtonX2.Text = "บันทึก"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Tref)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Adate)
        Me.GroupBox1.Controls.Add(Me.Ano)
        Me.GroupBox1.Controls.Add(Me.Acardno)
        Me.GroupBox1.Controls.Add(Me.Anation)
        Me.GroupBox1.Controls.Add(Me.Ato)
        Me.GroupBox1.Controls.Add(Me.Afrom)
        Me.GroupBox1.Controls.Add(Me.Adoing)
        Me.GroupBox1.Controls.Add(Me.Aroom)
        Me.GroupBox1.Controls.Add(Me.AName)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Aaddress)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 28)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(767, 212)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลการลงทะเบียน    (The confirmation number is presented at the bottom of t" & _
            "he confirmation page.)"
        '
        'Acardno
        '
        Me.Acardno.BackColor = System.Drawing.Color.White
        Me.Acardno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Acardno.Location = New System.Drawing.Point(166, 172)
        Me.Acardno.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Acardno.Name = "Acardno"
        Me.Acardno.Size = New System.Drawing.Size(308, 22)
        Me.Acardno.TabIndex = 6
        '
        'Anation
        '
        Me.Anation.BackColor = System.Drawing.Color.White
        Me.Anation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Anation.Location = New System.Drawing.Point(166, 120)
        Me.Anation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Anation.Name = "Anation"
        Me.Anation.Size = New System.Drawing.Size(308, 22)
        Me.Anation.TabIndex = 3
        '
        'Ato
        '
        Me.Ato.BackColor = System.Drawing.Color.White
        Me.Ato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ato.Location = New System.Drawing.Point(352, 146)
        Me.Ato.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Ato.Name = "Ato"
        Me.Ato.Size = New System.Drawing.Size(122, 22)
        Me.Ato.TabIndex = 5
        '
        'Afrom
        '
        Me.Afrom.BackColor = System.Drawing.Color.White
        Me.Afrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Afrom.Location = New System.Drawing.Point(166, 146)
        Me.Afrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Afrom.Name = "Afrom"
        Me.Afrom.Size = New System.Drawing.Size(122, 22)
        Me.Afrom.TabIndex = 4
        '
        'Adoing
        '
        Me.Adoing.BackColor = System.Drawing.Color.White
        Me.Adoing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Adoing.Location = New System.Drawing.Point(166, 94)
        Me.Adoing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Adoing.Name = "Adoing"
        Me.Adoing.Size = New System.Drawing.Size(308, 22)
        Me.Adoing.TabIndex = 2
        '
        'Aroom
        '
        Me.Aroom.BackColor = System.Drawing.Color.White
        Me.Aroom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Aroom.Location = New System.Drawing.Point(571, 68)
        Me.Aroom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Aroom.Name = "Aroom"
        Me.Aroom.Size = New System.Drawing.Size(166, 22)
        Me.Aroom.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Passport number / ID card no./:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(533, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Date:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(300, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "ถึงวันที่ :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(111, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Nation :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(103, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "From date:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(528, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "No.ID:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(121, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Doing:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(533, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Room:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(126, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(134, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ชื่อ :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 18)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Edit Registration Infomattion"
        '
        'RequiredFieldValidator6
        '
        Me.RequiredFieldValidator6.ErrorMessage = "*"
        Me.RequiredFieldValidator6.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator7
        '
        Me.RequiredFieldValidator7.ErrorMessage = "*"
        Me.RequiredFieldValidator7.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'RequiredFieldValidator8
        '
        Me.RequiredFieldValidator8.ErrorMessage = "*"
        Me.RequiredFieldValidator8.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        '
        'Tref
        '
        Me.Tref.BackColor = System.Drawing.Color.White
        Me.Tref.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tref.Location = New System.Drawing.Point(571, 93)
        Me.Tref.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tref.Name = "Tref"
        Me.Tref.Size = New System.Drawing.Size(166, 22)
        Me.Tref.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(476, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 14)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Travel Agent ID:"
        '
        'FrmAddReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(798, 303)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmAddReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Registration Infomattion"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RequiredFieldValidator3 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator4 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator1 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator2 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator5 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents CustomValidator1 As DevComponents.DotNetBar.Validator.CustomValidator
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Aaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Adate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ano As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RequiredFieldValidator7 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator6 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator8 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents AName As System.Windows.Forms.TextBox
    Friend WithEvents Anation As System.Windows.Forms.TextBox
    Friend WithEvents Afrom As System.Windows.Forms.TextBox
    Friend WithEvents Adoing As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Acardno As System.Windows.Forms.TextBox
    Friend WithEvents Ato As System.Windows.Forms.TextBox
    Friend WithEvents Aroom As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Tref As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
