Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TableShiftCashRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเรทNull()
            Me(Me.tableTableShiftCash.เรทColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาห้องNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ราคาห้องColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาห้องNull()
            Me(Me.tableTableShiftCash.ราคาห้องColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคาสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ราคาสินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคาสินค้าNull()
            Me(Me.tableTableShiftCash.ราคาสินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเงินสดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เงินสดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเงินสดNull()
            Me(Me.tableTableShiftCash.เงินสดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsบัตรNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.บัตรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetบัตรNull()
            Me(Me.tableTableShiftCash.บัตรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsพนักงานNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.พนักงานColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetพนักงานNull()
            Me(Me.tableTableShiftCash.พนักงานColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสรุปNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.สรุปColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสรุปNull()
            Me(Me.tableTableShiftCash.สรุปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหนี้Null() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.หนี้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหนี้Null()
            Me(Me.tableTableShiftCash.หนี้Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมจ่ายหนี้Null() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รวมจ่ายหนี้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมจ่ายหนี้Null()
            Me(Me.tableTableShiftCash.รวมจ่ายหนี้Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมสดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รวมสดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมสดNull()
            Me(Me.tableTableShiftCash.รวมสดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมบัตรNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รวมบัตรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมบัตรNull()
            Me(Me.tableTableShiftCash.รวมบัตรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsฟรีNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ฟรีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetฟรีNull()
            Me(Me.tableTableShiftCash.ฟรีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isฟรีทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ฟรีทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setฟรีทั้งหมดNull()
            Me(Me.tableTableShiftCash.ฟรีทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรับมัดจำNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รับมัดจำColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรับมัดจำNull()
            Me(Me.tableTableShiftCash.รับมัดจำColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsคืนมัดจำNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.คืนมัดจำColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetคืนมัดจำNull()
            Me(Me.tableTableShiftCash.คืนมัดจำColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงินที่ต้องส่งNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รวมเงินที่ต้องส่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงินที่ต้องส่งNull()
            Me(Me.tableTableShiftCash.รวมเงินที่ต้องส่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลิ้นชักNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.ลิ้นชักColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลิ้นชักNull()
            Me(Me.tableTableShiftCash.ลิ้นชักColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโอนเงินNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.โอนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโอนเงินNull()
            Me(Me.tableTableShiftCash.โอนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโอนเงินทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.โอนเงินทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโอนเงินทั้งหมดNull()
            Me(Me.tableTableShiftCash.โอนเงินทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงินทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.รวมเงินทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงินทั้งหมดNull()
            Me(Me.tableTableShiftCash.รวมเงินทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสาขาNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.สาขาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสาขาNull()
            Me(Me.tableTableShiftCash.สาขาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเว็บNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เว็บColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเว็บNull()
            Me(Me.tableTableShiftCash.เว็บColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเว็ปทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableTableShiftCash.เว็ปทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเว็ปทั้งหมดNull()
            Me(Me.tableTableShiftCash.เว็ปทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportBillCreditRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportBillCredit As ReportBillCreditDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportBillCredit = CType(Me.Table,ReportBillCreditDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘เลขที่’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘วันที่’ เป็น DBNull" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัสลูกค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.รหัสลูกค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘รหัสลูกค้า’ เป็น DBN"& _ 
                            "ull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.รหัสลูกค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘ชื่อ’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘ที่อยู่’ เป็น DBNull"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โทร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.โทรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘โทร’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.โทรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property พนักงานขาย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.พนักงานขายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘พนักงานขาย’ เป็น D"& _ 
                            "BNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.พนักงานขายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘ที่’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัสสินค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.รหัสสินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘รหัสสินค้า’ เป็น DBN"& _ 
                            "ull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.รหัสสินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รายการ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.รายการColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘รายการ’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.รายการColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ขนาดบรรจุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ขนาดบรรจุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘ขนาดบรรจุ’ เป็น DBN"& _ 
                            "ull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ขนาดบรรจุColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.จำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘จำนวน’ เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.จำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาต่อหน่วย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.ราคาต่อหน่วยColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘ราคาต่อหน่วย’ เป็น "& _ 
                            "DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.ราคาต่อหน่วยColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCredit.จำนวนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถเข้าถึงค่าเป็น String ได้เนื่องจากค่าของคอลัมน์ ‘จำนวนเงิน’ เป็น DB"& _ 
                            "Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCredit.จำนวนเงินColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
