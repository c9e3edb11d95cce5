Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBookingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_RATENull()
            Me(Me.tableReportBooking.ROOM_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_NUMNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.ROOM_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_NUMNull()
            Me(Me.tableReportBooking.ROOM_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_NIGHTNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.ROOM_NIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_NIGHTNull()
            Me(Me.tableReportBooking.ROOM_NIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_TOTALNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.ROOM_TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_TOTALNull()
            Me(Me.tableReportBooking.ROOM_TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOTENull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.NOTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOTENull()
            Me(Me.tableReportBooking.NOTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONFIRM_BYNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.CONFIRM_BYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONFIRM_BYNull()
            Me(Me.tableReportBooking.CONFIRM_BYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBOOKING_DATENull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.BOOKING_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBOOKING_DATENull()
            Me(Me.tableReportBooking.BOOKING_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatainNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.DatainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatainNull()
            Me(Me.tableReportBooking.DatainColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataoutNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.DataoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataoutNull()
            Me(Me.tableReportBooking.DataoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstotalNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.totalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettotalNull()
            Me(Me.tableReportBooking.totalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportBookingINVRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportBookingINV As ReportBookingINVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportBookingINV = CType(Me.Table,ReportBookingINVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BookingNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.BookingNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingNO' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.BookingNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Booking_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.Booking_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Booking_NAME' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.Booking_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.CINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIN' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.CINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COUT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.COUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COUT' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.COUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NIGHT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.NIGHTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIGHT' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.NIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.ROOM_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROOM_TYPE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.ROOM_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_RATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.ROOM_RATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROOM_RATE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.ROOM_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_NUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.ROOM_NUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROOM_NUM' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.ROOM_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_NIGHT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.ROOM_NIGHTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROOM_NIGHT' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.ROOM_NIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_TOTAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.ROOM_TOTALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROOM_TOTAL' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.ROOM_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.NOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOTE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.NOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONFIRM_BY() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.CONFIRM_BYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONFIRM_BY' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.CONFIRM_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BOOKING_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.BOOKING_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BOOKING_DATE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.BOOKING_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Datain() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.DatainColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Datain' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.DatainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataout() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.DataoutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dataout' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.DataoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.totalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_DATE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_BY() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_BYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_BY' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_TITLE' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_NAME' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_COMPANY() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_COMPANYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_COMPANY' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_COMPANYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_ADDRESS' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INV_TEL' in table 'ReportBookingINV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_TELColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
