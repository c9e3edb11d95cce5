Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBookingDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportBookingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportBookingRowChanged(Me, New ReportBookingRowChangeEvent(CType(e.Row,ReportBookingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportBookingRowChanging(Me, New ReportBookingRowChangeEvent(CType(e.Row,ReportBookingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportBookingRowDeleted(Me, New ReportBookingRowChangeEvent(CType(e.Row,ReportBookingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportBookingRowDeleting(Me, New ReportBookingRowChangeEvent(CType(e.Row,ReportBookingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportBookingRow(ByVal row As ReportBookingRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Datalocal = New Datalocal
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReportBookingDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub ReportBookingDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.ROOM_NUMColumn.ColumnName) Then
            End If
            
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportBookingINVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBookingNO As Global.System.Data.DataColumn
        
        Private columnBooking_NAME As Global.System.Data.DataColumn
        
        Private columnCIN As Global.System.Data.DataColumn
        
        Private columnCOUT As Global.System.Data.DataColumn
        
        Private columnNIGHT As Global.System.Data.DataColumn
        
        Private columnROOM_TYPE As Global.System.Data.DataColumn
        
        Private columnROOM_RATE As Global.System.Data.DataColumn
        
        Private columnROOM_NUM As Global.System.Data.DataColumn
        
        Private columnROOM_NIGHT As Global.System.Data.DataColumn
        
        Private columnROOM_TOTAL As Global.System.Data.DataColumn
        
        Private columnNOTE As Global.System.Data.DataColumn
        
        Private columnCONFIRM_BY As Global.System.Data.DataColumn
        
        Private columnBOOKING_DATE As Global.System.Data.DataColumn
        
        Private columnDatain As Global.System.Data.DataColumn
        
        Private columnDataout As Global.System.Data.DataColumn
        
        Private columntotal As Global.System.Data.DataColumn
        
        Private columnINV_DATE As Global.System.Data.DataColumn
        
        Private columnINV_BY As Global.System.Data.DataColumn
        
        Private columnINV_TITLE As Global.System.Data.DataColumn
        
        Private columnINV_NAME As Global.System.Data.DataColumn
        
        Private columnINV_COMPANY As Global.System.Data.DataColumn
        
        Private columnINV_ADDRESS As Global.System.Data.DataColumn
        
        Private columnINV_TEL As Global.System.Data.DataColumn
        
        Private columnINV_NIGHT As Global.System.Data.DataColumn
        
        Private columnINV_PAX As Global.System.Data.DataColumn
        
        Private columnINV_PAX_CHILD As Global.System.Data.DataColumn
        
        Private columnINV_PAYMENT As Global.System.Data.DataColumn
        
        Private columnINV_DUEDATE As Global.System.Data.DataColumn
        
        Private columnINV_NOTE As Global.System.Data.DataColumn
        
        Private columnINV_NO As Global.System.Data.DataColumn
        
        Private columnpay As Global.System.Data.DataColumn
        
        Private columnbalance As Global.System.Data.DataColumn
        
        Private columninv_stay As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportBookingINV"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BookingNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Booking_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBooking_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property COUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIGHT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ROOM_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOM_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ROOM_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOM_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ROOM_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOM_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ROOM_NIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOM_NIGHT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ROOM_TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOM_TOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CONFIRM_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONFIRM_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BOOKING_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOOKING_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DatainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_COMPANYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_COMPANY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_TEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_NIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_NIGHT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_PAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_PAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_PAX_CHILDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_PAX_CHILD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_PAYMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_PAYMENT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_DUEDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_DUEDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_NOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_NOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property INV_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINV_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property payColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property balanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property inv_stayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_stay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportBookingINVRow
            Get
                Return CType(Me.Rows(index),ReportBookingINVRow)
            End Get
        End Property
        
        Public Event ReportBookingINVRowChanging As ReportBookingINVRowChangeEventHandler
        
        Public Event ReportBookingINVRowChanged As ReportBookingINVRowChangeEventHandler
        
        Public Event ReportBookingINVRowDeleting As ReportBookingINVRowChangeEventHandler
        
        Public Event ReportBookingINVRowDeleted As ReportBookingINVRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportBookingINVRow(ByVal row As ReportBookingINVRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportBookingINVRow( _
                    ByVal BookingNO As String,  _
                    ByVal Booking_NAME As String,  _
                    ByVal CIN As String,  _
                    ByVal COUT As String,  _
                    ByVal NIGHT As String,  _
                    ByVal ROOM_TYPE As String,  _
                    ByVal ROOM_RATE As String,  _
                    ByVal ROOM_NUM As String,  _
                    ByVal ROOM_NIGHT As String,  _
                    ByVal ROOM_TOTAL As String,  _
                    ByVal NOTE As String,  _
                    ByVal CONFIRM_BY As String,  _
                    ByVal BOOKING_DATE As String,  _
                    ByVal Datain As String,  _
                    ByVal Dataout As String,  _
                    ByVal total As String,  _
                    ByVal INV_DATE As String,  _
                    ByVal INV_BY As String,  _
                    ByVal INV_TITLE As String,  _
                    ByVal INV_NAME As String,  _
                    ByVal INV_COMPANY As String,  _
                    ByVal INV_ADDRESS As String,  _
                    ByVal INV_TEL As String,  _
                    ByVal INV_NIGHT As String,  _
                    ByVal INV_PAX As String,  _
                    ByVal INV_PAX_CHILD As String,  _
                    ByVal INV_PAYMENT As String,  _
                    ByVal INV_DUEDATE As String,  _
                    ByVal INV_NOTE As String,  _
                    ByVal INV_NO As String,  _
                    ByVal pay As String,  _
                    ByVal balance As String,  _
                    ByVal inv_stay As String) As ReportBookingINVRow
            Dim rowReportBookingINVRow As ReportBookingINVRow = CType(Me.NewRow,ReportBookingINVRow)
            Dim columnValuesArray() As Object = New Object() {BookingNO, Booking_NAME, CIN, COUT, NIGHT, ROOM_TYPE, ROOM_RATE, ROOM_NUM, ROOM_NIGHT, ROOM_TOTAL, NOTE, CONFIRM_BY, BOOKING_DATE, Datain, Dataout, total, INV_DATE, INV_BY, INV_TITLE, INV_NAME, INV_COMPANY, INV_ADDRESS, INV_TEL, INV_NIGHT, INV_PAX, INV_PAX_CHILD, INV_PAYMENT, INV_DUEDATE, INV_NOTE, INV_NO, pay, balance, inv_stay}
            rowReportBookingINVRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportBookingINVRow)
            Return rowReportBookingINVRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportBookingINVDataTable = CType(MyBase.Clone,ReportBookingINVDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
    
End Class
