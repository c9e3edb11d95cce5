Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportRegDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnกรุ๊ป = New Global.System.Data.DataColumn("กรุ๊ป", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnกรุ๊ป)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขท", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnห้อง = New Global.System.Data.DataColumn("ห้อง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnห้อง)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn("ที่อยู่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่อยู่)
            Me.columnอาชีพ = New Global.System.Data.DataColumn("อาชีพ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnอาชีพ)
            Me.columnสัญชาติ = New Global.System.Data.DataColumn("สัญชาติ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสัญชาติ)
            Me.columnมาจาก = New Global.System.Data.DataColumn("มาจาก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมาจาก)
            Me.columnไปที่ = New Global.System.Data.DataColumn("ไปท", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnไปที่)
            Me.columnหมายเลข = New Global.System.Data.DataColumn("หมายเลข", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเลข)
            Me.columnโทร = New Global.System.Data.DataColumn("โทร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโทร)
            Me.columnวันที่ออก = New Global.System.Data.DataColumn("วันที่ออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่ออก)
            Me.columnราคา = New Global.System.Data.DataColumn("ราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnทะเบียนรถ = New Global.System.Data.DataColumn("ทะเบียนรถ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnทะเบียนรถ)
            Me.columnpic = New Global.System.Data.DataColumn("pic", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpic)
            Me.columnรหัสลูกค้า = New Global.System.Data.DataColumn("รหัสลูกค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรหัสลูกค้า)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn("หมายเหตุ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
            Me.columnราคาสินค้า = New Global.System.Data.DataColumn("ราคาสินค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาสินค้า)
            Me.columnราคารวมสินค้า = New Global.System.Data.DataColumn("ราคารวมสินค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวมสินค้า)
            Me.columnห้อง.Caption = "หมายเลข ห้อง"
            Me.columnอาชีพ.Caption = "ทะเบียนบ้านเลขท"
            Me.columnสัญชาติ.Caption = "ออกโดย"
            Me.columnมาจาก.Caption = "ตรวจครั้งสุดท้าย"
            Me.columnไปที่.Caption = "ผู้เปลี่ยนแปลง"
            Me.columnหมายเลข.Caption = "วันที่เปลี่ยนแปลง"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportRegRow() As ReportRegRow
            Return CType(Me.NewRow,ReportRegRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportRegRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportRegRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportRegRowChanged(Me, New ReportRegRowChangeEvent(CType(e.Row,ReportRegRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportRegRowChanging(Me, New ReportRegRowChangeEvent(CType(e.Row,ReportRegRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportRegRowDeleted(Me, New ReportRegRowChangeEvent(CType(e.Row,ReportRegRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportRegRowDeleting(Me, New ReportRegRowChangeEvent(CType(e.Row,ReportRegRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportRegRow(ByVal row As ReportRegRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Datalocal = New Datalocal
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReportRegDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportDepDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnกรุ๊ป As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnจำนวนเงิน As Global.System.Data.DataColumn
        
        Private columnตัวอักษร As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportDep"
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
        Public ReadOnly Property กรุ๊ปColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnกรุ๊ป
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ตัวอักษรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnตัวอักษร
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportDepRow
            Get
                Return CType(Me.Rows(index),ReportDepRow)
            End Get
        End Property
        
        Public Event ReportDepRowChanging As ReportDepRowChangeEventHandler
        
        Public Event ReportDepRowChanged As ReportDepRowChangeEventHandler
        
        Public Event ReportDepRowDeleting As ReportDepRowChangeEventHandler
        
        Public Event ReportDepRowDeleted As ReportDepRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportDepRow(ByVal row As ReportDepRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportDepRow(ByVal กรุ๊ป As String, ByVal วันที่ As String, ByVal เลขที่ As String, ByVal ห้อง As String, ByVal ชื่อ As String, ByVal จำนวนเงิน As String, ByVal ตัวอักษร As String) As ReportDepRow
            Dim rowReportDepRow As ReportDepRow = CType(Me.NewRow,ReportDepRow)
            Dim columnValuesArray() As Object = New Object() {กรุ๊ป, วันที่, เลขที่, ห้อง, ชื่อ, จำนวนเงิน, ตัวอักษร}
            rowReportDepRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportDepRow)
            Return rowReportDepRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportDepDataTable = CType(MyBase.Clone,ReportDepDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportDepDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnกรุ๊ป = MyBase.Columns("กรุ๊ป")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเลขที่ = MyBase.Columns("เลขท")
            Me.columnห้อง = MyBase.Columns("ห้อง")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnจำนวนเงิน = MyBase.Columns("จำนวนเงิน")
            Me.columnตัวอักษร = MyBase.Columns("ตัวอักษร")
        End Sub
        
    End Class
    
End Class
