Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportRegRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.วันที่ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'วันที่ออก' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Stri"& _ 
                            "ng ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.วันที่ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ราคา' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น String ได"& _ 
                            "้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ราคารวม' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Strin"& _ 
                            "g ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ทะเบียนรถ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ทะเบียนรถColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ทะเบียนรถ' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Str"& _ 
                            "ing ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ทะเบียนรถColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pic() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.picColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'pic' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Byte()"& _ 
                            " ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.picColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัสลูกค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.รหัสลูกค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'รหัสลูกค้า' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Strin"& _ 
                            "g ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.รหัสลูกค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'หมายเหตุ' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น String "& _ 
                            "ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.หมายเหตุColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ราคาสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ราคาสินค้า' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น Stri"& _ 
                            "ng ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ราคาสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวมสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ราคารวมสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ราคารวมสินค้า' ของ  ใน table ReportReg ไม่สามารถ แปลงเป็น "& _ 
                            "String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ราคารวมสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.กรุ๊ปColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReportReg.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportReg.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportReg.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportReg.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportReg.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isห้องNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setห้องNull()
            Me(Me.tableReportReg.ห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportReg.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableReportReg.ที่อยู่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableReportReg.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsอาชีพNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.อาชีพColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetอาชีพNull()
            Me(Me.tableReportReg.อาชีพColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสัญชาติNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.สัญชาติColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสัญชาติNull()
            Me(Me.tableReportReg.สัญชาติColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsมาจากNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.มาจากColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetมาจากNull()
            Me(Me.tableReportReg.มาจากColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isไปที่Null() As Boolean
            Return Me.IsNull(Me.tableReportReg.ไปที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setไปที่Null()
            Me(Me.tableReportReg.ไปที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเลขNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.หมายเลขColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเลขNull()
            Me(Me.tableReportReg.หมายเลขColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโทรNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.โทรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโทรNull()
            Me(Me.tableReportReg.โทรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่ออกNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.วันที่ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่ออกNull()
            Me(Me.tableReportReg.วันที่ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาNull()
            Me(Me.tableReportReg.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportReg.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsทะเบียนรถNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ทะเบียนรถColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetทะเบียนรถNull()
            Me(Me.tableReportReg.ทะเบียนรถColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspicNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.picColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpicNull()
            Me(Me.tableReportReg.picColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรหัสลูกค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.รหัสลูกค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรหัสลูกค้าNull()
            Me(Me.tableReportReg.รหัสลูกค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReportReg.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ราคาสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาสินค้าNull()
            Me(Me.tableReportReg.ราคาสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคารวมสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportReg.ราคารวมสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคารวมสินค้าNull()
            Me(Me.tableReportReg.ราคารวมสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportDepRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportDep As ReportDepDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportDep = CType(Me.Table,ReportDepDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'กรุ๊ป' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น String ได"& _ 
                            "้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.กรุ๊ปColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'วันที่' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น String ได"& _ 
                            "้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'เลขที่' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น String ได"& _ 
                            "้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ห้อง' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น String ได"& _ 
                            "้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ชื่อ' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.จำนวนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'จำนวนเงิน' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น Strin"& _ 
                            "g ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.จำนวนเงินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ตัวอักษร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportDep.ตัวอักษรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ข้อมูล NULL ในเซลล์ 'ตัวอักษร' ของ  ใน table ReportDep ไม่สามารถ แปลงเป็น Str"& _ 
                            "ing ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReportDep.ตัวอักษรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReportDep.กรุ๊ปColumn)
        End Function
        
    End Class
    
End Class
