Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class Bill_HDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCompany_name As Global.System.Data.DataColumn

        Private columnCompany_address As Global.System.Data.DataColumn

        Private columnCompany_TaxID As Global.System.Data.DataColumn

        Private columnCompany_Tel As Global.System.Data.DataColumn

        Private columnCompany_Fax As Global.System.Data.DataColumn

        Private columnCopany_Logo As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Bill_H"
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
        Public ReadOnly Property Company_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_addressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_address
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_TaxIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_TaxID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_Tel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_Fax
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Copany_LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCopany_Logo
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As Bill_HRow
            Get
                Return CType(Me.Rows(index), Bill_HRow)
            End Get
        End Property

        Public Event Bill_HRowChanging As Bill_HRowChangeEventHandler

        Public Event Bill_HRowChanged As Bill_HRowChangeEventHandler

        Public Event Bill_HRowDeleting As Bill_HRowChangeEventHandler

        Public Event Bill_HRowDeleted As Bill_HRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBill_HRow(ByVal row As Bill_HRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddBill_HRow(ByVal Company_name As String, ByVal Company_address As String, ByVal Company_TaxID As String, ByVal Company_Tel As String, ByVal Company_Fax As String, ByVal Copany_Logo As Byte()) As Bill_HRow
            Dim rowBill_HRow As Bill_HRow = CType(Me.NewRow, Bill_HRow)
            Dim columnValuesArray() As Object = New Object() {Company_name, Company_address, Company_TaxID, Company_Tel, Company_Fax, Copany_Logo}
            rowBill_HRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBill_HRow)
            Return rowBill_HRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Bill_HDataTable = CType(MyBase.Clone, Bill_HDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Bill_HDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCompany_name = MyBase.Columns("Company_name")
            Me.columnCompany_address = MyBase.Columns("Company_address")
            Me.columnCompany_TaxID = MyBase.Columns("Company_TaxID")
            Me.columnCompany_Tel = MyBase.Columns("Company_Tel")
            Me.columnCompany_Fax = MyBase.Columns("Company_Fax")
            Me.columnCopany_Logo = MyBase.Columns("Copany_Logo")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCompany_name = New Global.System.Data.DataColumn("Company_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_name)
            Me.columnCompany_address = New Global.System.Data.DataColumn("Company_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_address)
            Me.columnCompany_TaxID = New Global.System.Data.DataColumn("Company_TaxID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_TaxID)
            Me.columnCompany_Tel = New Global.System.Data.DataColumn("Company_Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_Tel)
            Me.columnCompany_Fax = New Global.System.Data.DataColumn("Company_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_Fax)
            Me.columnCopany_Logo = New Global.System.Data.DataColumn("Copany_Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopany_Logo)
            Me.columnCompany_name.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewBill_HRow() As Bill_HRow
            Return CType(Me.NewRow, Bill_HRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Bill_HRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Bill_HRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Bill_HRowChanged(Me, New Bill_HRowChangeEvent(CType(e.Row, Bill_HRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Bill_HRowChanging(Me, New Bill_HRowChangeEvent(CType(e.Row, Bill_HRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Bill_HRowDeleted(Me, New Bill_HRowChangeEvent(CType(e.Row, Bill_HRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Bill_HRowDeleting(Me, New Bill_HRowChangeEvent(CType(e.Row, Bill_HRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveBill_HRow(ByVal row As Bill_HRow)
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
            attribute2.FixedValue = "Bill_HDataTable"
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
    '''Represents the strongly named <see cref="DataTable"/> class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportRegDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnกรุ๊ป As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnที่อยู่ As Global.System.Data.DataColumn
        
        Private columnอาชีพ As Global.System.Data.DataColumn
        
        Private columnสัญชาติ As Global.System.Data.DataColumn
        
        Private columnมาจาก As Global.System.Data.DataColumn
        
        Private columnไปที่ As Global.System.Data.DataColumn
        
        Private columnหมายเลข As Global.System.Data.DataColumn
        
        Private columnโทร As Global.System.Data.DataColumn
        
        Private columnวันที่ออก As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        Private columnราคารวม As Global.System.Data.DataColumn
        
        Private columnทะเบียนรถ As Global.System.Data.DataColumn
        
        Private columnpic As Global.System.Data.DataColumn
        
        Private columnรหัสลูกค้า As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Private columnราคาสินค้า As Global.System.Data.DataColumn
        
        Private columnราคารวมสินค้า As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportReg"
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
        Public ReadOnly Property ที่อยู่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnที่อยู่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อาชีพColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอาชีพ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สัญชาติColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสัญชาติ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property มาจากColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnมาจาก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ไปที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnไปที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเลขColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเลข
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โทรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโทร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่ออก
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
        Public ReadOnly Property ทะเบียนรถColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnทะเบียนรถ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property picColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสลูกค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัสลูกค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคารวมสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวมสินค้า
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportRegRow
            Get
                Return CType(Me.Rows(index),ReportRegRow)
            End Get
        End Property
        
        Public Event ReportRegRowChanging As ReportRegRowChangeEventHandler
        
        Public Event ReportRegRowChanged As ReportRegRowChangeEventHandler
        
        Public Event ReportRegRowDeleting As ReportRegRowChangeEventHandler
        
        Public Event ReportRegRowDeleted As ReportRegRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportRegRow(ByVal row As ReportRegRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportRegRow( _
                    ByVal กรุ๊ป As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เลขที่ As String,  _
                    ByVal ห้อง As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal ที่อยู่ As String,  _
                    ByVal อาชีพ As String,  _
                    ByVal สัญชาติ As String,  _
                    ByVal มาจาก As String,  _
                    ByVal ไปที่ As String,  _
                    ByVal หมายเลข As String,  _
                    ByVal โทร As String,  _
                    ByVal วันที่ออก As String,  _
                    ByVal ราคา As String,  _
                    ByVal ราคารวม As String,  _
                    ByVal ทะเบียนรถ As String,  _
                    ByVal pic() As Byte,  _
                    ByVal รหัสลูกค้า As String,  _
                    ByVal หมายเหตุ As String,  _
                    ByVal ราคาสินค้า As String,  _
                    ByVal ราคารวมสินค้า As String) As ReportRegRow
            Dim rowReportRegRow As ReportRegRow = CType(Me.NewRow,ReportRegRow)
            Dim columnValuesArray() As Object = New Object() {กรุ๊ป, วันที่, เลขที่, ห้อง, ชื่อ, ที่อยู่, อาชีพ, สัญชาติ, มาจาก, ไปที่, หมายเลข, โทร, วันที่ออก, ราคา, ราคารวม, ทะเบียนรถ, pic, รหัสลูกค้า, หมายเหตุ, ราคาสินค้า, ราคารวมสินค้า}
            rowReportRegRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportRegRow)
            Return rowReportRegRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportRegDataTable = CType(MyBase.Clone,ReportRegDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportRegDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnกรุ๊ป = MyBase.Columns("กรุ๊ป")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเลขที่ = MyBase.Columns("เลขที่")
            Me.columnห้อง = MyBase.Columns("ห้อง")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnอาชีพ = MyBase.Columns("อาชีพ")
            Me.columnสัญชาติ = MyBase.Columns("สัญชาติ")
            Me.columnมาจาก = MyBase.Columns("มาจาก")
            Me.columnไปที่ = MyBase.Columns("ไปที่")
            Me.columnหมายเลข = MyBase.Columns("หมายเลข")
            Me.columnโทร = MyBase.Columns("โทร")
            Me.columnวันที่ออก = MyBase.Columns("วันที่ออก")
            Me.columnราคา = MyBase.Columns("ราคา")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
            Me.columnทะเบียนรถ = MyBase.Columns("ทะเบียนรถ")
            Me.columnpic = MyBase.Columns("pic")
            Me.columnรหัสลูกค้า = MyBase.Columns("รหัสลูกค้า")
            Me.columnหมายเหตุ = MyBase.Columns("หมายเหตุ")
            Me.columnราคาสินค้า = MyBase.Columns("ราคาสินค้า")
            Me.columnราคารวมสินค้า = MyBase.Columns("ราคารวมสินค้า")
        End Sub
        
    End Class
    
End Class
