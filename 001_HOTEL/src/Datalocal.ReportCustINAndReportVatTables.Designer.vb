Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportCustINDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Datalocal = New Datalocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = ""
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = ""
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = ""
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = ""
            attribute2.FixedValue = ""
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportVatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnมูลค่า1 As Global.System.Data.DataColumn
        
        Private columnมูลค่า2 As Global.System.Data.DataColumn
        
        Private columnภาษี1 As Global.System.Data.DataColumn
        
        Private columnภาษี2 As Global.System.Data.DataColumn
        
        Private columnรวมมูลค่า1 As Global.System.Data.DataColumn
        
        Private columnรวมมูลค่า2 As Global.System.Data.DataColumn
        
        Private columnรวมภาษี1 As Global.System.Data.DataColumn
        
        Private columnรวมภาษี2 As Global.System.Data.DataColumn
        
        Private columnnewpage As Global.System.Data.DataColumn
        
        Private columnเดือน As Global.System.Data.DataColumn
        
        Private columnปี As Global.System.Data.DataColumn
        
        Private columnมูลค่า3 As Global.System.Data.DataColumn
        
        Private columnภาษี3 As Global.System.Data.DataColumn
        
        Private columnรวมมูลค่า3 As Global.System.Data.DataColumn
        
        Private columnรวมภาษี23 As Global.System.Data.DataColumn
        
        Private columnเลขประจำตัว As Global.System.Data.DataColumn
        
        Private columnสาขา As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportVat"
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
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property มูลค่า1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnมูลค่า1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property มูลค่า2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnมูลค่า2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษี1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษี1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษี2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษี2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมมูลค่า1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมมูลค่า1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมมูลค่า2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมมูลค่า2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมภาษี1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมภาษี1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมภาษี2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมภาษี2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property newpageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnewpage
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
        Public ReadOnly Property มูลค่า3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnมูลค่า3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษี3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษี3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมมูลค่า3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมมูลค่า3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมภาษี23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมภาษี23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขประจำตัวColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขประจำตัว
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สาขาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสาขา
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportVatRow
            Get
                Return CType(Me.Rows(index),ReportVatRow)
            End Get
        End Property
        
        Public Event ReportVatRowChanging As ReportVatRowChangeEventHandler
        
        Public Event ReportVatRowChanged As ReportVatRowChangeEventHandler
        
        Public Event ReportVatRowDeleting As ReportVatRowChangeEventHandler
        
        Public Event ReportVatRowDeleted As ReportVatRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportVatRow(ByVal row As ReportVatRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportVatRow(ByVal ลำดับ As String, ByVal วันที่ As String, ByVal เลขที่ As String, ByVal ชื่อ As String, ByVal มูลค่า1 As String, ByVal มูลค่า2 As String, ByVal ภาษี1 As String, ByVal ภาษี2 As String, ByVal รวมมูลค่า1 As String, ByVal รวมมูลค่า2 As String, ByVal รวมภาษี1 As String, ByVal รวมภาษี2 As String, ByVal newpage As String, ByVal เดือน As String, ByVal ปี As String, ByVal มูลค่า3 As String, ByVal ภาษี3 As String, ByVal รวมมูลค่า3 As String, ByVal รวมภาษี23 As String, ByVal เลขประจำตัว As String, ByVal สาขา As String) As ReportVatRow
            Dim rowReportVatRow As ReportVatRow = CType(Me.NewRow,ReportVatRow)
            Dim columnValuesArray() As Object = New Object() {ลำดับ, วันที่, เลขที่, ชื่อ, มูลค่า1, มูลค่า2, ภาษี1, ภาษี2, รวมมูลค่า1, รวมมูลค่า2, รวมภาษี1, รวมภาษี2, newpage, เดือน, ปี, มูลค่า3, ภาษี3, รวมมูลค่า3, รวมภาษี23, เลขประจำตัว, สาขา}
            rowReportVatRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportVatRow)
            Return rowReportVatRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportVatDataTable = CType(MyBase.Clone,ReportVatDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportVatDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเลขที่ = MyBase.Columns("เลขที่")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnมูลค่า1 = MyBase.Columns("มูลค่า1")
            Me.columnมูลค่า2 = MyBase.Columns("มูลค่า2")
            Me.columnภาษี1 = MyBase.Columns("ภาษี1")
            Me.columnภาษี2 = MyBase.Columns("ภาษี2")
            Me.columnรวมมูลค่า1 = MyBase.Columns("รวมมูลค่า1")
            Me.columnรวมมูลค่า2 = MyBase.Columns("รวมมูลค่า2")
            Me.columnรวมภาษี1 = MyBase.Columns("รวมภาษี1")
            Me.columnรวมภาษี2 = MyBase.Columns("รวมภาษี2")
            Me.columnnewpage = MyBase.Columns("newpage")
            Me.columnเดือน = MyBase.Columns("เดือน")
            Me.columnปี = MyBase.Columns("ปี")
            Me.columnมูลค่า3 = MyBase.Columns("มูลค่า3")
            Me.columnภาษี3 = MyBase.Columns("ภาษี3")
            Me.columnรวมมูลค่า3 = MyBase.Columns("รวมมูลค่า3")
            Me.columnรวมภาษี23 = MyBase.Columns("รวมภาษี23")
            Me.columnเลขประจำตัว = MyBase.Columns("เลขประจำตัว")
            Me.columnสาขา = MyBase.Columns("สาขา")
        End Sub
        
    End Class
    
End Class
