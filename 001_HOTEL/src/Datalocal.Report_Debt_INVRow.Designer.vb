Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_Debt_INVRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหลขห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.หมายเหลขห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(36538), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.หมายเหลขห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(36688), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(36822), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โทร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.โทรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(36962), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.โทรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37094), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รายการ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.รายการColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37226), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.รายการColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.จำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37364), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.จำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หน่วย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.หน่วยColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37500), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.หน่วยColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37636), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37770), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชำระแล้ว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ชำระแล้วColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(37910), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ชำระแล้วColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ค้างชำระ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ค้างชำระColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38052), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ค้างชำระColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมค้างชำระ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.รวมค้างชำระColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38194), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.รวมค้างชำระColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมราคาทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.รวมราคาทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38342), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.รวมราคาทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมชำระแล้ว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.รวมชำระแล้วColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38496), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.รวมชำระแล้วColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38644), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.หมายเหตุColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เงินอักษร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.เงินอักษรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38786), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.เงินอักษรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.วันออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(38930), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.วันออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษีper() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ภาษีperColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(39068), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ภาษีperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาภาษี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ราคาภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(39208), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ราคาภาษีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาก่อนภาษี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.ราคาก่อนภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(39350), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.ราคาก่อนภาษีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายครั้งนี้() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.จ่ายครั้งนี้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(39500), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.จ่ายครั้งนี้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมจ่ายครั้งนี้() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.รวมจ่ายครั้งนี้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(39650), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.รวมจ่ายครั้งนี้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReport_Debt_INV.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReport_Debt_INV.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหมายเหลขห้องNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.หมายเหลขห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหมายเหลขห้องNull()
            Me(Me.tableReport_Debt_INV.หมายเหลขห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReport_Debt_INV.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ที่อยู่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableReport_Debt_INV.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโทรNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.โทรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโทรNull()
            Me(Me.tableReport_Debt_INV.โทรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่Null()
            Me(Me.tableReport_Debt_INV.ที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรายการNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.รายการColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรายการNull()
            Me(Me.tableReport_Debt_INV.รายการColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.จำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนNull()
            Me(Me.tableReport_Debt_INV.จำนวนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหน่วยNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.หน่วยColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหน่วยNull()
            Me(Me.tableReport_Debt_INV.หน่วยColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReport_Debt_INV.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาNull()
            Me(Me.tableReport_Debt_INV.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
