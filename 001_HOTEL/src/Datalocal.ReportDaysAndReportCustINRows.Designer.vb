Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportDaysRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportDays.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setห้องNull()
            Me(Me.tableReportDays.ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isชนิดห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ชนิดห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setชนิดห้องNull()
            Me(Me.tableReportDays.ชนิดห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเข้าNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.เข้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเข้าNull()
            Me(Me.tableReportDays.เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsออกNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetออกNull()
            Me(Me.tableReportDays.ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isค่าห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ค่าห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setค่าห้องNull()
            Me(Me.tableReportDays.ค่าห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isค่าสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ค่าสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setค่าสินค้าNull()
            Me(Me.tableReportDays.ค่าสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.รวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetรวมNull()
            Me(Me.tableReportDays.รวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isรวมห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.รวมห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setรวมห้องNull()
            Me(Me.tableReportDays.รวมห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsรวมราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.รวมราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetรวมราคาNull()
            Me(Me.tableReportDays.รวมราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportDays.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนวันNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.จำนวนวันColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนวันNull()
            Me(Me.tableReportDays.จำนวนวันColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isวัที่ออกNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.วัที่ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setวัที่ออกNull()
            Me(Me.tableReportDays.วัที่ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReportDays.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isวันที่พักต่อNull() As Boolean
            Return Me.IsNull(Me.tableReportDays.วันที่พักต่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setวันที่พักต่อNull()
            Me(Me.tableReportDays.วันที่พักต่อColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportCustINRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportCustIN As ReportCustINDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportCustIN = CType(Me.Table,ReportCustINDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ วันที่ ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ลำดับ ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ เลขที่ ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เบอร์ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.เบอร์ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ เบอร์ห้อง ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.เบอร์ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ราคาห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ราคาห้อง ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ราคาห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ราคาสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ราคาสินค้า ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ราคาสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.รวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ รวม ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.รวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เข้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ เข้า ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ออก ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.สินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ สินค้า ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.สินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.รวมห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ รวมห้อง ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.รวมห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.รวมสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ รวมสินค้า ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.รวมสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.รวมทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ รวมทั้งหมด ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.รวมทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ชื่อ ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สถานะการจ่าย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.สถานะการจ่ายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ สถานะการจ่าย ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.สถานะการจ่ายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property พนักงาน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.พนักงานColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ พนักงาน ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.พนักงานColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Balance() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.BalanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ Balance ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ หมายเหตุ ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.หมายเหตุColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ note2 ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.note2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาต่อคืน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.ราคาต่อคืนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าในคอลัมน์ ราคาต่อคืน ใน ตาราง ReportCustIN ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.ราคาต่อคืนColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
