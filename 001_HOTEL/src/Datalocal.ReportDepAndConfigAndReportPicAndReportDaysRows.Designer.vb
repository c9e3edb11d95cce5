Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportDepRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReportDep.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportDep.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportDep.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportDep.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportDep.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportDep.ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setห้องNull()
            Me(Me.tableReportDep.ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportDep.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportDep.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportDep.จำนวนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนเงินNull()
            Me(Me.tableReportDep.จำนวนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsตัวอักษรNull() As Boolean
            Return Me.IsNull(Me.tableReportDep.ตัวอักษรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetตัวอักษรNull()
            Me(Me.tableReportDep.ตัวอักษรColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConfigRow
        Inherits Global.System.Data.DataRow
        
        Private tableConfig As ConfigDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfig = CType(Me.Table,ConfigDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ThemeColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfig.ThemeColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ThemeColor in table Config is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfig.ThemeColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServerIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfig.ServerIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ServerIP in table Config is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfig.ServerIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServerPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfig.ServerPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ServerPassword in table Config is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfig.ServerPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Store_camera() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfig.Store_cameraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column Store_camera in table Config is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfig.Store_cameraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThemeColorNull() As Boolean
            Return Me.IsNull(Me.tableConfig.ThemeColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThemeColorNull()
            Me(Me.tableConfig.ThemeColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServerIPNull() As Boolean
            Return Me.IsNull(Me.tableConfig.ServerIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServerIPNull()
            Me(Me.tableConfig.ServerIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServerPasswordNull() As Boolean
            Return Me.IsNull(Me.tableConfig.ServerPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServerPasswordNull()
            Me(Me.tableConfig.ServerPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStore_cameraNull() As Boolean
            Return Me.IsNull(Me.tableConfig.Store_cameraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStore_cameraNull()
            Me(Me.tableConfig.Store_cameraColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportPicRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportPic As ReportPicDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportPic = CType(Me.Table,ReportPicDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PicData() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableReportPic.PicDataColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column PicData in table ReportPic is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportPic.PicDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicDataNull() As Boolean
            Return Me.IsNull(Me.tableReportPic.PicDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicDataNull()
            Me(Me.tableReportPic.PicDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportDaysRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportDays As ReportDaysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportDays = CType(Me.Table,ReportDaysDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วันที่ in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ลำดับ in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ห้อง in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชนิดห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ชนิดห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชนิดห้อง in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ชนิดห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เข้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เข้า in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ออก in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ค่าห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ค่าห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ค่าห้อง in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ค่าห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ค่าสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ค่าสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ค่าสินค้า in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ค่าสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.รวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวม in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.รวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.รวมห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมห้อง in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.รวมห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.รวมราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมราคา in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.รวมราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชื่อ in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนวัน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.จำนวนวันColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column จำนวนวัน in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.จำนวนวันColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วัที่ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.วัที่ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วัที่ออก in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.วัที่ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column หมายเหตุ in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.หมายเหตุColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่พักต่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDays.วันที่พักต่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วันที่พักต่อ in table ReportDays is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportDays.วันที่พักต่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportDays.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportDays.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
