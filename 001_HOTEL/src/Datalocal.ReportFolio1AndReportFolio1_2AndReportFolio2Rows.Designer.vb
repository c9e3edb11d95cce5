Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportFolio1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setวันที่เข้าNull()
            Me(Me.tableReportFolio1.วันที่เข้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isวันที่ออกNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.วันที่ออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setวันที่ออกNull()
            Me(Me.tableReportFolio1.วันที่ออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนวันNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.จำนวนวันColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนวันNull()
            Me(Me.tableReportFolio1.จำนวนวันColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isอัตราค่าเช่าNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.อัตราค่าเช่าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setอัตราค่าเช่าNull()
            Me(Me.tableReportFolio1.อัตราค่าเช่าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.จำนวนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนเงินNull()
            Me(Me.tableReportFolio1.จำนวนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isรวมเงินทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.รวมเงินทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setรวมเงินทั้งหมดNull()
            Me(Me.tableReportFolio1.รวมเงินทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsเลขinNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.เลขinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetเลขinNull()
            Me(Me.tableReportFolio1.เลขinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsภาษีPERNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.ภาษีPERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetภาษีPERNull()
            Me(Me.tableReportFolio1.ภาษีPERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsราคาภาษีNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.ราคาภาษีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetราคาภาษีNull()
            Me(Me.tableReportFolio1.ราคาภาษีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isราคาก่อนvatNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.ราคาก่อนvatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setราคาก่อนvatNull()
            Me(Me.tableReportFolio1.ราคาก่อนvatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsตัวอักษรNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1.ตัวอักษรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetตัวอักษรNull()
            Me(Me.tableReportFolio1.ตัวอักษรColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportFolio1_2Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportFolio1_2 As ReportFolio1_2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportFolio1_2 = CType(Me.Table,ReportFolio1_2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สินค้า() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1_2.สินค้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน สินค้า คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio1_2.สินค้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวน() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1_2.จำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน จำนวน คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio1_2.จำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1_2.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคา คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio1_2.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio1_2.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคารวม คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio1_2.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isสินค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1_2.สินค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setสินค้าNull()
            Me(Me.tableReportFolio1_2.สินค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1_2.จำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนNull()
            Me(Me.tableReportFolio1_2.จำนวนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1_2.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetราคาNull()
            Me(Me.tableReportFolio1_2.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportFolio1_2.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportFolio1_2.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportFolio2Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportFolio2 As ReportFolio2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportFolio2 = CType(Me.Table,ReportFolio2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัว1() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.หัว1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน หัว1 คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.หัว1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัว2() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.หัว2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน หัว2 คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.หัว2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัว3() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.หัว3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน หัว3 คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.หัว3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับที่() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ลำดับที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ลำดับที่ คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ลำดับที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขห้อง() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.เลขห้องColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน เลขห้อง คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.เลขห้องColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ชื่อ คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เข้า() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.เข้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน เข้า คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.เข้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ออก() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ออก คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property คืน() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.คืนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน คืน คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.คืนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคา คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวม() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคารวม คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ราคารวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคารวมทั้งหมด() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ราคารวมทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคารวมทั้งหมด คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ราคารวมทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขin() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.เลขinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน เลขin คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.เลขinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ภาษีPER() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ภาษีPERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ภาษีPER คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ภาษีPERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาภาษี() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReportFolio2.ราคาภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถรับค่าใน ราคาภาษี คอลัมน์เนื่องจากค่าเป็น DBNull", e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReportFolio2.ราคาภาษีColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
