Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBookingINVRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_NIGHT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_NIGHTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_NIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_PAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_PAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_PAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_PAX_CHILD() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_PAX_CHILDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_PAX_CHILDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_PAYMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_PAYMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_PAYMENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_DUEDATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_DUEDATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_DUEDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_NOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_NOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_NOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INV_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.INV_NOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.INV_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pay() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.payColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.payColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property balance() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.balanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.balanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_stay() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBookingINV.inv_stayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(""&Global.Microsoft.VisualBasic.ChrW(3595)&Global.Microsoft.VisualBasic.ChrW(3605)&Global.Microsoft.VisualBasic.ChrW(3619)&Global.Microsoft.VisualBasic.ChrW(3636)&Global.Microsoft.VisualBasic.ChrW(3591) &"  Datalocal.ReportBookingINV table has been changed. Please rerun the T"& _ 
                            "ypedDataSetGenerator.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBookingINV.inv_stayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBookingNONull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.BookingNOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBookingNONull()
            Me(Me.tableReportBookingINV.BookingNOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBooking_NAMENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.Booking_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBooking_NAMENull()
            Me(Me.tableReportBookingINV.Booking_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCINNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.CINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCINNull()
            Me(Me.tableReportBookingINV.CINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOUTNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.COUTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOUTNull()
            Me(Me.tableReportBookingINV.COUTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNIGHTNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.NIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNIGHTNull()
            Me(Me.tableReportBookingINV.NIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_TYPENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.ROOM_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_TYPENull()
            Me(Me.tableReportBookingINV.ROOM_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_RATENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.ROOM_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_RATENull()
            Me(Me.tableReportBookingINV.ROOM_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_NUMNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.ROOM_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_NUMNull()
            Me(Me.tableReportBookingINV.ROOM_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_NIGHTNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.ROOM_NIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_NIGHTNull()
            Me(Me.tableReportBookingINV.ROOM_NIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_TOTALNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.ROOM_TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_TOTALNull()
            Me(Me.tableReportBookingINV.ROOM_TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOTENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.NOTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOTENull()
            Me(Me.tableReportBookingINV.NOTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONFIRM_BYNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.CONFIRM_BYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONFIRM_BYNull()
            Me(Me.tableReportBookingINV.CONFIRM_BYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBOOKING_DATENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.BOOKING_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBOOKING_DATENull()
            Me(Me.tableReportBookingINV.BOOKING_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatainNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.DatainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatainNull()
            Me(Me.tableReportBookingINV.DatainColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataoutNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.DataoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataoutNull()
            Me(Me.tableReportBookingINV.DataoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstotalNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.totalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettotalNull()
            Me(Me.tableReportBookingINV.totalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_DATENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_DATENull()
            Me(Me.tableReportBookingINV.INV_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_BYNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_BYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_BYNull()
            Me(Me.tableReportBookingINV.INV_BYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_TITLENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_TITLENull()
            Me(Me.tableReportBookingINV.INV_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_NAMENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_NAMENull()
            Me(Me.tableReportBookingINV.INV_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_COMPANYNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_COMPANYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_COMPANYNull()
            Me(Me.tableReportBookingINV.INV_COMPANYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_ADDRESSNull()
            Me(Me.tableReportBookingINV.INV_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_TELNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_TELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_TELNull()
            Me(Me.tableReportBookingINV.INV_TELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_NIGHTNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_NIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_NIGHTNull()
            Me(Me.tableReportBookingINV.INV_NIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_PAXNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_PAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_PAXNull()
            Me(Me.tableReportBookingINV.INV_PAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_PAX_CHILDNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_PAX_CHILDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_PAX_CHILDNull()
            Me(Me.tableReportBookingINV.INV_PAX_CHILDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_PAYMENTNull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_PAYMENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_PAYMENTNull()
            Me(Me.tableReportBookingINV.INV_PAYMENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_DUEDATENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_DUEDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_DUEDATENull()
            Me(Me.tableReportBookingINV.INV_DUEDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_NOTENull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_NOTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_NOTENull()
            Me(Me.tableReportBookingINV.INV_NOTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINV_NONull() As Boolean
            Return Me.IsNull(Me.tableReportBookingINV.INV_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINV_NONull()
            Me(Me.tableReportBookingINV.INV_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
