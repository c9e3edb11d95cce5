Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportDaysDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnห้อง As Global.System.Data.DataColumn
        
        Private columnชนิดห้อง As Global.System.Data.DataColumn
        
        Private columnเข้า As Global.System.Data.DataColumn
        
        Private columnออก As Global.System.Data.DataColumn
        
        Private columnค่าห้อง As Global.System.Data.DataColumn
        
        Private columnค่าสินค้า As Global.System.Data.DataColumn
        
        Private columnรวม As Global.System.Data.DataColumn
        
        Private columnรวมห้อง As Global.System.Data.DataColumn
        
        Private columnรวมราคา As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnจำนวนวัน As Global.System.Data.DataColumn
        
        Private columnวัที่ออก As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Private columnวันที่พักต่อ As Global.System.Data.DataColumn
        
        Public Event ReportDaysRowChanging As ReportDaysRowChangeEventHandler
        
        Public Event ReportDaysRowChanged As ReportDaysRowChangeEventHandler
        
        Public Event ReportDaysRowDeleting As ReportDaysRowChangeEventHandler
        
        Public Event ReportDaysRowDeleted As ReportDaysRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนวันColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนวัน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วัที่ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวัที่ออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่พักต่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่พักต่อ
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportDaysRow
            Get
                Return CType(Me.Rows(index),ReportDaysRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportDaysRow(ByVal row As ReportDaysRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportDaysRow(ByVal วันที่ As String, ByVal ลำดับ As String, ByVal ห้อง As String, ByVal ชนิดห้อง As String, ByVal เข้า As String, ByVal ออก As String, ByVal ค่าห้อง As String, ByVal ค่าสินค้า As String, ByVal รวม As String, ByVal รวมห้อง As String, ByVal รวมราคา As String, ByVal ชื่อ As String, ByVal จำนวนวัน As String, ByVal วัที่ออก As String, ByVal หมายเหตุ As String, ByVal วันที่พักต่อ As String) As ReportDaysRow
            Dim rowReportDaysRow As ReportDaysRow = CType(Me.NewRow,ReportDaysRow)
            Dim columnValuesArray() As Object = New Object() {วันที่, ลำดับ, ห้อง, ชนิดห้อง, เข้า, ออก, ค่าห้อง, ค่าสินค้า, รวม, รวมห้อง, รวมราคา, ชื่อ, จำนวนวัน, วัที่ออก, หมายเหตุ, วันที่พักต่อ}
            rowReportDaysRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportDaysRow)
            Return rowReportDaysRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportDaysDataTable = CType(MyBase.Clone,ReportDaysDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportDaysDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnวันที่ = MyBase.Columns(HiddenString.GetString(4530))
            Me.columnลำดับ = MyBase.Columns(HiddenString.GetString(4614))
            Me.columnห้อง = MyBase.Columns(HiddenString.GetString(5724))
            Me.columnชนิดห้อง = MyBase.Columns(HiddenString.GetString(6264))
            Me.columnเข้า = MyBase.Columns(HiddenString.GetString(6284))
            Me.columnออก = MyBase.Columns(HiddenString.GetString(6296))
            Me.columnค่าห้อง = MyBase.Columns(HiddenString.GetString(6306))
            Me.columnค่าสินค้า = MyBase.Columns(HiddenString.GetString(6324))
            Me.columnรวม = MyBase.Columns(HiddenString.GetString(6346))
            Me.columnรวมห้อง = MyBase.Columns(HiddenString.GetString(6356))
            Me.columnรวมราคา = MyBase.Columns(HiddenString.GetString(6374))
            Me.columnชื่อ = MyBase.Columns(HiddenString.GetString(4584))
            Me.columnจำนวนวัน = MyBase.Columns(HiddenString.GetString(6392))
            Me.columnวัที่ออก = MyBase.Columns(HiddenString.GetString(6412))
            Me.columnหมายเหตุ = MyBase.Columns(HiddenString.GetString(4956))
            Me.columnวันที่พักต่อ = MyBase.Columns(HiddenString.GetString(6432))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnวันที่ = New Global.System.Data.DataColumn(HiddenString.GetString(4530), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnลำดับ = New Global.System.Data.DataColumn(HiddenString.GetString(4614), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(5724), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnห้อง)
            Me.columnชนิดห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6264), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชนิดห้อง)
            Me.columnเข้า = New Global.System.Data.DataColumn(HiddenString.GetString(6284), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเข้า)
            Me.columnออก = New Global.System.Data.DataColumn(HiddenString.GetString(6296), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnออก)
            Me.columnค่าห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6306), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnค่าห้อง)
            Me.columnค่าสินค้า = New Global.System.Data.DataColumn(HiddenString.GetString(6324), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnค่าสินค้า)
            Me.columnรวม = New Global.System.Data.DataColumn(HiddenString.GetString(6346), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวม)
            Me.columnรวมห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6356), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมห้อง)
            Me.columnรวมราคา = New Global.System.Data.DataColumn(HiddenString.GetString(6374), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมราคา)
            Me.columnชื่อ = New Global.System.Data.DataColumn(HiddenString.GetString(4584), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnจำนวนวัน = New Global.System.Data.DataColumn(HiddenString.GetString(6392), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนวัน)
            Me.columnวัที่ออก = New Global.System.Data.DataColumn(HiddenString.GetString(6412), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวัที่ออก)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn(HiddenString.GetString(4956), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
            Me.columnวันที่พักต่อ = New Global.System.Data.DataColumn(HiddenString.GetString(6432), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่พักต่อ)
            Me.columnวันที่.Caption = HiddenString.GetString(6460)
            Me.columnลำดับ.Caption = HiddenString.GetString(6460)
            Me.columnห้อง.Caption = HiddenString.GetString(6460)
            Me.columnชนิดห้อง.Caption = HiddenString.GetString(6460)
            Me.columnเข้า.Caption = HiddenString.GetString(6460)
            Me.columnออก.Caption = HiddenString.GetString(6460)
            Me.columnค่าห้อง.Caption = HiddenString.GetString(6460)
            Me.columnค่าสินค้า.Caption = HiddenString.GetString(6460)
            Me.columnรวม.Caption = HiddenString.GetString(6460)
            Me.columnรวมห้อง.Caption = HiddenString.GetString(6460)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportDaysRow() As ReportDaysRow
            Return CType(Me.NewRow,ReportDaysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportDaysRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportDaysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportDaysRowChanged(Me, New ReportDaysRowChangeEvent(CType(e.Row,ReportDaysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportDaysRowChanging(Me, New ReportDaysRowChangeEvent(CType(e.Row,ReportDaysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportDaysRowDeleted(Me, New ReportDaysRowChangeEvent(CType(e.Row,ReportDaysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportDaysRowDeleting(Me, New ReportDaysRowChangeEvent(CType(e.Row,ReportDaysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportDaysRow(ByVal row As ReportDaysRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Datalocal = New Datalocal
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = HiddenString.GetString(4976)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = HiddenString.GetString(5044)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = HiddenString.GetString(5130)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = HiddenString.GetString(5152)
            attribute2.FixedValue = HiddenString.GetString(6486)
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
    Partial Public Class ReportCustINDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnเบอร์ห้อง As Global.System.Data.DataColumn
        
        Private columnราคาห้อง As Global.System.Data.DataColumn
        
        Private columnราคาสินค้า As Global.System.Data.DataColumn
        
        Private columnรวม As Global.System.Data.DataColumn
        
        Private columnเข้า As Global.System.Data.DataColumn
        
        Private columnออก As Global.System.Data.DataColumn
        
        Private columnสินค้า As Global.System.Data.DataColumn
        
        Private columnรวมห้อง As Global.System.Data.DataColumn
        
        Private columnรวมสินค้า As Global.System.Data.DataColumn
        
        Private columnรวมทั้งหมด As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnสถานะการจ่าย As Global.System.Data.DataColumn
        
        Private columnพนักงาน As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Private columnnote2 As Global.System.Data.DataColumn
        
        Private columnราคาต่อคืน As Global.System.Data.DataColumn
        
        Private columnรวมราคาต่อคืน As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = HiddenString.GetString(3984)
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
        
    End Class
    
End Class
