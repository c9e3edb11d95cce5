Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportFolio2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาก่อนvat() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ราคาก่อนvatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(44516), e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio2.ราคาก่อนvatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ตัวอักษร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ตัวอักษรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(44658), e)
                End Try
            End Get
            Set
                Me(Me.tableReportFolio2.ตัวอักษรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหัว1Null() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.หัว1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหัว1Null()
            Me(Me.tableReportFolio2.หัว1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหัว2Null() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.หัว2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหัว2Null()
            Me(Me.tableReportFolio2.หัว2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหัว3Null() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.หัว3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหัว3Null()
            Me(Me.tableReportFolio2.หัว3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลำดับที่Null() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ลำดับที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลำดับที่Null()
            Me(Me.tableReportFolio2.ลำดับที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.เลขห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขห้องNull()
            Me(Me.tableReportFolio2.เลขห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportFolio2.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเข้าNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.เข้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเข้าNull()
            Me(Me.tableReportFolio2.เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsออกNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetออกNull()
            Me(Me.tableReportFolio2.ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsคืนNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.คืนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetคืนNull()
            Me(Me.tableReportFolio2.คืนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาNull()
            Me(Me.tableReportFolio2.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportFolio2.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคารวมทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ราคารวมทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคารวมทั้งหมดNull()
            Me(Me.tableReportFolio2.ราคารวมทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขinNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.เลขinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขinNull()
            Me(Me.tableReportFolio2.เลขinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsภาษีPERNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ภาษีPERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetภาษีPERNull()
            Me(Me.tableReportFolio2.ภาษีPERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ราคาภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาภาษีNull()
            Me(Me.tableReportFolio2.ราคาภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาก่อนvatNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ราคาก่อนvatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาก่อนvatNull()
            Me(Me.tableReportFolio2.ราคาก่อนvatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsตัวอักษรNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio2.ตัวอักษรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetตัวอักษรNull()
            Me(Me.tableReportFolio2.ตัวอักษรColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportSaleRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportSale As ReportSaleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportSale = CType(Me.Table,ReportSaleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(44794), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัส() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.รหัสColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(44920), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.รหัสColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45044), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property num() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.numColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45168), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45290), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45414), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมจำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.รวมจำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45544), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.รวมจำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมราคาทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.รวมราคาทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45676), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.รวมราคาทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.หัวColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45820), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.หัวColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อลูกค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ชื่อลูกค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(45942), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ชื่อลูกค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาทุน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ราคาทุนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46078), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ราคาทุนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาทุนคูณ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.ราคาทุนคูณColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46208), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.ราคาทุนคูณColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กำไร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.กำไรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46344), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.กำไรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมทุน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.รวมทุนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46468), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.รวมทุนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมกำไร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.รวมกำไรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46596), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.รวมกำไรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่บิล() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSale.เลขที่บิลColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(HiddenString.GetString(46726), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSale.เลขที่บิลColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportSale.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรหัสNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.รหัสColumn)
        End Function
        
    End Class
    
End Class
