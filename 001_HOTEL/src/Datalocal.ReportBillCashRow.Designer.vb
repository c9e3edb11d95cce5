Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet

    Partial Public Class ReportBillCashRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.วันที่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.เลขที่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ส่งของที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ส่งของที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ส่งของที่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ชื่อColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ที่อยู่Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ลำดับColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รายการ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.รายการColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.รายการColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property จำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.จำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.จำนวนColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ชื่อหน่วย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ชื่อหน่วยColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ชื่อหน่วยColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property หน่วยละ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.หน่วยละColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.หน่วยละColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property จำนวนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.จำนวนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.จำนวนเงินColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคารวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ราคารวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ราคารวมColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ภาษีเปอร์เซ้น() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ภาษีเปอร์เซ้นColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ภาษีเปอร์เซ้นColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ภาษีราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ภาษีราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ภาษีราคาColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคารวมภาษี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ราคารวมภาษีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ราคารวมภาษีColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ผู้ออกบิล() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ผู้ออกบิลColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ผู้ออกบิลColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ผู้ส่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ผู้ส่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ผู้ส่งColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคาtext() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ราคาtextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ราคาtextColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property barcode() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.barcodeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.barcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ส่วนลดรายการ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ส่วนลดรายการColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ส่วนลดรายการColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ส่วนลดรวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.ส่วนลดรวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.ส่วนลดรวมColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property หัวบิล() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.หัวบิลColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.หัวบิลColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property หมายเหตุ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBillCash.หมายเหตุColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Error value could not be cast to specific type.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBillCash.หมายเหตุColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.กรุ๊ปColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReportBillCash.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.วันที่Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setวันที่Null()
            Me(Me.tableReportBillCash.วันที่Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.เลขที่Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportBillCash.เลขที่Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isส่งของที่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ส่งของที่Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setส่งของที่Null()
            Me(Me.tableReportBillCash.ส่งของที่Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ชื่อColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setชื่อNull()
            Me(Me.tableReportBillCash.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ที่อยู่Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setที่อยู่Null()
            Me(Me.tableReportBillCash.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ลำดับColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetลำดับNull()
            Me(Me.tableReportBillCash.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsรายการNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.รายการColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetรายการNull()
            Me(Me.tableReportBillCash.รายการColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.จำนวนColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetจำนวนNull()
            Me(Me.tableReportBillCash.จำนวนColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isชื่อหน่วยNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.ชื่อหน่วยColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setชื่อหน่วยNull()
            Me(Me.tableReportBillCash.ชื่อหน่วยColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isหน่วยละNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.หน่วยละColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setหน่วยละNull()
            Me(Me.tableReportBillCash.หน่วยละColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsจำนวนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportBillCash.จำนวนเงินColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetจำนวนเงินNull()
            Me(Me.tableReportBillCash.จำนวนเงินColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
