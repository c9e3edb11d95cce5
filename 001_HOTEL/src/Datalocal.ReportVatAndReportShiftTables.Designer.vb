Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportVatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnมูลค่า1 = New Global.System.Data.DataColumn("มูลค่า1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมูลค่า1)
            Me.columnมูลค่า2 = New Global.System.Data.DataColumn("มูลค่า2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมูลค่า2)
            Me.columnภาษี1 = New Global.System.Data.DataColumn("ภาษี1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษี1)
            Me.columnภาษี2 = New Global.System.Data.DataColumn("ภาษี2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษี2)
            Me.columnรวมมูลค่า1 = New Global.System.Data.DataColumn("รวมมูลค่า1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมมูลค่า1)
            Me.columnรวมมูลค่า2 = New Global.System.Data.DataColumn("รวมมูลค่า2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมมูลค่า2)
            Me.columnรวมภาษี1 = New Global.System.Data.DataColumn("รวมภาษี1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมภาษี1)
            Me.columnรวมภาษี2 = New Global.System.Data.DataColumn("รวมภาษี2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมภาษี2)
            Me.columnnewpage = New Global.System.Data.DataColumn("newpage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnewpage)
            Me.columnเดือน = New Global.System.Data.DataColumn("เดือน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเดือน)
            Me.columnปี = New Global.System.Data.DataColumn("ปี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnปี)
            Me.columnมูลค่า3 = New Global.System.Data.DataColumn("มูลค่า3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมูลค่า3)
            Me.columnภาษี3 = New Global.System.Data.DataColumn("ภาษี3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษี3)
            Me.columnรวมมูลค่า3 = New Global.System.Data.DataColumn("รวมมูลค่า3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมมูลค่า3)
            Me.columnรวมภาษี23 = New Global.System.Data.DataColumn("รวมภาษี23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมภาษี23)
            Me.columnเลขประจำตัว = New Global.System.Data.DataColumn("เลขประจำตัว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขประจำตัว)
            Me.columnสาขา = New Global.System.Data.DataColumn("สาขา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสาขา)
            Me.columnลำดับ.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnวันที่.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnเลขที่.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnชื่อ.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnมูลค่า1.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnมูลค่า2.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnภาษี1.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnรวมมูลค่า1.Caption = "ภาษี2"
            Me.columnรวมมูลค่า2.Caption = "ภาษี2"
            Me.columnรวมภาษี1.Caption = "ภาษี2"
            Me.columnมูลค่า3.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnภาษี3.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
            Me.columnรวมมูลค่า3.Caption = "ลำ"& Global.Microsoft.VisualBasic.ChrW(228)&"บ"& Global.Microsoft.VisualBasic.ChrW(194)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportVatRow() As ReportVatRow
            Return CType(Me.NewRow,ReportVatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportVatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportVatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReportVatRowChangedEvent) Is Nothing) Then
                RaiseEvent ReportVatRowChanged(Me, New ReportVatRowChangeEvent(CType(e.Row,ReportVatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReportVatRowChangingEvent) Is Nothing) Then
                RaiseEvent ReportVatRowChanging(Me, New ReportVatRowChangeEvent(CType(e.Row,ReportVatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReportVatRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReportVatRowDeleted(Me, New ReportVatRowChangeEvent(CType(e.Row,ReportVatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportVatRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportVatRowDeleting(Me, New ReportVatRowChangeEvent(CType(e.Row,ReportVatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportVatRow(ByVal row As ReportVatRow)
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
            attribute2.FixedValue = "ReportVatDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportShiftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnเบอร์ห้อง As Global.System.Data.DataColumn
        
        Private columnลูกค้า As Global.System.Data.DataColumn
        
        Private columnเข้า As Global.System.Data.DataColumn
        
        Private columnออก As Global.System.Data.DataColumn
        
        Private columnลูกหนี้ As Global.System.Data.DataColumn
        
        Private columnมัดจำ As Global.System.Data.DataColumn
        
        Private columnเงินสด As Global.System.Data.DataColumn
        
        Private columnบัตร As Global.System.Data.DataColumn
        
        Private columnจ่ายล่างหน้า As Global.System.Data.DataColumn
        
        Private columnคืนเงิน As Global.System.Data.DataColumn
        
        Private columnพนักงาน As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportShift"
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
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เบอร์ห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเบอร์ห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลูกค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลูกค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เข้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเข้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลูกหนี้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnลูกหนี้
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property มัดจำColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnมัดจำ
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
        Public ReadOnly Property จ่ายล่างหน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายล่างหน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คืนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคืนเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property พนักงานColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnพนักงาน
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportShiftRow
            Get
                Return CType(Me.Rows(index),ReportShiftRow)
            End Get
        End Property
        
        Public Event ReportShiftRowChanging As ReportShiftRowChangeEventHandler
        
        Public Event ReportShiftRowChanged As ReportShiftRowChangeEventHandler
        
        Public Event ReportShiftRowDeleting As ReportShiftRowChangeEventHandler
        
        Public Event ReportShiftRowDeleted As ReportShiftRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportShiftRow(ByVal row As ReportShiftRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportShiftRow(ByVal วันที่ As String, ByVal ลำดับ As String, ByVal เลขที่ As String, ByVal เบอร์ห้อง As String, ByVal ลูกค้า As String, ByVal เข้า As String, ByVal ออก As String, ByVal ลูกหนี้ As String, ByVal มัดจำ As String, ByVal เงินสด As String, ByVal บัตร As String, ByVal จ่ายล่างหน้า As String, ByVal คืนเงิน As String, ByVal พนักงาน As String) As ReportShiftRow
            Dim rowReportShiftRow As ReportShiftRow = CType(Me.NewRow,ReportShiftRow)
            Dim columnValuesArray() As Object = New Object() {วันที่, ลำดับ, เลขที่, เบอร์ห้อง, ลูกค้า, เข้า, ออก, ลูกหนี้, มัดจำ, เงินสด, บัตร, จ่ายล่างหน้า, คืนเงิน, พนักงาน}
            rowReportShiftRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportShiftRow)
            Return rowReportShiftRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
    End Class
    
End Class
