Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportCustINRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมราคาต่อคืน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportCustIN.รวมราคาต่อคืนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมราคาต่อคืน in table ReportCustIN is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportCustIN.รวมราคาต่อคืนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportCustIN.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportCustIN.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportCustIN.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเบอร์ห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.เบอร์ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเบอร์ห้องNull()
            Me(Me.tableReportCustIN.เบอร์ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ราคาห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาห้องNull()
            Me(Me.tableReportCustIN.ราคาห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ราคาสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาสินค้าNull()
            Me(Me.tableReportCustIN.ราคาสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.รวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมNull()
            Me(Me.tableReportCustIN.รวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเข้าNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.เข้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเข้าNull()
            Me(Me.tableReportCustIN.เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsออกNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetออกNull()
            Me(Me.tableReportCustIN.ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.สินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสินค้าNull()
            Me(Me.tableReportCustIN.สินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.รวมห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมห้องNull()
            Me(Me.tableReportCustIN.รวมห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.รวมสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมสินค้าNull()
            Me(Me.tableReportCustIN.รวมสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.รวมทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมทั้งหมดNull()
            Me(Me.tableReportCustIN.รวมทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportCustIN.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสถานะการจ่ายNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.สถานะการจ่ายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสถานะการจ่ายNull()
            Me(Me.tableReportCustIN.สถานะการจ่ายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsพนักงานNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.พนักงานColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetพนักงานNull()
            Me(Me.tableReportCustIN.พนักงานColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.BalanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBalanceNull()
            Me(Me.tableReportCustIN.BalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReportCustIN.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnote2Null() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.note2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnote2Null()
            Me(Me.tableReportCustIN.note2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาต่อคืนNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.ราคาต่อคืนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาต่อคืนNull()
            Me(Me.tableReportCustIN.ราคาต่อคืนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมราคาต่อคืนNull() As Boolean
            Return Me.IsNull(Me.tableReportCustIN.รวมราคาต่อคืนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมราคาต่อคืนNull()
            Me(Me.tableReportCustIN.รวมราคาต่อคืนColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportVatRow
        Inherits Global.System.Data.DataRow

        Private tableReportVat As ReportVatDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportVat = CType(Me.Table,ReportVatDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ลำดับ in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ลำดับColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วันที่ in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.วันที่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เลขที่ in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.เลขที่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชื่อ in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ชื่อColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มูลค่า1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.มูลค่า1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column มูลค่า1 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.มูลค่า1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มูลค่า2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.มูลค่า2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column มูลค่า2 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.มูลค่า2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษี1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ภาษี1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ภาษี1 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ภาษี1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษี2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ภาษี2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ภาษี2 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ภาษี2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมมูลค่า1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมมูลค่า1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมมูลค่า1 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมมูลค่า1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมมูลค่า2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมมูลค่า2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมมูลค่า2 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมมูลค่า2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมภาษี1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมภาษี1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมภาษี1 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมภาษี1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมภาษี2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมภาษี2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมภาษี2 in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมภาษี2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property newpage() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.newpageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column newpage in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.newpageColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เดือน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.เดือนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เดือน in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.เดือนColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ปี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ปีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ปี in table ReportVat is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ปีColumn) = value
            End Set
        End Property

    End Class

End Class
