Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBookingINVRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.payColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayNull()
            Me(Me.tableReportBookingINV.payColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbalanceNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.balanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbalanceNull()
            Me(Me.tableReportBookingINV.balanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_stayNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.inv_stayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_stayNull()
            Me(Me.tableReportBookingINV.inv_stayColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Report_รร_4Row
        Inherits Global.System.Data.DataRow
        
        Private tableReport_รร_4 As Report_รร_4DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReport_รร_4 = CType(Me.Table,Report_รร_4DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อรร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.ชื่อรรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(53814), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.ชื่อรรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(53944), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54074), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่เข้าพัก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.วันที่เข้าพักColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54202), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.วันที่เข้าพักColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ห้องพักเลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.ห้องพักเลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54346), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.ห้องพักเลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อสกุล() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.ชื่อสกุลColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54490), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.ชื่อสกุลColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สัญชาติ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.สัญชาติColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54624), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.สัญชาติColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขประจำตัว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.เลขประจำตัวColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54756), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.เลขประจำตัวColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(54896), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อาชีพ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.อาชีพColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(55028), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.อาชีพColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มาจาก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.มาจากColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(55156), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.มาจากColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จะไปที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.จะไปที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(55284), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.จะไปที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.วันที่ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(55416), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.วันที่ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_รร_4.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(55552), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_รร_4.หมายเหตุColumn) = value
            End Set
        End Property
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อรรNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.ชื่อรรColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อรรNull()
            Me(Me.tableReport_รร_4.ชื่อรรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.วันที่Column)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReport_รร_4.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.ลำดับColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReport_รร_4.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่เข้าพักNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.วันที่เข้าพักColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่เข้าพักNull()
            Me(Me.tableReport_รร_4.วันที่เข้าพักColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isห้องพักเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.ห้องพักเลขที่Column)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setห้องพักเลขที่Null()
            Me(Me.tableReport_รร_4.ห้องพักเลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อสกุลNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.ชื่อสกุลColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อสกุลNull()
            Me(Me.tableReport_รร_4.ชื่อสกุลColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสัญชาติNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.สัญชาติColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสัญชาติNull()
            Me(Me.tableReport_รร_4.สัญชาติColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขประจำตัวNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.เลขประจำตัวColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขประจำตัวNull()
            Me(Me.tableReport_รร_4.เลขประจำตัวColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.ที่อยู่Column)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableReport_รร_4.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsอาชีพNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.อาชีพColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetอาชีพNull()
            Me(Me.tableReport_รร_4.อาชีพColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsมาจากNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.มาจากColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetมาจากNull()
            Me(Me.tableReport_รร_4.มาจากColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจะไปที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.จะไปที่Column)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจะไปที่Null()
            Me(Me.tableReport_รร_4.จะไปที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่ออกNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.วันที่ออกColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่ออกNull()
            Me(Me.tableReport_รร_4.วันที่ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReport_รร_4.หมายเหตุColumn)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReport_รร_4.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportBillCashRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReportBillCashRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportBillCashRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportBillCashRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Bill_HRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Bill_HRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Bill_HRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Bill_HRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportRegRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReportRegRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportRegRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportRegRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportDepRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReportDepRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
    End Class
    
End Class
