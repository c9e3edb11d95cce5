Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet

    Partial Public Class Report_Debt_INVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Report_Debt_INVRowDeleting(Me, New Report_Debt_INVRowChangeEvent(CType(e.Row, Report_Debt_INVRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveReport_Debt_INVRow(ByVal row As Report_Debt_INVRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Datalocal = New Datalocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Report_Debt_INVDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class ReportFolio1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnชื่อ As Global.System.Data.DataColumn

        Private columnจำนวนคน As Global.System.Data.DataColumn

        Private columnอัตรค่าเช่า As Global.System.Data.DataColumn

        Private columnอัตราภาษี As Global.System.Data.DataColumn

        Private columnเลขห้อง As Global.System.Data.DataColumn

        Private columnวันที่เข้า As Global.System.Data.DataColumn

        Private columnวันที่ออก As Global.System.Data.DataColumn

        Private columnจำนวนวัน As Global.System.Data.DataColumn

        Private columnอัตราค่าเช่า As Global.System.Data.DataColumn

        Private columnจำนวนเงิน As Global.System.Data.DataColumn

        Private columnรวมเงินทั้งหมด As Global.System.Data.DataColumn

        Private columnเลขin As Global.System.Data.DataColumn

        Private columnภาษีPER As Global.System.Data.DataColumn

        Private columnราคาภาษี As Global.System.Data.DataColumn

        Private columnราคาก่อนvat As Global.System.Data.DataColumn

        Private columnตัวอักษร As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ReportFolio1"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property จำนวนคนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนคน
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property อัตรค่าเช่าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรค่าเช่า
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property อัตราภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตราภาษี
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property เลขห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขห้อง
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property วันที่เข้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่เข้า
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property วันที่ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่ออก
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property จำนวนวันColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนวัน
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property อัตราค่าเช่าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตราค่าเช่า
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property จำนวนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนเงิน
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property รวมเงินทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงินทั้งหมด
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property เลขinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขin
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ภาษีPERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษีPER
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ราคาภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาภาษี
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ราคาก่อนvatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาก่อนvat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ตัวอักษรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnตัวอักษร
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportFolio1Row
            Get
                Return CType(Me.Rows(index), ReportFolio1Row)
            End Get
        End Property

        Public Event ReportFolio1RowChanging As ReportFolio1RowChangeEventHandler

        Public Event ReportFolio1RowChanged As ReportFolio1RowChangeEventHandler

        Public Event ReportFolio1RowDeleting As ReportFolio1RowChangeEventHandler

        Public Event ReportFolio1RowDeleted As ReportFolio1RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddReportFolio1Row(ByVal row As ReportFolio1Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddReportFolio1Row(ByVal ชื่อ As String, ByVal จำนวนคน As String, ByVal อัตรค่าเช่า As String, ByVal อัตราภาษี As String, ByVal เลขห้อง As String, ByVal วันที่เข้า As String, ByVal วันที่ออก As String, ByVal จำนวนวัน As String, ByVal อัตราค่าเช่า As String, ByVal จำนวนเงิน As String, ByVal รวมเงินทั้งหมด As String, ByVal เลขin As String, ByVal ภาษีPER As String, ByVal ราคาภาษี As String, ByVal ราคาก่อนvat As String, ByVal ตัวอักษร As String) As ReportFolio1Row
            Dim rowReportFolio1Row As ReportFolio1Row = CType(Me.NewRow, ReportFolio1Row)
            Dim columnValuesArray() As Object = New Object() {ชื่อ, จำนวนคน, อัตรค่าเช่า, อัตราภาษี, เลขห้อง, วันที่เข้า, วันที่ออก, จำนวนวัน, อัตราค่าเช่า, จำนวนเงิน, รวมเงินทั้งหมด, เลขin, ภาษีPER, ราคาภาษี, ราคาก่อนvat, ตัวอักษร}
            rowReportFolio1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportFolio1Row)
            Return rowReportFolio1Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportFolio1DataTable = CType(MyBase.Clone, ReportFolio1DataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportFolio1DataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnจำนวนคน = MyBase.Columns("จำนวนคน")
            Me.columnอัตรค่าเช่า = MyBase.Columns("อัตรค่าเช่า")
            Me.columnอัตราภาษี = MyBase.Columns("อัตราภาษี")
            Me.columnเลขห้อง = MyBase.Columns("เลขห้อง")
            Me.columnวันที่เข้า = MyBase.Columns("วันที่เข้า")
            Me.columnวันที่ออก = MyBase.Columns("วันที่ออก")
            Me.columnจำนวนวัน = MyBase.Columns("จำนวนวัน")
            Me.columnอัตราค่าเช่า = MyBase.Columns("อัตราค่าเช่า")
            Me.columnจำนวนเงิน = MyBase.Columns("จำนวนเงิน")
            Me.columnรวมเงินทั้งหมด = MyBase.Columns("รวมเงินทั้งหมด")
            Me.columnเลขin = MyBase.Columns("เลขin")
            Me.columnภาษีPER = MyBase.Columns("ภาษีPER")
            Me.columnราคาภาษี = MyBase.Columns("ราคาภาษี")
            Me.columnราคาก่อนvat = MyBase.Columns("ราคาก่อนvat")
            Me.columnตัวอักษร = MyBase.Columns("ตัวอักษร")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnจำนวนคน = New Global.System.Data.DataColumn("จำนวนคน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนคน)
            Me.columnอัตรค่าเช่า = New Global.System.Data.DataColumn("อัตรค่าเช่า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnอัตรค่าเช่า)
            Me.columnอัตราภาษี = New Global.System.Data.DataColumn("อัตราภาษี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnอัตราภาษี)
            Me.columnเลขห้อง = New Global.System.Data.DataColumn("เลขห้อง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขห้อง)
            Me.columnวันที่เข้า = New Global.System.Data.DataColumn("วันที่เข้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่เข้า)
            Me.columnวันที่ออก = New Global.System.Data.DataColumn("วันที่ออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่ออก)
            Me.columnจำนวนวัน = New Global.System.Data.DataColumn("จำนวนวัน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนวัน)
            Me.columnอัตราค่าเช่า = New Global.System.Data.DataColumn("อัตราค่าเช่า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnอัตราค่าเช่า)
            Me.columnจำนวนเงิน = New Global.System.Data.DataColumn("จำนวนเงิน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนเงิน)
            Me.columnรวมเงินทั้งหมด = New Global.System.Data.DataColumn("รวมเงินทั้งหมด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมเงินทั้งหมด)
            Me.columnเลขin = New Global.System.Data.DataColumn("เลขin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขin)
            Me.columnภาษีPER = New Global.System.Data.DataColumn("ภาษีPER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษีPER)
            Me.columnราคาภาษี = New Global.System.Data.DataColumn("ราคาภาษี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาภาษี)
            Me.columnราคาก่อนvat = New Global.System.Data.DataColumn("ราคาก่อนvat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาก่อนvat)
            Me.columnตัวอักษร = New Global.System.Data.DataColumn("ตัวอักษร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnตัวอักษร)
            Me.columnชื่อ.Caption = "0"
            Me.columnจำนวนคน.Caption = "0"
            Me.columnอัตรค่าเช่า.Caption = "0"
            Me.columnอัตราภาษี.Caption = "0"
            Me.columnเลขห้อง.Caption = "0"
            Me.columnวันที่เข้า.Caption = "0"
            Me.columnวันที่ออก.Caption = "0"
            Me.columnจำนวนวัน.Caption = "0"
            Me.columnอัตราค่าเช่า.Caption = "0"
            Me.columnจำนวนเงิน.Caption = "0"
        End Sub

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class ReportFolio1_2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnสินค้า As Global.System.Data.DataColumn

        Private columnจำนวน As Global.System.Data.DataColumn

        Private columnราคา As Global.System.Data.DataColumn

        Private columnราคารวม As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ReportFolio1_2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property สินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสินค้า
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property จำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวน
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ราคารวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวม
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportFolio1_2Row
            Get
                Return CType(Me.Rows(index), ReportFolio1_2Row)
            End Get
        End Property

        Public Event ReportFolio1_2RowChanging As ReportFolio1_2RowChangeEventHandler

        Public Event ReportFolio1_2RowChanged As ReportFolio1_2RowChangeEventHandler

        Public Event ReportFolio1_2RowDeleting As ReportFolio1_2RowChangeEventHandler

        Public Event ReportFolio1_2RowDeleted As ReportFolio1_2RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddReportFolio1_2Row(ByVal row As ReportFolio1_2Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddReportFolio1_2Row(ByVal สินค้า As String, ByVal จำนวน As String, ByVal ราคา As String, ByVal ราคารวม As String) As ReportFolio1_2Row
            Dim rowReportFolio1_2Row As ReportFolio1_2Row = CType(Me.NewRow, ReportFolio1_2Row)
            Dim columnValuesArray() As Object = New Object() {สินค้า, จำนวน, ราคา, ราคารวม}
            rowReportFolio1_2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportFolio1_2Row)
            Return rowReportFolio1_2Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportFolio1_2DataTable = CType(MyBase.Clone, ReportFolio1_2DataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportFolio1_2DataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnสินค้า = MyBase.Columns("สินค้า")
            Me.columnจำนวน = MyBase.Columns("จำนวน")
            Me.columnราคา = MyBase.Columns("ราคา")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnสินค้า = New Global.System.Data.DataColumn("สินค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสินค้า)
            Me.columnจำนวน = New Global.System.Data.DataColumn("จำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวน)
            Me.columnราคา = New Global.System.Data.DataColumn("ราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewReportFolio1_2Row() As ReportFolio1_2Row
            Return CType(Me.NewRow, ReportFolio1_2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportFolio1_2Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportFolio1_2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportFolio1_2RowChanged(Me, New ReportFolio1_2RowChangeEvent(CType(e.Row, ReportFolio1_2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportFolio1_2RowChanging(Me, New ReportFolio1_2RowChangeEvent(CType(e.Row, ReportFolio1_2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportFolio1_2RowDeleted(Me, New ReportFolio1_2RowChangeEvent(CType(e.Row, ReportFolio1_2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportFolio1_2RowDeleting(Me, New ReportFolio1_2RowChangeEvent(CType(e.Row, ReportFolio1_2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveReportFolio1_2Row(ByVal row As ReportFolio1_2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class


End Class
