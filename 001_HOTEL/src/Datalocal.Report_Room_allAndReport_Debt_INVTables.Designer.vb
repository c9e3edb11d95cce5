Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Report_Room_allDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnhead As Global.System.Data.DataColumn
        
        Private columnกรุ๊ป As Global.System.Data.DataColumn
        
        Private columnรายการ As Global.System.Data.DataColumn
        
        Private columnวัน As Global.System.Data.DataColumn
        
        Private columnเดือน As Global.System.Data.DataColumn
        
        Private columnปี As Global.System.Data.DataColumn
        
        Private columnปีที่แล้ว As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Report_Room_all"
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
        Public ReadOnly Property headColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property กรุ๊ปColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnกรุ๊ป
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รายการColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรายการ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวัน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เดือนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเดือน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ปีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnปี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ปีที่แล้วColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnปีที่แล้ว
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Report_Room_allRow
            Get
                Return CType(Me.Rows(index),Report_Room_allRow)
            End Get
        End Property
        
        Public Event Report_Room_allRowChanging As Report_Room_allRowChangeEventHandler
        
        Public Event Report_Room_allRowChanged As Report_Room_allRowChangeEventHandler
        
        Public Event Report_Room_allRowDeleting As Report_Room_allRowChangeEventHandler
        
        Public Event Report_Room_allRowDeleted As Report_Room_allRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReport_Room_allRow(ByVal row As Report_Room_allRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReport_Room_allRow(ByVal head As String, ByVal กรุ๊ป As String, ByVal รายการ As String, ByVal วัน As String, ByVal เดือน As String, ByVal ปี As String, ByVal ปีที่แล้ว As String) As Report_Room_allRow
            Dim rowReport_Room_allRow As Report_Room_allRow = CType(Me.NewRow,Report_Room_allRow)
            Dim columnValuesArray() As Object = New Object() {head, กรุ๊ป, รายการ, วัน, เดือน, ปี, ปีที่แล้ว}
            rowReport_Room_allRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReport_Room_allRow)
            Return rowReport_Room_allRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Report_Room_allDataTable = CType(MyBase.Clone,Report_Room_allDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Report_Room_allDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnhead = MyBase.Columns("head")
            Me.columnกรุ๊ป = MyBase.Columns("กรุ๊ป")
            Me.columnรายการ = MyBase.Columns("รายการ")
            Me.columnวัน = MyBase.Columns("วัน")
            Me.columnเดือน = MyBase.Columns("เดือน")
            Me.columnปี = MyBase.Columns("ปี")
            Me.columnปีที่แล้ว = MyBase.Columns("ปีที่แล้ว")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnhead = New Global.System.Data.DataColumn("head", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhead)
            Me.columnกรุ๊ป = New Global.System.Data.DataColumn("กรุ๊ป", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnกรุ๊ป)
            Me.columnรายการ = New Global.System.Data.DataColumn("รายการ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรายการ)
            Me.columnวัน = New Global.System.Data.DataColumn("วัน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวัน)
            Me.columnเดือน = New Global.System.Data.DataColumn("เดือน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเดือน)
            Me.columnปี = New Global.System.Data.DataColumn("ปี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnปี)
            Me.columnปีที่แล้ว = New Global.System.Data.DataColumn("ปีที่แล้ว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnปีที่แล้ว)
            Me.columnhead.Caption = "หัว"
            Me.columnกรุ๊ป.Caption = "หัว"
            Me.columnรายการ.Caption = "หัว"
            Me.columnวัน.Caption = "หัว"
            Me.columnเดือน.Caption = "หัว"
            Me.columnปี.Caption = "หัว"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReport_Room_allRow() As Report_Room_allRow
            Return CType(Me.NewRow,Report_Room_allRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Report_Room_allRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Report_Room_allRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Report_Room_allRowChangedEvent) Is Nothing) Then
                RaiseEvent Report_Room_allRowChanged(Me, New Report_Room_allRowChangeEvent(CType(e.Row,Report_Room_allRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Report_Room_allRowChangingEvent) Is Nothing) Then
                RaiseEvent Report_Room_allRowChanging(Me, New Report_Room_allRowChangeEvent(CType(e.Row,Report_Room_allRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Report_Room_allRowDeletedEvent) Is Nothing) Then
                RaiseEvent Report_Room_allRowDeleted(Me, New Report_Room_allRowChangeEvent(CType(e.Row,Report_Room_allRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Report_Room_allRowDeletingEvent) Is Nothing) Then
                RaiseEvent Report_Room_allRowDeleting(Me, New Report_Room_allRowChangeEvent(CType(e.Row,Report_Room_allRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReport_Room_allRow(ByVal row As Report_Room_allRow)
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
            attribute2.FixedValue = "Report_Room_allDataTable"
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Report_Debt_INVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnหมายเหลขห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnที่อยู่ As Global.System.Data.DataColumn
        
        Private columnโทร As Global.System.Data.DataColumn
        
        Private columnที่ As Global.System.Data.DataColumn
        
        Private columnรายการ As Global.System.Data.DataColumn
        
        Private columnจำนวน As Global.System.Data.DataColumn
        
        Private columnหน่วย As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        Private columnราคารวม As Global.System.Data.DataColumn
        
        Private columnชำระแล้ว As Global.System.Data.DataColumn
        
        Private columnค้างชำระ As Global.System.Data.DataColumn
        
        Private columnรวมค้างชำระ As Global.System.Data.DataColumn
        
        Private columnรวมราคาทั้งหมด As Global.System.Data.DataColumn
        
        Private columnรวมชำระแล้ว As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Private columnเงินอักษร As Global.System.Data.DataColumn
        
        Private columnวันออก As Global.System.Data.DataColumn
        
        Private columnภาษีper As Global.System.Data.DataColumn
        
        Private columnราคาภาษี As Global.System.Data.DataColumn
        
        Private columnราคาก่อนภาษี As Global.System.Data.DataColumn
        
        Private columnจ่ายครั้งนี้ As Global.System.Data.DataColumn
        
        Private columnรวมจ่ายครั้งนี้ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Report_Debt_INV"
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
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหลขห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหลขห้อง
            End Get
        End Property
        
        Public Event Report_Debt_INVRowChanging As Report_Debt_INVRowChangeEventHandler
        
        Public Event Report_Debt_INVRowChanged As Report_Debt_INVRowChangeEventHandler
        
        Public Event Report_Debt_INVRowDeleting As Report_Debt_INVRowChangeEventHandler
        
        Public Event Report_Debt_INVRowDeleted As Report_Debt_INVRowChangeEventHandler
        
    End Class
    
End Class
