Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportCuponDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnกรุ๊บ = New Global.System.Data.DataColumn("กรุ๊บ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnกรุ๊บ)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnวันที่ทำ = New Global.System.Data.DataColumn("วันที่ทำ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่ทำ)
            Me.columnวันที่ใช้งาน = New Global.System.Data.DataColumn("วันที่ใช้งาน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่ใช้งาน)
            Me.columnห้อง = New Global.System.Data.DataColumn("ห้อง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnห้อง)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportCuponRow() As ReportCuponRow
            Return CType(Me.NewRow,ReportCuponRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportCuponRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportCuponRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReportCuponRowChangedEvent) Is Nothing) Then
                RaiseEvent ReportCuponRowChanged(Me, New ReportCuponRowChangeEvent(CType(e.Row,ReportCuponRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReportCuponRowChangingEvent) Is Nothing) Then
                RaiseEvent ReportCuponRowChanging(Me, New ReportCuponRowChangeEvent(CType(e.Row,ReportCuponRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReportCuponRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReportCuponRowDeleted(Me, New ReportCuponRowChangeEvent(CType(e.Row,ReportCuponRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportCuponRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportCuponRowDeleting(Me, New ReportCuponRowChangeEvent(CType(e.Row,ReportCuponRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportCuponRow(ByVal row As ReportCuponRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            attribute2.FixedValue = "ReportCuponDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TableShiftCashDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnหัว As Global.System.Data.DataColumn
        
        Private columnที่ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnวันที่จ่าย As Global.System.Data.DataColumn
        
        Private columnลงทะเบียน As Global.System.Data.DataColumn
        
        Private columnเบอร์ห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อลูกค้า As Global.System.Data.DataColumn
        
        Private columnวันที่เข้า As Global.System.Data.DataColumn
        
        Private columnเรท As Global.System.Data.DataColumn
        
        Private columnราคาห้อง As Global.System.Data.DataColumn
        
        Private columnราคาสินค้า As Global.System.Data.DataColumn
        
        Private columnเงินสด As Global.System.Data.DataColumn
        
        Private columnบัตร As Global.System.Data.DataColumn
        
        Private columnพนักงาน As Global.System.Data.DataColumn
        
        Private columnสรุป As Global.System.Data.DataColumn
        
        Private columnหนี้ As Global.System.Data.DataColumn
        
        Private columnรวมจ่ายหนี้ As Global.System.Data.DataColumn
        
        Private columnรวมสด As Global.System.Data.DataColumn
        
        Private columnรวมบัตร As Global.System.Data.DataColumn
        
        Private columnฟรี As Global.System.Data.DataColumn
        
        Private columnฟรีทั้งหมด As Global.System.Data.DataColumn
        
        Private columnรับมัดจำ As Global.System.Data.DataColumn
        
        Private columnคืนมัดจำ As Global.System.Data.DataColumn
        
        Private columnรวมเงินที่ต้องส่ง As Global.System.Data.DataColumn
        
        Private columnลิ้นชัก As Global.System.Data.DataColumn
        
        Private columnโอนเงิน As Global.System.Data.DataColumn
        
        Private columnโอนเงินทั้งหมด As Global.System.Data.DataColumn
        
        Private columnรวมเงินทั้งหมด As Global.System.Data.DataColumn
        
        Private columnสาขา As Global.System.Data.DataColumn
        
        Private columnเว็บ As Global.System.Data.DataColumn
        
        Private columnเว็ปทั้งหมด As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TableShiftCash"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัวColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัว
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่จ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่จ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลงทะเบียนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลงทะเบียน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เบอร์ห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเบอร์ห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อลูกค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อลูกค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่เข้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่เข้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เรทColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเรท
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เงินสดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเงินสด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บัตรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnบัตร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property พนักงานColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnพนักงาน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุป
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หนี้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหนี้
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมจ่ายหนี้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมจ่ายหนี้
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมสดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมสด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบัตรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมบัตร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ฟรีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnฟรี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ฟรีทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnฟรีทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รับมัดจำColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรับมัดจำ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คืนมัดจำColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคืนมัดจำ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงินที่ต้องส่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงินที่ต้องส่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลิ้นชักColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลิ้นชัก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โอนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโอนเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โอนเงินทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโอนเงินทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงินทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงินทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สาขาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสาขา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เว็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเว็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เว็ปทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเว็ปทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TableShiftCashRow
            Get
                Return CType(Me.Rows(index),TableShiftCashRow)
            End Get
        End Property
        
        Public Event TableShiftCashRowChanging As TableShiftCashRowChangeEventHandler
        
        Public Event TableShiftCashRowChanged As TableShiftCashRowChangeEventHandler
        
        Public Event TableShiftCashRowDeleting As TableShiftCashRowChangeEventHandler
        
        Public Event TableShiftCashRowDeleted As TableShiftCashRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTableShiftCashRow(ByVal row As TableShiftCashRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
