Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TableShiftCashRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อลูกค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ชื่อลูกค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29386), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ชื่อลูกค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่เข้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.วันที่เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29530), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.วันที่เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เรท() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เรทColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29674), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เรทColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ราคาห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29804), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ราคาห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ราคาสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(29944), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ราคาสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เงินสด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เงินสดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30088), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เงินสดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บัตร() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.บัตรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30224), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.บัตรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property พนักงาน() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.พนักงานColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30356), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.พนักงานColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สรุป() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.สรุปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30494), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.สรุปColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หนี้() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.หนี้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30626), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.หนี้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมจ่ายหนี้() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รวมจ่ายหนี้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30758), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รวมจ่ายหนี้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมสด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รวมสดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(30904), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รวมสดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมบัตร() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รวมบัตรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31038), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รวมบัตรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ฟรี() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ฟรีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31176), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ฟรีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ฟรีทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ฟรีทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31306), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ฟรีทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รับมัดจำ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รับมัดจำColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31450), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รับมัดจำColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property คืนมัดจำ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.คืนมัดจำColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31590), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.คืนมัดจำColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงินที่ต้องส่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รวมเงินที่ต้องส่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31730), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รวมเงินที่ต้องส่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลิ้นชัก() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.ลิ้นชักColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(31888), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.ลิ้นชักColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โอนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.โอนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32026), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.โอนเงินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โอนเงินทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.โอนเงินทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32164), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.โอนเงินทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงินทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.รวมเงินทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32316), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.รวมเงินทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สาขา() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.สาขาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32468), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.สาขาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เว็บ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เว็บColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32600), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เว็บColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เว็ปทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableTableShiftCash.เว็ปทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(32732), e)
                End Try
            End Get
            Set
                Me(Me.tableTableShiftCash.เว็ปทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหัวNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.หัวColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหัวNull()
            Me(Me.tableTableShiftCash.หัวColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่Null() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่Null()
            Me(Me.tableTableShiftCash.ที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableTableShiftCash.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่จ่ายNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.วันที่จ่ายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่จ่ายNull()
            Me(Me.tableTableShiftCash.วันที่จ่ายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลงทะเบียนNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ลงทะเบียนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลงทะเบียนNull()
            Me(Me.tableTableShiftCash.ลงทะเบียนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเบอร์ห้องNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เบอร์ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเบอร์ห้องNull()
            Me(Me.tableTableShiftCash.เบอร์ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อลูกค้าNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ชื่อลูกค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อลูกค้าNull()
            Me(Me.tableTableShiftCash.ชื่อลูกค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่เข้าNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.วันที่เข้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่เข้าNull()
            Me(Me.tableTableShiftCash.วันที่เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเรทNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เรทColumn)
        End Function
        
    End Class
    
End Class
