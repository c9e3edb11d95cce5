Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_Debt_INVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property ที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnที่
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
        Public ReadOnly Property หน่วยColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหน่วย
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
        Public ReadOnly Property ชำระแล้วColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชำระแล้ว
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ค้างชำระColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnค้างชำระ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมค้างชำระColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมค้างชำระ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมราคาทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมราคาทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมชำระแล้วColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมชำระแล้ว
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เงินอักษรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเงินอักษร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ภาษีperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnภาษีper
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาภาษี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาก่อนภาษีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาก่อนภาษี
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายครั้งนี้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายครั้งนี้
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมจ่ายครั้งนี้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมจ่ายครั้งนี้
            End Get
        End Property
        
        <System.ComponentModel.Browsable(false),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Report_Debt_INVRow
            Get
                Return CType(Me.Rows(index),Report_Debt_INVRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReport_Debt_INVRow(ByVal row As Report_Debt_INVRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReport_Debt_INVRow( _
                    ByVal เลขที่ As String,  _
                    ByVal วันที่ As String,  _
                    ByVal หมายเหลขห้อง As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal ที่อยู่ As String,  _
                    ByVal โทร As String,  _
                    ByVal ที่ As String,  _
                    ByVal รายการ As String,  _
                    ByVal จำนวน As String,  _
                    ByVal หน่วย As String,  _
                    ByVal ราคา As String,  _
                    ByVal ราคารวม As String,  _
                    ByVal ชำระแล้ว As String,  _
                    ByVal ค้างชำระ As String,  _
                    ByVal รวมค้างชำระ As String,  _
                    ByVal รวมราคาทั้งหมด As String,  _
                    ByVal รวมชำระแล้ว As String,  _
                    ByVal หมายเหตุ As String,  _
                    ByVal เงินอักษร As String,  _
                    ByVal วันออก As String,  _
                    ByVal ภาษีper As String,  _
                    ByVal ราคาภาษี As String,  _
                    ByVal ราคาก่อนภาษี As String,  _
                    ByVal จ่ายครั้งนี้ As String,  _
                    ByVal รวมจ่ายครั้งนี้ As String) As Report_Debt_INVRow
            Dim rowReport_Debt_INVRow As Report_Debt_INVRow = CType(Me.NewRow,Report_Debt_INVRow)
            Dim columnValuesArray() As Object = New Object() {เลขที่, วันที่, หมายเหลขห้อง, ชื่อ, ที่อยู่, โทร, ที่, รายการ, จำนวน, หน่วย, ราคา, ราคารวม, ชำระแล้ว, ค้างชำระ, รวมค้างชำระ, รวมราคาทั้งหมด, รวมชำระแล้ว, หมายเหตุ, เงินอักษร, วันออก, ภาษีper, ราคาภาษี, ราคาก่อนภาษี, จ่ายครั้งนี้, รวมจ่ายครั้งนี้}
            rowReport_Debt_INVRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReport_Debt_INVRow)
            Return rowReport_Debt_INVRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Report_Debt_INVDataTable = CType(MyBase.Clone,Report_Debt_INVDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Report_Debt_INVDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnเลขที่ = MyBase.Columns("เลขที่")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnหมายเหลขห้อง = MyBase.Columns("หมายเหลขห้อง")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnโทร = MyBase.Columns("โทร")
            Me.columnที่ = MyBase.Columns("ที่")
            Me.columnรายการ = MyBase.Columns("รายการ")
            Me.columnจำนวน = MyBase.Columns("จำนวน")
            Me.columnหน่วย = MyBase.Columns("หน่วย")
            Me.columnราคา = MyBase.Columns("ราคา")
            Me.columnราคารวม = MyBase.Columns("ราคารวม")
            Me.columnชำระแล้ว = MyBase.Columns("ชำระแล้ว")
            Me.columnค้างชำระ = MyBase.Columns("ค้างชำระ")
            Me.columnรวมค้างชำระ = MyBase.Columns("รวมค้างชำระ")
            Me.columnรวมราคาทั้งหมด = MyBase.Columns("รวมราคาทั้งหมด")
            Me.columnรวมชำระแล้ว = MyBase.Columns("รวมชำระแล้ว")
            Me.columnหมายเหตุ = MyBase.Columns("หมายเหตุ")
            Me.columnเงินอักษร = MyBase.Columns("เงินอักษร")
            Me.columnวันออก = MyBase.Columns("วันออก")
            Me.columnภาษีper = MyBase.Columns("ภาษีper")
            Me.columnราคาภาษี = MyBase.Columns("ราคาภาษี")
            Me.columnราคาก่อนภาษี = MyBase.Columns("ราคาก่อนภาษี")
            Me.columnจ่ายครั้งนี้ = MyBase.Columns("จ่ายครั้งนี้")
            Me.columnรวมจ่ายครั้งนี้ = MyBase.Columns("รวมจ่ายครั้งนี้")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnหมายเหลขห้อง = New Global.System.Data.DataColumn("หมายเหลขห้อง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหลขห้อง)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn("ที่อยู่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่อยู่)
            Me.columnโทร = New Global.System.Data.DataColumn("โทร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโทร)
            Me.columnที่ = New Global.System.Data.DataColumn("ที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnที่)
            Me.columnรายการ = New Global.System.Data.DataColumn("รายการ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรายการ)
            Me.columnจำนวน = New Global.System.Data.DataColumn("จำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวน)
            Me.columnหน่วย = New Global.System.Data.DataColumn("หน่วย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหน่วย)
            Me.columnราคา = New Global.System.Data.DataColumn("ราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnราคารวม = New Global.System.Data.DataColumn("ราคารวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคารวม)
            Me.columnชำระแล้ว = New Global.System.Data.DataColumn("ชำระแล้ว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชำระแล้ว)
            Me.columnค้างชำระ = New Global.System.Data.DataColumn("ค้างชำระ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnค้างชำระ)
            Me.columnรวมค้างชำระ = New Global.System.Data.DataColumn("รวมค้างชำระ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมค้างชำระ)
            Me.columnรวมราคาทั้งหมด = New Global.System.Data.DataColumn("รวมราคาทั้งหมด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมราคาทั้งหมด)
            Me.columnรวมชำระแล้ว = New Global.System.Data.DataColumn("รวมชำระแล้ว", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมชำระแล้ว)
            Me.columnหมายเหตุ = New Global.System.Data.DataColumn("หมายเหตุ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหมายเหตุ)
            Me.columnเงินอักษร = New Global.System.Data.DataColumn("เงินอักษร", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเงินอักษร)
            Me.columnวันออก = New Global.System.Data.DataColumn("วันออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันออก)
            Me.columnภาษีper = New Global.System.Data.DataColumn("ภาษีper", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnภาษีper)
            Me.columnราคาภาษี = New Global.System.Data.DataColumn("ราคาภาษี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาภาษี)
            Me.columnราคาก่อนภาษี = New Global.System.Data.DataColumn("ราคาก่อนภาษี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคาก่อนภาษี)
            Me.columnจ่ายครั้งนี้ = New Global.System.Data.DataColumn("จ่ายครั้งนี้", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจ่ายครั้งนี้)
            Me.columnรวมจ่ายครั้งนี้ = New Global.System.Data.DataColumn("รวมจ่ายครั้งนี้", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมจ่ายครั้งนี้)
            Me.columnเลขที่.Caption = "-"
            Me.columnวันที่.Caption = "-"
            Me.columnชื่อ.Caption = "-"
            Me.columnที่อยู่.Caption = "-"
            Me.columnโทร.Caption = "-"
            Me.columnรายการ.Caption = "-"
            Me.columnจำนวน.Caption = "-"
            Me.columnหน่วย.Caption = "-"
            Me.columnราคา.Caption = "-"
            Me.columnราคารวม.Caption = "-"
            Me.columnชำระแล้ว.Caption = "-"
            Me.columnค้างชำระ.Caption = "-"
            Me.columnรวมค้างชำระ.Caption = "-"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReport_Debt_INVRow() As Report_Debt_INVRow
            Return CType(Me.NewRow,Report_Debt_INVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Report_Debt_INVRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Report_Debt_INVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Report_Debt_INVRowChanged(Me, New Report_Debt_INVRowChangeEvent(CType(e.Row,Report_Debt_INVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Report_Debt_INVRowChanging(Me, New Report_Debt_INVRowChangeEvent(CType(e.Row,Report_Debt_INVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Report_Debt_INVRowDeleted(Me, New Report_Debt_INVRowChangeEvent(CType(e.Row,Report_Debt_INVRow), e.Action))
        End Sub
        
    End Class
    
End Class
