Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_รร_4DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อรรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อรร
            End Get
        End Property
        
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
        Public ReadOnly Property วันที่เข้าพักColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่เข้าพัก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ห้องพักเลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnห้องพักเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อสกุลColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อสกุล
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สัญชาติColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสัญชาติ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขประจำตัวColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขประจำตัว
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
        Public ReadOnly Property มาจากColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnมาจาก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จะไปที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจะไปที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่ออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Report_รร_4Row
            Get
                Return CType(Me.Rows(index),Report_รร_4Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReport_รร_4Row(ByVal row As Report_รร_4Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReport_รร_4Row( _
                    ByVal ชื่อรร As String,  _
                    ByVal วันที่ As String,  _
                    ByVal ลำดับ As String,  _
                    ByVal วันที่เข้าพัก As String,  _
                    ByVal ห้องพักเลขที่ As String,  _
                    ByVal ชื่อสกุล As String,  _
                    ByVal สัญชาติ As String,  _
                    ByVal เลขประจำตัว As String,  _
                    ByVal ที่อยู่ As String,  _
                    ByVal อาชีพ As String,  _
                    ByVal มาจาก As String,  _
                    ByVal จะไปที่ As String,  _
                    ByVal วันที่ออก As String,  _
                    ByVal หมายเหตุ As String) As Report_รร_4Row
            Dim rowReport_รร_4Row As Report_รร_4Row = CType(Me.NewRow,Report_รร_4Row)
            Dim columnValuesArray() As Object = New Object() {ชื่อรร, วันที่, ลำดับ, วันที่เข้าพัก, ห้องพักเลขที่, ชื่อสกุล, สัญชาติ, เลขประจำตัว, ที่อยู่, อาชีพ, มาจาก, จะไปที่, วันที่ออก, หมายเหตุ}
            rowReport_รร_4Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReport_รร_4Row)
            Return rowReport_รร_4Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Report_รร_4DataTable = CType(MyBase.Clone,Report_รร_4DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Report_รร_4DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnชื่อรร = MyBase.Columns("ชื่อรร")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnวันที่เข้าพัก = MyBase.Columns("วันที่เข้าพัก")
            Me.columnห้องพักเลขที่ = MyBase.Columns("ห้องพักเลขที่")
            Me.columnชื่อสกุล = MyBase.Columns("ชื่อสกุล")
            Me.columnสัญชาติ = MyBase.Columns("สัญชาติ")
            Me.columnเลขประจำตัว = MyBase.Columns("เลขประจำตัว")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnอาชีพ = MyBase.Columns("อาชีพ")
            Me.columnมาจาก = MyBase.Columns("มาจาก")
            Me.columnจะไปที่ = MyBase.Columns("จะไปที่")
            Me.columnวันที่ออก = MyBase.Columns("วันที่ออก")
            Me.columnหมายเหตุ = MyBase.Columns("หมายเหตุ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnชื่อรร = New Global.System.Data.DataColumn("ชื่อรร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อรร)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnวันที่เข้าพัก = New Global.System.Data.DataColumn("วันที่เข้าพัก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่เข้าพัก)
            Me.columnห้องพักเลขที่ = New Global.System.Data.DataColumn("ห้องพักเลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnห้องพักเลขที่)
            Me.columnชื่อสกุล = New Global.System.Data.DataColumn("ชื่อสกุล", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อสกุล)
            Me.columnสัญชาติ = New Global.System.Data.DataColumn("สัญชาติ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสัญชาติ)
            Me.columnเลขประจำตัว = New Global.System.Data.DataColumn("เลขประจำตัว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขประจำตัว)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn("ที่อยู่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่อยู่)
            Me.columnอาชีพ = New Global.System.Data.DataColumn("อาชีพ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnอาชีพ)
            Me.columnมาจาก = New Global.System.Data.DataColumn("มาจาก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnมาจาก)
            Me.columnจะไปที่ = New Global.System.Data.DataColumn("จะไปที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจะไปที่)
            Me.columnวันที่ออก = New Global.System.Data.DataColumn("วันที่ออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่ออก)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn("หมายเหตุ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
            Me.columnชื่อรร.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnวันที่.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnลำดับ.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnวันที่เข้าพัก.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnห้องพักเลขที่.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnชื่อสกุล.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnสัญชาติ.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnเลขประจำตัว.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnที่อยู่.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnอาชีพ.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnมาจาก.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnจะไปที่.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnวันที่ออก.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
            Me.columnหมายเหตุ.Caption = ChrW(3594)+ChrW(3640)+ChrW(3656)+ChrW(3619)+ChrW(3657)+ChrW(3629)+ChrW(3591)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReport_รร_4Row() As Report_รร_4Row
            Return CType(Me.NewRow,Report_รร_4Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Report_รร_4Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Report_รร_4Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Report_รร_4RowChangedEvent) Is Nothing) Then
                RaiseEvent Report_รร_4RowChanged(Me, New Report_รร_4RowChangeEvent(CType(e.Row,Report_รร_4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Report_รร_4RowChangingEvent) Is Nothing) Then
                RaiseEvent Report_รร_4RowChanging(Me, New Report_รร_4RowChangeEvent(CType(e.Row,Report_รร_4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Report_รร_4RowDeletedEvent) Is Nothing) Then
                RaiseEvent Report_รร_4RowDeleted(Me, New Report_รร_4RowChangeEvent(CType(e.Row,Report_รร_4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Report_รร_4RowDeletingEvent) Is Nothing) Then
                RaiseEvent Report_รร_4RowDeleting(Me, New Report_รร_4RowChangeEvent(CType(e.Row,Report_รร_4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReport_รร_4Row(ByVal row As Report_รร_4Row)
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
            attribute2.FixedValue = "Report_รร_4DataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportBillCashRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportBillCash As ReportBillCashDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportBillCash = CType(Me.Table,ReportBillCashDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.กรุ๊ปColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
