Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_Debt_INVRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReport_Debt_INV.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชำระแล้วNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ชำระแล้วColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชำระแล้วNull()
            Me(Me.tableReport_Debt_INV.ชำระแล้วColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isค้างชำระNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ค้างชำระColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setค้างชำระNull()
            Me(Me.tableReport_Debt_INV.ค้างชำระColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมค้างชำระNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.รวมค้างชำระColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมค้างชำระNull()
            Me(Me.tableReport_Debt_INV.รวมค้างชำระColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมราคาทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.รวมราคาทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมราคาทั้งหมดNull()
            Me(Me.tableReport_Debt_INV.รวมราคาทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมชำระแล้วNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.รวมชำระแล้วColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมชำระแล้วNull()
            Me(Me.tableReport_Debt_INV.รวมชำระแล้วColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReport_Debt_INV.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเงินอักษรNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.เงินอักษรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเงินอักษรNull()
            Me(Me.tableReport_Debt_INV.เงินอักษรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsวันออกNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.วันออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetวันออกNull()
            Me(Me.tableReport_Debt_INV.วันออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsภาษีperNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ภาษีperColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetภาษีperNull()
            Me(Me.tableReport_Debt_INV.ภาษีperColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ราคาภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาภาษีNull()
            Me(Me.tableReport_Debt_INV.ราคาภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาก่อนภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ราคาก่อนภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาก่อนภาษีNull()
            Me(Me.tableReport_Debt_INV.ราคาก่อนภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายครั้งนี้Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.จ่ายครั้งนี้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายครั้งนี้Null()
            Me(Me.tableReport_Debt_INV.จ่ายครั้งนี้Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมจ่ายครั้งนี้Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.รวมจ่ายครั้งนี้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมจ่ายครั้งนี้Null()
            Me(Me.tableReport_Debt_INV.รวมจ่ายครั้งนี้Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportFolio1Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportFolio1 As ReportFolio1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportFolio1 = CType(Me.Table,ReportFolio1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'ชื่อ' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนคน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.จำนวนคนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'จำนวนคน' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.จำนวนคนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรค่าเช่า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.อัตรค่าเช่าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'อัตรค่าเช่า' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.อัตรค่าเช่าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตราภาษี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.อัตราภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'อัตราภาษี' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.อัตราภาษีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.เลขห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'เลขห้อง' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.เลขห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่เข้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.วันที่เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'วันที่เข้า' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.วันที่เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.วันที่ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'วันที่ออก' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.วันที่ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนวัน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.จำนวนวันColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'จำนวนวัน' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.จำนวนวันColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตราค่าเช่า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.อัตราค่าเช่าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'อัตราค่าเช่า' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.อัตราค่าเช่าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.จำนวนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'จำนวนเงิน' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.จำนวนเงินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงินทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.รวมเงินทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'รวมเงินทั้งหมด' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.รวมเงินทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขin() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.เลขinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'เลขin' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.เลขinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษีPER() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.ภาษีPERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'ภาษีPER' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.ภาษีPERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาภาษี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.ราคาภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'ราคาภาษี' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.ราคาภาษีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาก่อนvat() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.ราคาก่อนvatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'ราคาก่อนvat' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.ราคาก่อนvatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ตัวอักษร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1.ตัวอักษรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าในคอลัมน์ 'ตัวอักษร' ในตาราง ReportFolio1 เป็นค่า DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio1.ตัวอักษรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportFolio1.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนคนNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.จำนวนคนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนคนNull()
            Me(Me.tableReportFolio1.จำนวนคนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isอัตรค่าเช่าNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.อัตรค่าเช่าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setอัตรค่าเช่าNull()
            Me(Me.tableReportFolio1.อัตรค่าเช่าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsอัตราภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.อัตราภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetอัตราภาษีNull()
            Me(Me.tableReportFolio1.อัตราภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.เลขห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขห้องNull()
            Me(Me.tableReportFolio1.เลขห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่เข้าNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.วันที่เข้าColumn)
        End Function
        
    End Class
    
End Class
