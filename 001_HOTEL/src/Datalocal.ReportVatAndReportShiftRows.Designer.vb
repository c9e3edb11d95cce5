Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportVatRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มูลค่า3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.มูลค่า3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'มูลค่า3' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.มูลค่า3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษี3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.ภาษี3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'ภาษี3' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.ภาษี3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมมูลค่า3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมมูลค่า3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'รวมมูลค่า3' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมมูลค่า3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมภาษี23() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.รวมภาษี23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'รวมภาษี23' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.รวมภาษี23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขประจำตัว() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.เลขประจำตัวColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'เลขประจำตัว' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.เลขประจำตัวColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สาขา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportVat.สาขาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'สาขา' in table 'ReportVat'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportVat.สาขาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportVat.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportVat.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportVat.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportVat.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isมูลค่า1Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.มูลค่า1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setมูลค่า1Null()
            Me(Me.tableReportVat.มูลค่า1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isมูลค่า2Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.มูลค่า2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setมูลค่า2Null()
            Me(Me.tableReportVat.มูลค่า2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isภาษี1Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.ภาษี1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setภาษี1Null()
            Me(Me.tableReportVat.ภาษี1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isภาษี2Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.ภาษี2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setภาษี2Null()
            Me(Me.tableReportVat.ภาษี2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมมูลค่า1Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมมูลค่า1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมมูลค่า1Null()
            Me(Me.tableReportVat.รวมมูลค่า1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมมูลค่า2Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมมูลค่า2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมมูลค่า2Null()
            Me(Me.tableReportVat.รวมมูลค่า2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมภาษี1Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมภาษี1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมภาษี1Null()
            Me(Me.tableReportVat.รวมภาษี1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมภาษี2Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมภาษี2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมภาษี2Null()
            Me(Me.tableReportVat.รวมภาษี2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnewpageNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.newpageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnewpageNull()
            Me(Me.tableReportVat.newpageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเดือนNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.เดือนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเดือนNull()
            Me(Me.tableReportVat.เดือนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsปีNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.ปีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetปีNull()
            Me(Me.tableReportVat.ปีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isมูลค่า3Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.มูลค่า3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setมูลค่า3Null()
            Me(Me.tableReportVat.มูลค่า3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isภาษี3Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.ภาษี3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setภาษี3Null()
            Me(Me.tableReportVat.ภาษี3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมมูลค่า3Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมมูลค่า3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมมูลค่า3Null()
            Me(Me.tableReportVat.รวมมูลค่า3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมภาษี23Null() As Boolean
            Return Me.IsNull(Me.tableReportVat.รวมภาษี23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมภาษี23Null()
            Me(Me.tableReportVat.รวมภาษี23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขประจำตัวNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.เลขประจำตัวColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขประจำตัวNull()
            Me(Me.tableReportVat.เลขประจำตัวColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสาขาNull() As Boolean
            Return Me.IsNull(Me.tableReportVat.สาขาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสาขาNull()
            Me(Me.tableReportVat.สาขาColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportShiftRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportShift As ReportShiftDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportShift = CType(Me.Table,ReportShiftDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'วันที่' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'ลำดับ' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'เลขที่' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เบอร์ห้อง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.เบอร์ห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'เบอร์ห้อง' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.เบอร์ห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลูกค้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.ลูกค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'ลูกค้า' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.ลูกค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เข้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'เข้า' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'ออก' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลูกหนี้() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.ลูกหนี้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'ลูกหนี้' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.ลูกหนี้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property มัดจำ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.มัดจำColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'มัดจำ' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.มัดจำColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เงินสด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportShift.เงินสดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error in column 'เงินสด' in table 'ReportShift'.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportShift.เงินสดColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
