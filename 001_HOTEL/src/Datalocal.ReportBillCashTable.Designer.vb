Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportBillCashDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnกรุ๊ป As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnส่งของที่ As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnที่อยู่ As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnรายการ As Global.System.Data.DataColumn
        
        Private columnจำนวน As Global.System.Data.DataColumn
        
        Private columnชื่อหน่วย As Global.System.Data.DataColumn
        
        Private columnหน่วยละ As Global.System.Data.DataColumn
        
        Private columnจำนวนเงิน As Global.System.Data.DataColumn
        
        Private columnราคารวม As Global.System.Data.DataColumn
        
        Private columnภาษีเปอร์เซ้น As Global.System.Data.DataColumn
        
        Private columnภาษีราคา As Global.System.Data.DataColumn
        
        Private columnราคารวมภาษี As Global.System.Data.DataColumn
        
        Private columnผู้ออกบิล As Global.System.Data.DataColumn
        
        Private columnผู้ส่ง As Global.System.Data.DataColumn
        
        Private columnราคาtext As Global.System.Data.DataColumn
        
        Private columnbarcode As Global.System.Data.DataColumn
        
        Private columnส่วนลดรายการ As Global.System.Data.DataColumn
        
        Private columnส่วนลดรวม As Global.System.Data.DataColumn
        
        Private columnหัวบิล As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportBillCash"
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
        Public ReadOnly Property ส่งของที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnส่งของที่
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
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รายการColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรายการ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อหน่วยColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อหน่วย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หน่วยละColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหน่วยละ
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
        Public ReadOnly Property ภาษีเปอร์เซ้นColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษีเปอร์เซ้น
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษีราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษีราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคารวมภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวมภาษี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ผู้ออกบิลColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnผู้ออกบิล
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ผู้ส่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnผู้ส่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาtextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาtext
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property barcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ส่วนลดรายการColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnส่วนลดรายการ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ส่วนลดรวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnส่วนลดรวม
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัวบิลColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัวบิล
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportBillCashRow
            Get
                Return CType(Me.Rows(index),ReportBillCashRow)
            End Get
        End Property
        
        Public Event ReportBillCashRowChanging As ReportBillCashRowChangeEventHandler
        
        Public Event ReportBillCashRowChanged As ReportBillCashRowChangeEventHandler
        
        Public Event ReportBillCashRowDeleting As ReportBillCashRowChangeEventHandler
        
        Public Event ReportBillCashRowDeleted As ReportBillCashRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportBillCashRow(ByVal row As ReportBillCashRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportBillCashRow( _
                    ByVal กรุ๊ป As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เลขที่ As String,  _
                    ByVal ส่งของที่ As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal ที่อยู่ As String,  _
                    ByVal ลำดับ As String,  _
                    ByVal รายการ As String,  _
                    ByVal จำนวน As String,  _
                    ByVal ชื่อหน่วย As String,  _
                    ByVal หน่วยละ As String,  _
                    ByVal จำนวนเงิน As String,  _
                    ByVal ราคารวม As String,  _
                    ByVal ภาษีเปอร์เซ้น As String,  _
                    ByVal ภาษีราคา As String,  _
                    ByVal ราคารวมภาษี As String,  _
                    ByVal ผู้ออกบิล As String,  _
                    ByVal ผู้ส่ง As String,  _
                    ByVal ราคาtext As String,  _
                    ByVal barcode() As Byte,  _
                    ByVal ส่วนลดรายการ As String,  _
                    ByVal ส่วนลดรวม As String,  _
                    ByVal หัวบิล As String,  _
                    ByVal หมายเหตุ As String) As ReportBillCashRow
            Dim rowReportBillCashRow As ReportBillCashRow = CType(Me.NewRow,ReportBillCashRow)
            Dim columnValuesArray() As Object = New Object() {กรุ๊ป, วันที่, เลขที่, ส่งของที่, ชื่อ, ที่อยู่, ลำดับ, รายการ, จำนวน, ชื่อหน่วย, หน่วยละ, จำนวนเงิน, ราคารวม, ภาษีเปอร์เซ้น, ภาษีราคา, ราคารวมภาษี, ผู้ออกบิล, ผู้ส่ง, ราคาtext, barcode, ส่วนลดรายการ, ส่วนลดรวม, หัวบิล, หมายเหตุ}
            rowReportBillCashRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportBillCashRow)
            Return rowReportBillCashRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportBillCashDataTable = CType(MyBase.Clone,ReportBillCashDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportBillCashDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnกรุ๊ป = MyBase.Columns("กรุ๊ป")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเลขที่ = MyBase.Columns("เลขที่")
            Me.columnส่งของที่ = MyBase.Columns("ส่งของที่")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnรายการ = MyBase.Columns("รายการ")
            Me.columnจำนวน = MyBase.Columns("จำนวน")
            Me.columnชื่อหน่วย = MyBase.Columns("ชื่อหน่วย")
            Me.columnหน่วยละ = MyBase.Columns("หน่วยละ")
            Me.columnจำนวนเงิน = MyBase.Columns("จำนวนเงิน")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
            Me.columnภาษีเปอร์เซ้น = MyBase.Columns("ภาษีเปอร์เซ้น")
            Me.columnภาษีราคา = MyBase.Columns("ภาษีราคา")
            Me.columnราคารวมภาษี = MyBase.Columns("ราคารวมภาษี")
            Me.columnผู้ออกบิล = MyBase.Columns("ผู้ออกบิล")
            Me.columnผู้ส่ง = MyBase.Columns("ผู้ส่ง")
            Me.columnราคาtext = MyBase.Columns("ราคาtext")
            Me.columnbarcode = MyBase.Columns("barcode")
            Me.columnส่วนลดรายการ = MyBase.Columns("ส่วนลดรายการ")
            Me.columnส่วนลดรวม = MyBase.Columns("ส่วนลดรวม")
            Me.columnหัวบิล = MyBase.Columns("หัวบิล")
            Me.columnหมายเหตุ = MyBase.Columns("หมายเหตุ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnกรุ๊ป = New Global.System.Data.DataColumn("กรุ๊ป", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnกรุ๊ป)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnส่งของที่ = New Global.System.Data.DataColumn("ส่งของที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnส่งของที่)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn("ที่อยู่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่อยู่)
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnรายการ = New Global.System.Data.DataColumn("รายการ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรายการ)
            Me.columnจำนวน = New Global.System.Data.DataColumn("จำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวน)
            Me.columnชื่อหน่วย = New Global.System.Data.DataColumn("ชื่อหน่วย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อหน่วย)
            Me.columnหน่วยละ = New Global.System.Data.DataColumn("หน่วยละ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหน่วยละ)
            Me.columnจำนวนเงิน = New Global.System.Data.DataColumn("จำนวนเงิน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนเงิน)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnภาษีเปอร์เซ้น = New Global.System.Data.DataColumn("ภาษีเปอร์เซ้น", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษีเปอร์เซ้น)
            Me.columnภาษีราคา = New Global.System.Data.DataColumn("ภาษีราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษีราคา)
            Me.columnราคารวมภาษี = New Global.System.Data.DataColumn("ราคารวมภาษี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวมภาษี)
            Me.columnผู้ออกบิล = New Global.System.Data.DataColumn("ผู้ออกบิล", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnผู้ออกบิล)
            Me.columnผู้ส่ง = New Global.System.Data.DataColumn("ผู้ส่ง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnผู้ส่ง)
            Me.columnราคาtext = New Global.System.Data.DataColumn("ราคาtext", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาtext)
            Me.columnbarcode = New Global.System.Data.DataColumn("barcode", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarcode)
            Me.columnส่วนลดรายการ = New Global.System.Data.DataColumn("ส่วนลดรายการ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnส่วนลดรายการ)
            Me.columnส่วนลดรวม = New Global.System.Data.DataColumn("ส่วนลดรวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnส่วนลดรวม)
            Me.columnหัวบิล = New Global.System.Data.DataColumn("หัวบิล", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัวบิล)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn("หมายเหตุ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportBillCashRow() As ReportBillCashRow
            Return CType(Me.NewRow,ReportBillCashRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportBillCashRow(builder)
        End Function
        
    End Class
    
End Class
