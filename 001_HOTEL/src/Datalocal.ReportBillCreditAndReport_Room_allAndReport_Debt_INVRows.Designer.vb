Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBillCreditRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคารวม in table ReportBillCredit is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาตัวหนังสือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ราคาตัวหนังสือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคาตัวหนังสือ in table ReportBillCredit is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ราคาตัวหนังสือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมจำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.รวมจำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมจำนวน in table ReportBillCredit is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.รวมจำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportBillCredit.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportBillCredit.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรหัสลูกค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.รหัสลูกค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรหัสลูกค้าNull()
            Me(Me.tableReportBillCredit.รหัสลูกค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportBillCredit.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ที่อยู่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableReportBillCredit.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโทรNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.โทรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโทรNull()
            Me(Me.tableReportBillCredit.โทรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsพนักงานขายNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.พนักงานขายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetพนักงานขายNull()
            Me(Me.tableReportBillCredit.พนักงานขายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่Null()
            Me(Me.tableReportBillCredit.ที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรหัสสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.รหัสสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรหัสสินค้าNull()
            Me(Me.tableReportBillCredit.รหัสสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรายการNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.รายการColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรายการNull()
            Me(Me.tableReportBillCredit.รายการColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsขนาดบรรจุNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ขนาดบรรจุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetขนาดบรรจุNull()
            Me(Me.tableReportBillCredit.ขนาดบรรจุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.จำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนNull()
            Me(Me.tableReportBillCredit.จำนวนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาต่อหน่วยNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ราคาต่อหน่วยColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาต่อหน่วยNull()
            Me(Me.tableReportBillCredit.ราคาต่อหน่วยColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.จำนวนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนเงินNull()
            Me(Me.tableReportBillCredit.จำนวนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportBillCredit.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาตัวหนังสือNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.ราคาตัวหนังสือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาตัวหนังสือNull()
            Me(Me.tableReportBillCredit.ราคาตัวหนังสือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCredit.รวมจำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมจำนวนNull()
            Me(Me.tableReportBillCredit.รวมจำนวนColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Report_Room_allRow
        Inherits Global.System.Data.DataRow
        
        Private tableReport_Room_all As Report_Room_allDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReport_Room_all = CType(Me.Table,Report_Room_allDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property head() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.headColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column head in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.headColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column กรุ๊ป in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.กรุ๊ปColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รายการ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.รายการColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รายการ in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.รายการColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วัน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.วันColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วัน in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.วันColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เดือน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.เดือนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เดือน in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.เดือนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ปี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.ปีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ปี in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.ปีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ปีที่แล้ว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Room_all.ปีที่แล้วColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ปีที่แล้ว in table Report_Room_all is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Room_all.ปีที่แล้วColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsheadNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.headColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetheadNull()
            Me(Me.tableReport_Room_all.headColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.กรุ๊ปColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReport_Room_all.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรายการNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.รายการColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรายการNull()
            Me(Me.tableReport_Room_all.รายการColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsวันNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.วันColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetวันNull()
            Me(Me.tableReport_Room_all.วันColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเดือนNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.เดือนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเดือนNull()
            Me(Me.tableReport_Room_all.เดือนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsปีNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.ปีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetปีNull()
            Me(Me.tableReport_Room_all.ปีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isปีที่แล้วNull() As Boolean
            Return Me.IsNull(Me.tableReport_Room_all.ปีที่แล้วColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setปีที่แล้วNull()
            Me(Me.tableReport_Room_all.ปีที่แล้วColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Report_Debt_INVRow
        Inherits Global.System.Data.DataRow
        
        Private tableReport_Debt_INV As Report_Debt_INVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReport_Debt_INV = CType(Me.Table,Report_Debt_INVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เลขที่ in table Report_Debt_INV is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_Debt_INV.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วันที่ in table Report_Debt_INV is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_Debt_INV.วันที่Column) = value
            End Set
        End Property
        
    End Class
    
End Class
