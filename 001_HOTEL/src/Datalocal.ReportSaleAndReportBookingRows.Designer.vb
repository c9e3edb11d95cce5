Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportSaleRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรหัสNull()
            Me(Me.tableReportSale.รหัสColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableReportSale.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumNull()
            Me(Me.tableReportSale.numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาNull()
            Me(Me.tableReportSale.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคารวมNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ราคารวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคารวมNull()
            Me(Me.tableReportSale.ราคารวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.รวมจำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมจำนวนNull()
            Me(Me.tableReportSale.รวมจำนวนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมราคาทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.รวมราคาทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมราคาทั้งหมดNull()
            Me(Me.tableReportSale.รวมราคาทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหัวNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.หัวColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหัวNull()
            Me(Me.tableReportSale.หัวColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อลูกค้าNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ชื่อลูกค้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อลูกค้าNull()
            Me(Me.tableReportSale.ชื่อลูกค้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาทุนNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ราคาทุนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาทุนNull()
            Me(Me.tableReportSale.ราคาทุนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาทุนคูณNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.ราคาทุนคูณColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาทุนคูณNull()
            Me(Me.tableReportSale.ราคาทุนคูณColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsกำไรNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.กำไรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetกำไรNull()
            Me(Me.tableReportSale.กำไรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมทุนNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.รวมทุนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมทุนNull()
            Me(Me.tableReportSale.รวมทุนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมกำไรNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.รวมกำไรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมกำไรNull()
            Me(Me.tableReportSale.รวมกำไรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่บิลNull() As Boolean
            Return Me.IsNull(Me.tableReportSale.เลขที่บิลColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่บิลNull()
            Me(Me.tableReportSale.เลขที่บิลColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportBookingRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportBooking As ReportBookingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportBooking = CType(Me.Table,ReportBookingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BookingNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.BookingNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3ND"& _ 
                            "VYThAng6O7oUr+L5XgoMAqVrLF8Ge/+EgEjJkU2Q4+0soqM0m1nxrcH1UHmit0Fl2GTWzFr+kfNKU"& _ 
                            "yqgrhwIyDz1zC8mpzHxQfu5", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.BookingNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Booking_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.Booking_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NC"& _ 
                            "Z1///JV6LSB/NIQz4UX5mBWezG61M9F9fYr0EEnDpjWUfbNW80uYh/b/u+uDvcASag==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.Booking_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.CINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NJ"& _ 
                            "/Cg/PFELAtlSa5gIqQN0rscN++5/A=", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.CINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COUT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.COUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NE"& _ 
                            "b0QafkAMkmcpX33ePW2teKooOj0zg==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.COUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NIGHT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.NIGHTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Ni"& _ 
                            "XCy0q9jwHhPVUkcu9GROHQnvXYFA==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.NIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.ROOM_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3OA"& _ 
                            "bgEOBAmqwczEYy+o8ibq+pCxIuZG9ZeP3qZ+MH06aVWs4OD0nKBA==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.ROOM_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_RATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.ROOM_RATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Mh"& _ 
                            "ZSmiaLF83460LIHztwEDDQ==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.ROOM_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_NUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.ROOM_NUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Lg"& _ 
                            "jMcdvLASpB7RIUhu8OSKS3WlNIkTW112W2YDMmYOg=", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.ROOM_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_NIGHT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.ROOM_NIGHTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Mg"& _ 
                            "QEl+YqDXZfHGBidrpg2FYA==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.ROOM_NIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROOM_TOTAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.ROOM_TOTALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3MY"& _ 
                            "S4FBTMzhWKLPnYIsy6/det", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.ROOM_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.NOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NJ"& _ 
                            "ApBoAmxgjYm3X7lrlSMfJg=", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.NOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONFIRM_BY() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.CONFIRM_BYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NN"& _ 
                            "vXpaDAq2nz7fUtwzTu1Olg9vDLyQ==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.CONFIRM_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BOOKING_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.BOOKING_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Mj"& _ 
                            "YeGptwz20OpnqJ5v7ie/4g7N7x4fEs6La9ts9h1sIjREtfFrW8kBw==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.BOOKING_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Datain() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.DatainColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3NJ"& _ 
                            "wPXJWt6MK/tsdGfL7IsH7jKvk3JA==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.DatainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataout() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.DataoutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3Ni"& _ 
                            "ZU/y2b7E7BfO7QTGSUbwMquvs7RA==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.DataoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportBooking.totalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("zgiztvHHTtiEmMK0Bcis/hjzZP41s8Ua6bxcyqDAWQmChiIRWx3Qn2+J7p777b3MM"& _ 
                            "Hl5Cwn1jCxYR5jrJC4rCugmdZ5xQ==", e)
                End Try
            End Get
            Set
                Me(Me.tableReportBooking.totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBookingNONull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.BookingNOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBookingNONull()
            Me(Me.tableReportBooking.BookingNOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBooking_NAMENull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.Booking_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBooking_NAMENull()
            Me(Me.tableReportBooking.Booking_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCINNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.CINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCINNull()
            Me(Me.tableReportBooking.CINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOUTNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.COUTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOUTNull()
            Me(Me.tableReportBooking.COUTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNIGHTNull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.NIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNIGHTNull()
            Me(Me.tableReportBooking.NIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_TYPENull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.ROOM_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROOM_TYPENull()
            Me(Me.tableReportBooking.ROOM_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROOM_RATENull() As Boolean
            Return Me.IsNull(Me.tableReportBooking.ROOM_RATEColumn)
        End Function
        
    End Class
    
End Class
