Imports System.Xml

Partial Public Class Datalocal
    Inherits System.Data.DataSet
    
    Partial Public Class TableShiftCashDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTableShiftCashRow(ByVal หัว As String, ByVal ที่ As String, ByVal เลขที่ As String, ByVal วันที่จ่าย As String, ByVal ลงทะเบียน As String, ByVal เบอร์ห้อง As String, ByVal ชื่อลูกค้า As String, ByVal วันที่เข้า As String, ByVal เรท As String, ByVal ราคาห้อง As String, ByVal ราคาสินค้า As String, ByVal เงินสด As String, ByVal บัตร As String, ByVal พนักงาน As String, ByVal สรุป As String, ByVal หนี้ As String, ByVal รวมจ่ายหนี้ As String, ByVal รวมสด As String, ByVal รวมบัตร As String, ByVal ฟรี As String, ByVal ฟรีทั้งหมด As String, ByVal รับมัดจำ As String, ByVal คืนมัดจำ As String, ByVal รวมเงินที่ต้องส่ง As String, ByVal ลิ้นชัก As String, ByVal โอนเงิน As String, ByVal โอนเงินทั้งหมด As String, ByVal รวมเงินทั้งหมด As String, ByVal สาขา As String, ByVal เว็บ As String, ByVal เว็ปทั้งหมด As String) As TableShiftCashRow
            Dim rowTableShiftCashRow As TableShiftCashRow = CType(Me.NewRow,TableShiftCashRow)
            Dim columnValuesArray() As Object = New Object() {หัว, ที่, เลขที่, วันที่จ่าย, ลงทะเบียน, เบอร์ห้อง, ชื่อลูกค้า, วันที่เข้า, เรท, ราคาห้อง, ราคาสินค้า, เงินสด, บัตร, พนักงาน, สรุป, หนี้, รวมจ่ายหนี้, รวมสด, รวมบัตร, ฟรี, ฟรีทั้งหมด, รับมัดจำ, คืนมัดจำ, รวมเงินที่ต้องส่ง, ลิ้นชัก, โอนเงิน, โอนเงินทั้งหมด, รวมเงินทั้งหมด, สาขา, เว็บ, เว็ปทั้งหมด}
            rowTableShiftCashRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTableShiftCashRow)
            Return rowTableShiftCashRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As TableShiftCashDataTable = CType(MyBase.Clone,TableShiftCashDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New TableShiftCashDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnหัว = MyBase.Columns(HiddenString.GetString(7430))
            Me.columnที่ = MyBase.Columns(HiddenString.GetString(7440))
            Me.columnเลขที่ = MyBase.Columns(HiddenString.GetString(4546))
            Me.columnวันที่จ่าย = MyBase.Columns(HiddenString.GetString(7450))
            Me.columnลงทะเบียน = MyBase.Columns(HiddenString.GetString(7474))
            Me.columnเบอร์ห้อง = MyBase.Columns(HiddenString.GetString(6528))
            Me.columnชื่อลูกค้า = MyBase.Columns(HiddenString.GetString(7496))
            Me.columnวันที่เข้า = MyBase.Columns(HiddenString.GetString(7520))
            Me.columnเรท = MyBase.Columns(HiddenString.GetString(7544))
            Me.columnราคาห้อง = MyBase.Columns(HiddenString.GetString(6550))
            Me.columnราคาสินค้า = MyBase.Columns(HiddenString.GetString(5914))
            Me.columnเงินสด = MyBase.Columns(HiddenString.GetString(7206))
            Me.columnบัตร = MyBase.Columns(HiddenString.GetString(7222))
            Me.columnพนักงาน = MyBase.Columns(HiddenString.GetString(6660))
            Me.columnสรุป = MyBase.Columns(HiddenString.GetString(7554))
            Me.columnหนี้ = MyBase.Columns(HiddenString.GetString(7566))
            Me.columnรวมจ่ายหนี้ = MyBase.Columns(HiddenString.GetString(7578))
            Me.columnรวมสด = MyBase.Columns(HiddenString.GetString(7604))
            Me.columnรวมบัตร = MyBase.Columns(HiddenString.GetString(7618))
            Me.columnฟรี = MyBase.Columns(HiddenString.GetString(7636))
            Me.columnฟรีทั้งหมด = MyBase.Columns(HiddenString.GetString(7646))
            Me.columnรับมัดจำ = MyBase.Columns(HiddenString.GetString(7670))
            Me.columnคืนมัดจำ = MyBase.Columns(HiddenString.GetString(7690))
            Me.columnรวมเงินที่ต้องส่ง = MyBase.Columns(HiddenString.GetString(7710))
            Me.columnลิ้นชัก = MyBase.Columns(HiddenString.GetString(7748))
            Me.columnโอนเงิน = MyBase.Columns(HiddenString.GetString(7766))
            Me.columnโอนเงินทั้งหมด = MyBase.Columns(HiddenString.GetString(7784))
            Me.columnรวมเงินทั้งหมด = MyBase.Columns(HiddenString.GetString(7816))
            Me.columnสาขา = MyBase.Columns(HiddenString.GetString(7106))
            Me.columnเว็บ = MyBase.Columns(HiddenString.GetString(7848))
            Me.columnเว็ปทั้งหมด = MyBase.Columns(HiddenString.GetString(7860))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnหัว = New System.Data.DataColumn(HiddenString.GetString(7430),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัว)
            Me.columnที่ = New System.Data.DataColumn(HiddenString.GetString(7440),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่)
            Me.columnเลขที่ = New System.Data.DataColumn(HiddenString.GetString(4546),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnวันที่จ่าย = New System.Data.DataColumn(HiddenString.GetString(7450),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่จ่าย)
            Me.columnลงทะเบียน = New System.Data.DataColumn(HiddenString.GetString(7474),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลงทะเบียน)
            Me.columnเบอร์ห้อง = New System.Data.DataColumn(HiddenString.GetString(6528),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเบอร์ห้อง)
            Me.columnชื่อลูกค้า = New System.Data.DataColumn(HiddenString.GetString(7496),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อลูกค้า)
            Me.columnวันที่เข้า = New System.Data.DataColumn(HiddenString.GetString(7520),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่เข้า)
            Me.columnเรท = New System.Data.DataColumn(HiddenString.GetString(7544),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเรท)
            Me.columnราคาห้อง = New System.Data.DataColumn(HiddenString.GetString(6550),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาห้อง)
            Me.columnราคาสินค้า = New System.Data.DataColumn(HiddenString.GetString(5914),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาสินค้า)
            Me.columnเงินสด = New System.Data.DataColumn(HiddenString.GetString(7206),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเงินสด)
            Me.columnบัตร = New System.Data.DataColumn(HiddenString.GetString(7222),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnบัตร)
            Me.columnพนักงาน = New System.Data.DataColumn(HiddenString.GetString(6660),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnพนักงาน)
            Me.columnสรุป = New System.Data.DataColumn(HiddenString.GetString(7554),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสรุป)
            Me.columnหนี้ = New System.Data.DataColumn(HiddenString.GetString(7566),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหนี้)
            Me.columnรวมจ่ายหนี้ = New System.Data.DataColumn(HiddenString.GetString(7578),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมจ่ายหนี้)
            Me.columnรวมสด = New System.Data.DataColumn(HiddenString.GetString(7604),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมสด)
            Me.columnรวมบัตร = New System.Data.DataColumn(HiddenString.GetString(7618),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมบัตร)
            Me.columnฟรี = New System.Data.DataColumn(HiddenString.GetString(7636),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnฟรี)
            Me.columnฟรีทั้งหมด = New System.Data.DataColumn(HiddenString.GetString(7646),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnฟรีทั้งหมด)
            Me.columnรับมัดจำ = New System.Data.DataColumn(HiddenString.GetString(7670),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรับมัดจำ)
            Me.columnคืนมัดจำ = New System.Data.DataColumn(HiddenString.GetString(7690),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnคืนมัดจำ)
            Me.columnรวมเงินที่ต้องส่ง = New System.Data.DataColumn(HiddenString.GetString(7710),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมเงินที่ต้องส่ง)
            Me.columnลิ้นชัก = New System.Data.DataColumn(HiddenString.GetString(7748),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลิ้นชัก)
            Me.columnโอนเงิน = New System.Data.DataColumn(HiddenString.GetString(7766),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโอนเงิน)
            Me.columnโอนเงินทั้งหมด = New System.Data.DataColumn(HiddenString.GetString(7784),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโอนเงินทั้งหมด)
            Me.columnรวมเงินทั้งหมด = New System.Data.DataColumn(HiddenString.GetString(7816),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมเงินทั้งหมด)
            Me.columnสาขา = New System.Data.DataColumn(HiddenString.GetString(7106),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสาขา)
            Me.columnเว็บ = New System.Data.DataColumn(HiddenString.GetString(7848),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเว็บ)
            Me.columnเว็ปทั้งหมด = New System.Data.DataColumn(HiddenString.GetString(7860),GetType(System.String),Nothing,System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเว็ปทั้งหมด)
            Me.columnที่.Caption = HiddenString.GetString(6460)
            Me.columnเลขที่.Caption = HiddenString.GetString(6460)
            Me.columnวันที่จ่าย.Caption = HiddenString.GetString(6460)
            Me.columnลงทะเบียน.Caption = HiddenString.GetString(6460)
            Me.columnเบอร์ห้อง.Caption = HiddenString.GetString(6460)
            Me.columnชื่อลูกค้า.Caption = HiddenString.GetString(6460)
            Me.columnวันที่เข้า.Caption = HiddenString.GetString(6460)
            Me.columnเรท.Caption = HiddenString.GetString(6460)
            Me.columnราคาห้อง.Caption = HiddenString.GetString(6460)
            Me.columnราคาสินค้า.Caption = HiddenString.GetString(6460)
            Me.columnเงินสด.Caption = HiddenString.GetString(6460)
            Me.columnบัตร.Caption = HiddenString.GetString(6460)
            Me.columnพนักงาน.Caption = HiddenString.GetString(6460)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTableShiftCashRow() As TableShiftCashRow
            Return CType(Me.NewRow,TableShiftCashRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New TableShiftCashRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TableShiftCashRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TableShiftCashRowChanged(Me, New TableShiftCashRowChangeEvent(CType(e.Row,TableShiftCashRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TableShiftCashRowChanging(Me, New TableShiftCashRowChangeEvent(CType(e.Row,TableShiftCashRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TableShiftCashRowDeleted(Me, New TableShiftCashRowChangeEvent(CType(e.Row,TableShiftCashRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TableShiftCashRowDeleting(Me, New TableShiftCashRowChangeEvent(CType(e.Row,TableShiftCashRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTableShiftCashRow(ByVal row As TableShiftCashRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Datalocal = New Datalocal()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = HiddenString.GetString(4976)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = HiddenString.GetString(5044)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = HiddenString.GetString(5130)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = HiddenString.GetString(5152)
            attribute2.FixedValue = HiddenString.GetString(7886)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportBillCreditDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnเลขที่ As System.Data.DataColumn
        
        Private columnวันที่ As System.Data.DataColumn
        
        Private columnรหัสลูกค้า As System.Data.DataColumn
        
        Private columnชื่อ As System.Data.DataColumn
        
        Private columnที่อยู่ As System.Data.DataColumn
        
        Private columnโทร As System.Data.DataColumn
        
        Private columnพนักงานขาย As System.Data.DataColumn
        
        Private columnที่ As System.Data.DataColumn
        
        Private columnรหัสสินค้า As System.Data.DataColumn
        
        Private columnรายการ As System.Data.DataColumn
        
        Private columnขนาดบรรจุ As System.Data.DataColumn
        
        Private columnจำนวน As System.Data.DataColumn
        
        Private columnราคาต่อหน่วย As System.Data.DataColumn
        
        Private columnจำนวนเงิน As System.Data.DataColumn
        
        Private columnราคารวม As System.Data.DataColumn
        
        Private columnราคาตัวหนังสือ As System.Data.DataColumn
        
        Private columnรวมจำนวน As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = HiddenString.GetString(4118)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event ReportBillCreditRowChanging As ReportBillCreditRowChangeEventHandler
        
        Public Event ReportBillCreditRowChanged As ReportBillCreditRowChangeEventHandler
        
        Public Event ReportBillCreditRowDeleting As ReportBillCreditRowChangeEventHandler
        
        Public Event ReportBillCreditRowDeleted As ReportBillCreditRowChangeEventHandler
        
    End Class
    
End Class
