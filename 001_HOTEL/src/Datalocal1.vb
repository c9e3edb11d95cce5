' Defines a typed table nested in the partial Datalocal DataSet that holds report rows of
' seventeen string columns. The public constructor names the table and builds its columns through
' InitClass, bracketed by BeginInit and EndInit. The serialization constructor and Clone instead
' get their columns from the base class, then call InitVars to point the typed column fields at
' them by name. Rows are created as ReportFolio2Row through NewRowFromBuilder, and each of the
' four row-change overrides lets base handling run before raising its matching typed event.
Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportFolio2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references, all of type DataColumn, set either by InitClass when columns
        ''' are created or by InitVars when existing columns are looked up by name. Until one of
        ''' those runs they are Nothing, and so are the matching Column properties below.
        ''' </summary>
        Private columnหัว1 As Global.System.Data.DataColumn
        
        Private columnหัว2 As Global.System.Data.DataColumn
        
        Private columnหัว3 As Global.System.Data.DataColumn
        
        Private columnลำดับที่ As Global.System.Data.DataColumn
        
        Private columnเลขห้อง As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnเข้า As Global.System.Data.DataColumn
        
        Private columnออก As Global.System.Data.DataColumn
        
        Private columnคืน As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        Private columnราคารวม As Global.System.Data.DataColumn
        
        Private columnราคารวมทั้งหมด As Global.System.Data.DataColumn
        
        Private columnเลขin As Global.System.Data.DataColumn
        
        Private columnภาษีPER As Global.System.Data.DataColumn
        
        Private columnราคาภาษี As Global.System.Data.DataColumn
        
        Private columnราคาก่อนvat As Global.System.Data.DataColumn
        
        Private columnตัวอักษร As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = HiddenString.GetString(4282)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' DataSet's values. When they match, the new table can take them from whatever DataSet
            ' it joins later.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString form, which is the culture name, not by
            ' object identity.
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
        Public ReadOnly Property หัว1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัว1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัว2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัว2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัว3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัว3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เข้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเข้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คืนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคืน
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
        Public ReadOnly Property ราคารวมทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคารวมทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษีPERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษีPER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาภาษี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาก่อนvatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาก่อนvat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportFolio2Row
            Get
                Return CType(Me.Rows(index),ReportFolio2Row)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed versions of the base row events. The overrides below raise them only after the
        ''' matching base On... method has run.
        ''' </summary>
        Public Event ReportFolio2RowChanging As ReportFolio2RowChangeEventHandler
        
        Public Event ReportFolio2RowChanged As ReportFolio2RowChangeEventHandler
        
        Public Event ReportFolio2RowDeleting As ReportFolio2RowChangeEventHandler
        
        Public Event ReportFolio2RowDeleted As ReportFolio2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportFolio2Row(ByVal row As ReportFolio2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportFolio2Row(ByVal หัว1 As String, ByVal หัว2 As String, ByVal หัว3 As String, ByVal ลำดับที่ As String, ByVal เลขห้อง As String, ByVal ชื่อ As String, ByVal เข้า As String, ByVal ออก As String, ByVal คืน As String, ByVal ราคา As String, ByVal ราคารวม As String, ByVal ราคารวมทั้งหมด As String, ByVal เลขin As String, ByVal ภาษีPER As String, ByVal ราคาภาษี As String, ByVal ราคาก่อนvat As String, ByVal ตัวอักษร As String) As ReportFolio2Row
            Dim rowReportFolio2Row As ReportFolio2Row = CType(Me.NewRow,ReportFolio2Row)
            Dim columnValuesArray() As Object = New Object() {หัว1, หัว2, หัว3, ลำดับที่, เลขห้อง, ชื่อ, เข้า, ออก, คืน, ราคา, ราคารวม, ราคารวมทั้งหมด, เลขin, ภาษีPER, ราคาภาษี, ราคาก่อนvat, ตัวอักษร}
            ' ItemArray is filled while the row is still detached, so the row enters the table
            ' already holding all its values in a single Add.
            rowReportFolio2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportFolio2Row)
            Return rowReportFolio2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportFolio2DataTable = CType(MyBase.Clone,ReportFolio2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportFolio2DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnหัว1 = MyBase.Columns(HiddenString.GetString(8886))
            Me.columnหัว2 = MyBase.Columns(HiddenString.GetString(8898))
            Me.columnหัว3 = MyBase.Columns(HiddenString.GetString(8910))
            Me.columnลำดับที่ = MyBase.Columns(HiddenString.GetString(8922))
            Me.columnเลขห้อง = MyBase.Columns(HiddenString.GetString(8686))
            Me.columnชื่อ = MyBase.Columns(HiddenString.GetString(4584))
            Me.columnเข้า = MyBase.Columns(HiddenString.GetString(6284))
            Me.columnออก = MyBase.Columns(HiddenString.GetString(6296))
            Me.columnคืน = MyBase.Columns(HiddenString.GetString(8942))
            Me.columnราคา = MyBase.Columns(HiddenString.GetString(5846))
            Me.columnราคารวม = MyBase.Columns(HiddenString.GetString(4720))
            Me.columnราคารวมทั้งหมด = MyBase.Columns(HiddenString.GetString(8952))
            Me.columnเลขin = MyBase.Columns(HiddenString.GetString(8732))
            Me.columnภาษีPER = MyBase.Columns(HiddenString.GetString(8746))
            Me.columnราคาภาษี = MyBase.Columns(HiddenString.GetString(8458))
            Me.columnราคาก่อนvat = MyBase.Columns(HiddenString.GetString(8764))
            Me.columnตัวอักษร = MyBase.Columns(HiddenString.GetString(6008))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnหัว1 = New Global.System.Data.DataColumn(HiddenString.GetString(8886), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัว1)
            Me.columnหัว2 = New Global.System.Data.DataColumn(HiddenString.GetString(8898), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัว2)
            Me.columnหัว3 = New Global.System.Data.DataColumn(HiddenString.GetString(8910), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัว3)
            Me.columnลำดับที่ = New Global.System.Data.DataColumn(HiddenString.GetString(8922), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับที่)
            Me.columnเลขห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(8686), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขห้อง)
            Me.columnชื่อ = New Global.System.Data.DataColumn(HiddenString.GetString(4584), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnเข้า = New Global.System.Data.DataColumn(HiddenString.GetString(6284), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเข้า)
            Me.columnออก = New Global.System.Data.DataColumn(HiddenString.GetString(6296), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnออก)
            Me.columnคืน = New Global.System.Data.DataColumn(HiddenString.GetString(8942), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnคืน)
            Me.columnราคา = New Global.System.Data.DataColumn(HiddenString.GetString(5846), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnราคารวม = New Global.System.Data.DataColumn(HiddenString.GetString(4720), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnราคารวมทั้งหมด = New Global.System.Data.DataColumn(HiddenString.GetString(8952), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวมทั้งหมด)
            Me.columnเลขin = New Global.System.Data.DataColumn(HiddenString.GetString(8732), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขin)
            Me.columnภาษีPER = New Global.System.Data.DataColumn(HiddenString.GetString(8746), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษีPER)
            Me.columnราคาภาษี = New Global.System.Data.DataColumn(HiddenString.GetString(8458), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาภาษี)
            Me.columnราคาก่อนvat = New Global.System.Data.DataColumn(HiddenString.GetString(8764), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาก่อนvat)
            Me.columnตัวอักษร = New Global.System.Data.DataColumn(HiddenString.GetString(6008), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnตัวอักษร)
            ' The first ten columns share caption key 6460 and ราคารวม uses 7816. The last six get
            ' no caption here, so DataColumn reports their ColumnName as the caption.
            Me.columnหัว1.Caption = HiddenString.GetString(6460)
            Me.columnหัว2.Caption = HiddenString.GetString(6460)
            Me.columnหัว3.Caption = HiddenString.GetString(6460)
            Me.columnลำดับที่.Caption = HiddenString.GetString(6460)
            Me.columnเลขห้อง.Caption = HiddenString.GetString(6460)
            Me.columnชื่อ.Caption = HiddenString.GetString(6460)
            Me.columnเข้า.Caption = HiddenString.GetString(6460)
            Me.columnออก.Caption = HiddenString.GetString(6460)
            Me.columnคืน.Caption = HiddenString.GetString(6460)
            Me.columnราคา.Caption = HiddenString.GetString(6460)
            Me.columnราคารวม.Caption = HiddenString.GetString(7816)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportFolio2Row() As ReportFolio2Row
            Return CType(Me.NewRow,ReportFolio2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportFolio2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportFolio2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportFolio2RowChanged(Me, New ReportFolio2RowChangeEvent(CType(e.Row,ReportFolio2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportFolio2RowChanging(Me, New ReportFolio2RowChangeEvent(CType(e.Row,ReportFolio2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportFolio2RowDeleted(Me, New ReportFolio2RowChangeEvent(CType(e.Row,ReportFolio2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportFolio2RowDeleting(Me, New ReportFolio2RowChangeEvent(CType(e.Row,ReportFolio2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportFolio2Row(ByVal row As ReportFolio2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
