Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportShiftRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บัตร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.บัตรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27244), e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.บัตรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายล่างหน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.จ่ายล่างหน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27370), e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.จ่ายล่างหน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property คืนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.คืนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27512), e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.คืนเงินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property พนักงาน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.พนักงานColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27644), e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.พนักงานColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportShift.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportShift.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportShift.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportShift.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportShift.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเบอร์ห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.เบอร์ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเบอร์ห้องNull()
            Me(Me.tableReportShift.เบอร์ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลูกค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.ลูกค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลูกค้าNull()
            Me(Me.tableReportShift.ลูกค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเข้าNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.เข้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเข้าNull()
            Me(Me.tableReportShift.เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsออกNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetออกNull()
            Me(Me.tableReportShift.ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลูกหนี้Null() As Boolean
            Return Me.IsNull(Me.tableReportShift.ลูกหนี้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลูกหนี้Null()
            Me(Me.tableReportShift.ลูกหนี้Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsมัดจำNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.มัดจำColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetมัดจำNull()
            Me(Me.tableReportShift.มัดจำColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเงินสดNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.เงินสดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเงินสดNull()
            Me(Me.tableReportShift.เงินสดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsบัตรNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.บัตรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetบัตรNull()
            Me(Me.tableReportShift.บัตรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายล่างหน้าNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.จ่ายล่างหน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายล่างหน้าNull()
            Me(Me.tableReportShift.จ่ายล่างหน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsคืนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.คืนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetคืนเงินNull()
            Me(Me.tableReportShift.คืนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsพนักงานNull() As Boolean
            Return Me.IsNull(Me.tableReportShift.พนักงานColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetพนักงานNull()
            Me(Me.tableReportShift.พนักงานColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportCuponRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportCupon As ReportCuponDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Global.RuntimeGuard.Initializer.Run()
            Me.tableReportCupon = CType(Me.Table,ReportCuponDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊บ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.กรุ๊บColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27776), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.กรุ๊บColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(27904), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่ทำ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.วันที่ทำColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28034), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.วันที่ทำColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่ใช้งาน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.วันที่ใช้งานColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28168), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.วันที่ใช้งานColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28310), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCupon.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28436), e)
                End Try
            End Get
            Set
                Me(Me.tableReportCupon.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊บNull() As Boolean
            Return Me.IsNull(Me.tableReportCupon.กรุ๊บColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊บNull()
            Me(Me.tableReportCupon.กรุ๊บColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportCupon.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportCupon.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่ทำNull() As Boolean
            Return Me.IsNull(Me.tableReportCupon.วันที่ทำColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่ทำNull()
            Me(Me.tableReportCupon.วันที่ทำColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่ใช้งานNull() As Boolean
            Return Me.IsNull(Me.tableReportCupon.วันที่ใช้งานColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่ใช้งานNull()
            Me(Me.tableReportCupon.วันที่ใช้งานColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportCupon.ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setห้องNull()
            Me(Me.tableReportCupon.ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportCupon.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportCupon.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TableShiftCashRow
        Inherits Global.System.Data.DataRow
        
        Private tableTableShiftCash As TableShiftCashDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Global.RuntimeGuard.Initializer.Run()
            Me.tableTableShiftCash = CType(Me.Table,TableShiftCashDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัว() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.หัวColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28562), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.หัวColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28692), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28822), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่จ่าย() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.วันที่จ่ายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(28958), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.วันที่จ่ายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลงทะเบียน() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ลงทะเบียนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29102), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ลงทะเบียนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เบอร์ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เบอร์ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29244), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เบอร์ห้องColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
