Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportCustINDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เบอร์ห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเบอร์ห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม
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
        Public ReadOnly Property สินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมห้องColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมห้อง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมสินค้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมสินค้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สถานะการจ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสถานะการจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property พนักงานColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnพนักงาน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnote2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาต่อคืนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาต่อคืน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมราคาต่อคืนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมราคาต่อคืน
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportCustINRow
            Get
                Return CType(Me.Rows(index),ReportCustINRow)
            End Get
        End Property
        
        Public Event ReportCustINRowChanging As ReportCustINRowChangeEventHandler
        
        Public Event ReportCustINRowChanged As ReportCustINRowChangeEventHandler
        
        Public Event ReportCustINRowDeleting As ReportCustINRowChangeEventHandler
        
        Public Event ReportCustINRowDeleted As ReportCustINRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportCustINRow(ByVal row As ReportCustINRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportCustINRow( _
                    ByVal วันที่ As String,  _
                    ByVal ลำดับ As String,  _
                    ByVal เลขที่ As String,  _
                    ByVal เบอร์ห้อง As String,  _
                    ByVal ราคาห้อง As String,  _
                    ByVal ราคาสินค้า As String,  _
                    ByVal รวม As String,  _
                    ByVal เข้า As String,  _
                    ByVal ออก As String,  _
                    ByVal สินค้า As String,  _
                    ByVal รวมห้อง As String,  _
                    ByVal รวมสินค้า As String,  _
                    ByVal รวมทั้งหมด As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal สถานะการจ่าย As String,  _
                    ByVal พนักงาน As String,  _
                    ByVal Balance As String,  _
                    ByVal หมายเหตุ As String,  _
                    ByVal note2 As String,  _
                    ByVal ราคาต่อคืน As String,  _
                    ByVal รวมราคาต่อคืน As String) As ReportCustINRow
            Dim rowReportCustINRow As ReportCustINRow = CType(Me.NewRow,ReportCustINRow)
            Dim columnValuesArray() As Object = New Object() {วันที่, ลำดับ, เลขที่, เบอร์ห้อง, ราคาห้อง, ราคาสินค้า, รวม, เข้า, ออก, สินค้า, รวมห้อง, รวมสินค้า, รวมทั้งหมด, ชื่อ, สถานะการจ่าย, พนักงาน, Balance, หมายเหตุ, note2, ราคาต่อคืน, รวมราคาต่อคืน}
            rowReportCustINRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportCustINRow)
            Return rowReportCustINRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportCustINDataTable = CType(MyBase.Clone,ReportCustINDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportCustINDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnวันที่ = MyBase.Columns(HiddenString.GetString(4530))
            Me.columnลำดับ = MyBase.Columns(HiddenString.GetString(4614))
            Me.columnเลขที่ = MyBase.Columns(HiddenString.GetString(4546))
            Me.columnเบอร์ห้อง = MyBase.Columns(HiddenString.GetString(6528))
            Me.columnราคาห้อง = MyBase.Columns(HiddenString.GetString(6550))
            Me.columnราคาสินค้า = MyBase.Columns(HiddenString.GetString(5914))
            Me.columnรวม = MyBase.Columns(HiddenString.GetString(6346))
            Me.columnเข้า = MyBase.Columns(HiddenString.GetString(6284))
            Me.columnออก = MyBase.Columns(HiddenString.GetString(6296))
            Me.columnสินค้า = MyBase.Columns(HiddenString.GetString(6570))
            Me.columnรวมห้อง = MyBase.Columns(HiddenString.GetString(6356))
            Me.columnรวมสินค้า = MyBase.Columns(HiddenString.GetString(6586))
            Me.columnรวมทั้งหมด = MyBase.Columns(HiddenString.GetString(6608))
            Me.columnชื่อ = MyBase.Columns(HiddenString.GetString(4584))
            Me.columnสถานะการจ่าย = MyBase.Columns(HiddenString.GetString(6632))
            Me.columnพนักงาน = MyBase.Columns(HiddenString.GetString(6660))
            Me.columnBalance = MyBase.Columns(HiddenString.GetString(6678))
            Me.columnหมายเหตุ = MyBase.Columns(HiddenString.GetString(4956))
            Me.columnnote2 = MyBase.Columns(HiddenString.GetString(6696))
            Me.columnราคาต่อคืน = MyBase.Columns(HiddenString.GetString(6710))
            Me.columnรวมราคาต่อคืน = MyBase.Columns(HiddenString.GetString(6734))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnวันที่ = New Global.System.Data.DataColumn(HiddenString.GetString(4530), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnลำดับ = New Global.System.Data.DataColumn(HiddenString.GetString(4614), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnเลขที่ = New Global.System.Data.DataColumn(HiddenString.GetString(4546), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnเบอร์ห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6528), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเบอร์ห้อง)
            Me.columnราคาห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6550), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาห้อง)
            Me.columnราคาสินค้า = New Global.System.Data.DataColumn(HiddenString.GetString(5914), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาสินค้า)
            Me.columnรวม = New Global.System.Data.DataColumn(HiddenString.GetString(6346), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวม)
            Me.columnเข้า = New Global.System.Data.DataColumn(HiddenString.GetString(6284), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเข้า)
            Me.columnออก = New Global.System.Data.DataColumn(HiddenString.GetString(6296), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnออก)
            Me.columnสินค้า = New Global.System.Data.DataColumn(HiddenString.GetString(6570), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสินค้า)
            Me.columnรวมห้อง = New Global.System.Data.DataColumn(HiddenString.GetString(6356), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมห้อง)
            Me.columnรวมสินค้า = New Global.System.Data.DataColumn(HiddenString.GetString(6586), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมสินค้า)
            Me.columnรวมทั้งหมด = New Global.System.Data.DataColumn(HiddenString.GetString(6608), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมทั้งหมด)
            Me.columnชื่อ = New Global.System.Data.DataColumn(HiddenString.GetString(4584), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnสถานะการจ่าย = New Global.System.Data.DataColumn(HiddenString.GetString(6632), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสถานะการจ่าย)
            Me.columnพนักงาน = New Global.System.Data.DataColumn(HiddenString.GetString(6660), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnพนักงาน)
            Me.columnBalance = New Global.System.Data.DataColumn(HiddenString.GetString(6678), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn(HiddenString.GetString(4956), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
            Me.columnnote2 = New Global.System.Data.DataColumn(HiddenString.GetString(6696), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote2)
            Me.columnราคาต่อคืน = New Global.System.Data.DataColumn(HiddenString.GetString(6710), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาต่อคืน)
            Me.columnรวมราคาต่อคืน = New Global.System.Data.DataColumn(HiddenString.GetString(6734), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมราคาต่อคืน)
            Me.columnวันที่.Caption = HiddenString.GetString(6460)
            Me.columnลำดับ.Caption = HiddenString.GetString(6460)
            Me.columnเลขที่.Caption = HiddenString.GetString(6460)
            Me.columnเบอร์ห้อง.Caption = HiddenString.GetString(6460)
            Me.columnราคาห้อง.Caption = HiddenString.GetString(6460)
            Me.columnราคาสินค้า.Caption = HiddenString.GetString(6460)
            Me.columnรวม.Caption = HiddenString.GetString(6460)
            Me.columnเข้า.Caption = HiddenString.GetString(6460)
            Me.columnออก.Caption = HiddenString.GetString(6460)
            Me.columnสินค้า.Caption = HiddenString.GetString(6460)
            Me.columnรวมห้อง.Caption = HiddenString.GetString(6460)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportCustINRow() As ReportCustINRow
            Return CType(Me.NewRow,ReportCustINRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportCustINRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportCustINRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportCustINRowChanged(Me, New ReportCustINRowChangeEvent(CType(e.Row,ReportCustINRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportCustINRowChanging(Me, New ReportCustINRowChangeEvent(CType(e.Row,ReportCustINRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportCustINRowDeleted(Me, New ReportCustINRowChangeEvent(CType(e.Row,ReportCustINRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportCustINRowDeleting(Me, New ReportCustINRowChangeEvent(CType(e.Row,ReportCustINRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportCustINRow(ByVal row As ReportCustINRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
