Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBillCreditDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property รหัสลูกค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัสลูกค้า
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
        Public ReadOnly Property โทรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโทร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property พนักงานขายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnพนักงานขาย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัสสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รายการColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรายการ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ขนาดบรรจุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnขนาดบรรจุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาต่อหน่วยColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาต่อหน่วย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคารวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวม
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาตัวหนังสือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาตัวหนังสือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมจำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมจำนวน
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportBillCreditRow
            Get
                Return CType(Me.Rows(index),ReportBillCreditRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportBillCreditRow(ByVal row As ReportBillCreditRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportBillCreditRow(ByVal เลขที่ As String, ByVal วันที่ As String, ByVal รหัสลูกค้า As String, ByVal ชื่อ As String, ByVal ที่อยู่ As String, ByVal โทร As String, ByVal พนักงานขาย As String, ByVal ที่ As String, ByVal รหัสสินค้า As String, ByVal รายการ As String, ByVal ขนาดบรรจุ As String, ByVal จำนวน As String, ByVal ราคาต่อหน่วย As String, ByVal จำนวนเงิน As String, ByVal ราคารวม As String, ByVal ราคาตัวหนังสือ As String, ByVal รวมจำนวน As String) As ReportBillCreditRow
            Dim rowReportBillCreditRow As ReportBillCreditRow = CType(Me.NewRow,ReportBillCreditRow)
            Dim columnValuesArray() As Object = New Object() {เลขที่, วันที่, รหัสลูกค้า, ชื่อ, ที่อยู่, โทร, พนักงานขาย, ที่, รหัสสินค้า, รายการ, ขนาดบรรจุ, จำนวน, ราคาต่อหน่วย, จำนวนเงิน, ราคารวม, ราคาตัวหนังสือ, รวมจำนวน}
            rowReportBillCreditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportBillCreditRow)
            Return rowReportBillCreditRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportBillCreditDataTable = CType(MyBase.Clone,ReportBillCreditDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportBillCreditDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnเลขที่ = MyBase.Columns("เลขที่")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnรหัสลูกค้า = MyBase.Columns("รหัสลูกค้า")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnโทร = MyBase.Columns("โทร")
            Me.columnพนักงานขาย = MyBase.Columns("พนักงานขาย")
            Me.columnที่ = MyBase.Columns("ที่")
            Me.columnรหัสสินค้า = MyBase.Columns("รหัสสินค้า")
            Me.columnรายการ = MyBase.Columns("รายการ")
            Me.columnขนาดบรรจุ = MyBase.Columns("ขนาดบรรจุ")
            Me.columnจำนวน = MyBase.Columns("จำนวน")
            Me.columnราคาต่อหน่วย = MyBase.Columns("ราคาต่อหน่วย")
            Me.columnจำนวนเงิน = MyBase.Columns("จำนวนเงิน")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
            Me.columnราคาตัวหนังสือ = MyBase.Columns("ราคาตัวหนังสือ")
            Me.columnรวมจำนวน = MyBase.Columns("รวมจำนวน")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnรหัสลูกค้า = New Global.System.Data.DataColumn("รหัสลูกค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรหัสลูกค้า)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn("ที่อยู่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่อยู่)
            Me.columnโทร = New Global.System.Data.DataColumn("โทร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโทร)
            Me.columnพนักงานขาย = New Global.System.Data.DataColumn("พนักงานขาย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnพนักงานขาย)
            Me.columnที่ = New Global.System.Data.DataColumn("ที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่)
            Me.columnรหัสสินค้า = New Global.System.Data.DataColumn("รหัสสินค้า", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรหัสสินค้า)
            Me.columnรายการ = New Global.System.Data.DataColumn("รายการ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรายการ)
            Me.columnขนาดบรรจุ = New Global.System.Data.DataColumn("ขนาดบรรจุ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnขนาดบรรจุ)
            Me.columnจำนวน = New Global.System.Data.DataColumn("จำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวน)
            Me.columnราคาต่อหน่วย = New Global.System.Data.DataColumn("ราคาต่อหน่วย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาต่อหน่วย)
            Me.columnจำนวนเงิน = New Global.System.Data.DataColumn("จำนวนเงิน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนเงิน)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnราคาตัวหนังสือ = New Global.System.Data.DataColumn("ราคาตัวหนังสือ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาตัวหนังสือ)
            Me.columnรวมจำนวน = New Global.System.Data.DataColumn("รวมจำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมจำนวน)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportBillCreditRow() As ReportBillCreditRow
            Return CType(Me.NewRow,ReportBillCreditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportBillCreditRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportBillCreditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportBillCreditRowChanged(Me, New ReportBillCreditRowChangeEvent(CType(e.Row,ReportBillCreditRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportBillCreditRowChanging(Me, New ReportBillCreditRowChangeEvent(CType(e.Row,ReportBillCreditRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportBillCreditRowDeleted(Me, New ReportBillCreditRowChangeEvent(CType(e.Row,ReportBillCreditRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportBillCreditRowDeleting(Me, New ReportBillCreditRowChangeEvent(CType(e.Row,ReportBillCreditRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportBillCreditRow(ByVal row As ReportBillCreditRow)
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
            attribute2.FixedValue = "ReportBillCreditDataTable"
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
    
End Class
