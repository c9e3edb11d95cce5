Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBillCashRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportBillCash.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isภาษีเปอร์เซ้นNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ภาษีเปอร์เซ้นColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setภาษีเปอร์เซ้นNull()
            Me(Me.tableReportBillCash.ภาษีเปอร์เซ้นColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsภาษีราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ภาษีราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetภาษีราคาNull()
            Me(Me.tableReportBillCash.ภาษีราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ราคารวมภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมภาษีNull()
            Me(Me.tableReportBillCash.ราคารวมภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isผู้ออกบิลNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ผู้ออกบิลColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setผู้ออกบิลNull()
            Me(Me.tableReportBillCash.ผู้ออกบิลColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isผู้ส่งNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ผู้ส่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setผู้ส่งNull()
            Me(Me.tableReportBillCash.ผู้ส่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาtextNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ราคาtextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาtextNull()
            Me(Me.tableReportBillCash.ราคาtextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbarcodeNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.barcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbarcodeNull()
            Me(Me.tableReportBillCash.barcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isส่วนลดรายการNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ส่วนลดรายการColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setส่วนลดรายการNull()
            Me(Me.tableReportBillCash.ส่วนลดรายการColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isส่วนลดรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ส่วนลดรวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setส่วนลดรวมNull()
            Me(Me.tableReportBillCash.ส่วนลดรวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหัวบิลNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.หัวบิลColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหัวบิลNull()
            Me(Me.tableReportBillCash.หัวบิลColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReportBillCash.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Bill_HRow
        Inherits Global.System.Data.DataRow
        
        Private tableBill_H As Bill_HDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBill_H = CType(Me.Table,Bill_HDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company_Name() As String
            Get
                Return CType(Me(Me.tableBill_H.Company_nameColumn),String)
            End Get
            Set
                Me(Me.tableBill_H.Company_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company_address() As String
            Get
                Try 
                    Return CType(Me(Me.tableBill_H.Company_addressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableBill_H.Company_addressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company_TaxID() As String
            Get
                Try 
                    Return CType(Me(Me.tableBill_H.Company_TaxIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableBill_H.Company_TaxIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company_Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableBill_H.Company_TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableBill_H.Company_TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company_Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableBill_H.Company_FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableBill_H.Company_FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Copany_Logo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableBill_H.Copany_LogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น Byte() ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableBill_H.Copany_LogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_addressNull() As Boolean
            Return Me.IsNull(Me.tableBill_H.Company_addressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_addressNull()
            Me(Me.tableBill_H.Company_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_TaxIDNull() As Boolean
            Return Me.IsNull(Me.tableBill_H.Company_TaxIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_TaxIDNull()
            Me(Me.tableBill_H.Company_TaxIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_TelNull() As Boolean
            Return Me.IsNull(Me.tableBill_H.Company_TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_TelNull()
            Me(Me.tableBill_H.Company_TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompany_FaxNull() As Boolean
            Return Me.IsNull(Me.tableBill_H.Company_FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompany_FaxNull()
            Me(Me.tableBill_H.Company_FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCopany_LogoNull() As Boolean
            Return Me.IsNull(Me.tableBill_H.Copany_LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCopany_LogoNull()
            Me(Me.tableBill_H.Copany_LogoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportRegRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportReg As ReportRegDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportReg = CType(Me.Table,ReportRegDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.กรุ๊ปColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อาชีพ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.อาชีพColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.อาชีพColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สัญชาติ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.สัญชาติColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.สัญชาติColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มาจาก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.มาจากColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.มาจากColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ไปที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.ไปที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.ไปที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หมายเลข() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.หมายเลขColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.หมายเลขColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โทร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportReg.โทรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าเป็น String ได้เนื่องจากค่าเป็น Null",e)
                End Try
            End Get
            Set
                Me(Me.tableReportReg.โทรColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
