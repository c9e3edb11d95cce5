Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportFolio2DataTable
        Inherits Global.System.Data.DataTable
        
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
            attribute2.FixedValue = "ReportFolio2DataTable"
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
    Partial Public Class ReportSaleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnรหัส As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnnum As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        Private columnราคารวม As Global.System.Data.DataColumn
        
        Private columnรวมจำนวน As Global.System.Data.DataColumn
        
        Private columnรวมราคาทั้งหมด As Global.System.Data.DataColumn
        
        Private columnหัว As Global.System.Data.DataColumn
        
        Private columnชื่อลูกค้า As Global.System.Data.DataColumn
        
        Private columnราคาทุน As Global.System.Data.DataColumn
        
        Private columnราคาทุนคูณ As Global.System.Data.DataColumn
        
        Private columnกำไร As Global.System.Data.DataColumn
        
        Private columnรวมทุน As Global.System.Data.DataColumn
        
        Private columnรวมกำไร As Global.System.Data.DataColumn
        
        Private columnเลขที่บิล As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportSale"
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
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัส
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคารวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวม
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมจำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมจำนวน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมราคาทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมราคาทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัวColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัว
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อลูกค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อลูกค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาทุนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาทุน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาทุนคูณColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาทุนคูณ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property กำไรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnกำไร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมทุนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมทุน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมกำไรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมกำไร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่บิลColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่บิล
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportSaleRow
            Get
                Return CType(Me.Rows(index),ReportSaleRow)
            End Get
        End Property
        
        Public Event ReportSaleRowChanging As ReportSaleRowChangeEventHandler
        
        Public Event ReportSaleRowChanged As ReportSaleRowChangeEventHandler
        
        Public Event ReportSaleRowDeleting As ReportSaleRowChangeEventHandler
        
        Public Event ReportSaleRowDeleted As ReportSaleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportSaleRow(ByVal row As ReportSaleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportSaleRow(ByVal ลำดับ As String, ByVal รหัส As String, ByVal Name As String, ByVal num As String, ByVal ราคา As String, ByVal ราคารวม As String, ByVal รวมจำนวน As String, ByVal รวมราคาทั้งหมด As String, ByVal หัว As String, ByVal ชื่อลูกค้า As String, ByVal ราคาทุน As String, ByVal ราคาทุนคูณ As String, ByVal กำไร As String, ByVal รวมทุน As String, ByVal รวมกำไร As String, ByVal เลขที่บิล As String) As ReportSaleRow
            Dim rowReportSaleRow As ReportSaleRow = CType(Me.NewRow,ReportSaleRow)
            Dim columnValuesArray() As Object = New Object() {ลำดับ, รหัส, Name, num, ราคา, ราคารวม, รวมจำนวน, รวมราคาทั้งหมด, หัว, ชื่อลูกค้า, ราคาทุน, ราคาทุนคูณ, กำไร, รวมทุน, รวมกำไร, เลขที่บิล}
            rowReportSaleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportSaleRow)
            Return rowReportSaleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportSaleDataTable = CType(MyBase.Clone,ReportSaleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportSaleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnรหัส = MyBase.Columns("รหัส")
            Me.columnName = MyBase.Columns("Name")
            Me.columnnum = MyBase.Columns("num")
            Me.columnราคา = MyBase.Columns("ราคา")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
            Me.columnรวมจำนวน = MyBase.Columns("รวมจำนวน")
            Me.columnรวมราคาทั้งหมด = MyBase.Columns("รวมราคาทั้งหมด")
            Me.columnหัว = MyBase.Columns("หัว")
            Me.columnชื่อลูกค้า = MyBase.Columns("ชื่อลูกค้า")
            Me.columnราคาทุน = MyBase.Columns("ราคาทุน")
            Me.columnราคาทุนคูณ = MyBase.Columns("ราคาทุนคูณ")
            Me.columnกำไร = MyBase.Columns("กำไร")
            Me.columnรวมทุน = MyBase.Columns("รวมทุน")
            Me.columnรวมกำไร = MyBase.Columns("รวมกำไร")
            Me.columnเลขที่บิล = MyBase.Columns("เลขที่บิล")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnรหัส = New Global.System.Data.DataColumn("รหัส", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรหัส)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnnum = New Global.System.Data.DataColumn("num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnum)
            Me.columnราคา = New Global.System.Data.DataColumn("ราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnรวมจำนวน = New Global.System.Data.DataColumn("รวมจำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมจำนวน)
            Me.columnรวมราคาทั้งหมด = New Global.System.Data.DataColumn("รวมราคาทั้งหมด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมราคาทั้งหมด)
            Me.columnหัว = New Global.System.Data.DataColumn("หัว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัว)
            Me.columnชื่อลูกค้า = New Global.System.Data.DataColumn("ชื่อลูกค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อลูกค้า)
            Me.columnราคาทุน = New Global.System.Data.DataColumn("ราคาทุน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาทุน)
            Me.columnราคาทุนคูณ = New Global.System.Data.DataColumn("ราคาทุนคูณ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาทุนคูณ)
            Me.columnกำไร = New Global.System.Data.DataColumn("กำไร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnกำไร)
            Me.columnรวมทุน = New Global.System.Data.DataColumn("รวมทุน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมทุน)
            Me.columnรวมกำไร = New Global.System.Data.DataColumn("รวมกำไร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมกำไร)
            Me.columnเลขที่บิล = New Global.System.Data.DataColumn("เลขที่บิล", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่บิล)
            Me.columnnum.Caption = "num"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportSaleRow() As ReportSaleRow
            Return CType(Me.NewRow,ReportSaleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportSaleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportSaleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportSaleRowChanged(Me, New ReportSaleRowChangeEvent(CType(e.Row,ReportSaleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportSaleRowChanging(Me, New ReportSaleRowChangeEvent(CType(e.Row,ReportSaleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportSaleRowDeleted(Me, New ReportSaleRowChangeEvent(CType(e.Row,ReportSaleRow), e.Action))
        End Sub
        
    End Class
    
End Class
