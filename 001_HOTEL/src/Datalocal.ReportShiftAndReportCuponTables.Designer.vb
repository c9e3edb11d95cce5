Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportShiftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportShiftDataTable = CType(MyBase.Clone, ReportShiftDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportShiftDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnวันที่ = MyBase.Columns("Wandate")
            Me.columnลำดับ = MyBase.Columns("BookingNo")
            Me.columnเลขที่ = MyBase.Columns("RecNo")
            Me.columnเบอร์ห้อง = MyBase.Columns("RoomName")
            Me.columnลูกค้า = MyBase.Columns("GuestName")
            Me.columnเข้า = MyBase.Columns("In")
            Me.columnออก = MyBase.Columns("Out")
            Me.columnลูกหนี้ = MyBase.Columns("ToINV")
            Me.columnมัดจำ = MyBase.Columns("Credit")
            Me.columnเงินสด = MyBase.Columns("Cash")
            Me.columnบัตร = MyBase.Columns("CC")
            Me.columnจ่ายล่างหน้า = MyBase.Columns("Prepayment")
            Me.columnคืนเงิน = MyBase.Columns("Refund")
            Me.columnพนักงาน = MyBase.Columns("User")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnวันที่ = New Global.System.Data.DataColumn("Wandate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnลำดับ = New Global.System.Data.DataColumn("BookingNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("RecNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnเบอร์ห้อง = New Global.System.Data.DataColumn("RoomName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเบอร์ห้อง)
            Me.columnลูกค้า = New Global.System.Data.DataColumn("GuestName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลูกค้า)
            Me.columnเข้า = New Global.System.Data.DataColumn("In", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเข้า)
            Me.columnออก = New Global.System.Data.DataColumn("Out", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnออก)
            Me.columnลูกหนี้ = New Global.System.Data.DataColumn("ToINV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลูกหนี้)
            Me.columnมัดจำ = New Global.System.Data.DataColumn("Credit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมัดจำ)
            Me.columnเงินสด = New Global.System.Data.DataColumn("Cash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเงินสด)
            Me.columnบัตร = New Global.System.Data.DataColumn("CC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnบัตร)
            Me.columnจ่ายล่างหน้า = New Global.System.Data.DataColumn("Prepayment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจ่ายล่างหน้า)
            Me.columnคืนเงิน = New Global.System.Data.DataColumn("Refund", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnคืนเงิน)
            Me.columnพนักงาน = New Global.System.Data.DataColumn("User", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnพนักงาน)
            Me.columnลำดับ.Caption = "Button"
            Me.columnเลขที่.Caption = "Button"
            Me.columnเบอร์ห้อง.Caption = "Button"
            Me.columnลูกค้า.Caption = "Button"
            Me.columnเข้า.Caption = "Button"
            Me.columnออก.Caption = "Button"
            Me.columnลูกหนี้.Caption = "Button"
            Me.columnมัดจำ.Caption = "Button"
            Me.columnเงินสด.Caption = "Button"
            Me.columnบัตร.Caption = "Button"
            Me.columnจ่ายล่างหน้า.Caption = "Button"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewReportShiftRow() As ReportShiftRow
            Return CType(Me.NewRow,ReportShiftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportShiftRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportShiftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReportShiftRowChangedEvent) Is Nothing) Then
                RaiseEvent ReportShiftRowChanged(Me, New ReportShiftRowChangeEvent(CType(e.Row,ReportShiftRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReportShiftRowChangingEvent) Is Nothing) Then
                RaiseEvent ReportShiftRowChanging(Me, New ReportShiftRowChangeEvent(CType(e.Row,ReportShiftRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReportShiftRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReportShiftRowDeleted(Me, New ReportShiftRowChangeEvent(CType(e.Row,ReportShiftRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportShiftRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportShiftRowDeleting(Me, New ReportShiftRowChangeEvent(CType(e.Row,ReportShiftRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveReportShiftRow(ByVal row As ReportShiftRow)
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
            attribute2.FixedValue = "ReportShiftDataTable"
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
    Partial Public Class ReportCuponDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnกรุ๊บ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ทำ As Global.System.Data.DataColumn
        
        Private columnวันที่ใช้งาน As Global.System.Data.DataColumn
        
        Private columnห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportCupon"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property กรุ๊บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnกรุ๊บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property วันที่ทำColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่ทำ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property วันที่ใช้งานColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่ใช้งาน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportCuponRow
            Get
                Return CType(Me.Rows(index),ReportCuponRow)
            End Get
        End Property
        
        Public Event ReportCuponRowChanging As ReportCuponRowChangeEventHandler
        
        Public Event ReportCuponRowChanged As ReportCuponRowChangeEventHandler
        
        Public Event ReportCuponRowDeleting As ReportCuponRowChangeEventHandler
        
        Public Event ReportCuponRowDeleted As ReportCuponRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddReportCuponRow(ByVal row As ReportCuponRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddReportCuponRow(ByVal กรุ๊บ As String, ByVal เลขที่ As String, ByVal วันที่ทำ As String, ByVal วันที่ใช้งาน As String, ByVal ห้อง As String, ByVal ชื่อ As String) As ReportCuponRow
            Dim rowReportCuponRow As ReportCuponRow = CType(Me.NewRow,ReportCuponRow)
            Dim columnValuesArray() As Object = New Object() {กรุ๊บ, เลขที่, วันที่ทำ, วันที่ใช้งาน, ห้อง, ชื่อ}
            rowReportCuponRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportCuponRow)
            Return rowReportCuponRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportCuponDataTable = CType(MyBase.Clone, ReportCuponDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportCuponDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnกรุ๊บ = MyBase.Columns("Group")
            Me.columnเลขที่ = MyBase.Columns("RecNo")
            Me.columnวันที่ทำ = MyBase.Columns("Create_Date")
            Me.columnวันที่ใช้งาน = MyBase.Columns("Work_Date")
            Me.columnห้อง = MyBase.Columns("Room")
            Me.columnชื่อ = MyBase.Columns("Prefix")
        End Sub
        
    End Class
    
End Class
