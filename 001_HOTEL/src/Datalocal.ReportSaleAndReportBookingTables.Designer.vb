Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportSaleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportSaleRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportSaleRowDeleting(Me, New ReportSaleRowChangeEvent(CType(e.Row,ReportSaleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportSaleRow(ByVal row As ReportSaleRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Datalocal = New Datalocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = HiddenString.GetString(4976)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = HiddenString.GetString(5044)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = HiddenString.GetString(5130)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = HiddenString.GetString(5152)
            attribute2.FixedValue = HiddenString.GetString(9196)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportBookingDataTable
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = HiddenString.GetString(4334)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportBookingRow
            Get
                Return CType(Me.Rows(index),ReportBookingRow)
            End Get
        End Property
        
        Public Event ReportBookingRowChanging As ReportBookingRowChangeEventHandler
        
        Public Event ReportBookingRowChanged As ReportBookingRowChangeEventHandler
        
        Public Event ReportBookingRowDeleting As ReportBookingRowChangeEventHandler
        
        Public Event ReportBookingRowDeleted As ReportBookingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportBookingRow(ByVal row As ReportBookingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportBookingRow(ByVal BookingNO As String, ByVal Booking_NAME As String, ByVal CIN As String, ByVal COUT As String, ByVal NIGHT As String, ByVal ROOM_TYPE As String, ByVal ROOM_RATE As String, ByVal ROOM_NUM As String, ByVal ROOM_NIGHT As String, ByVal ROOM_TOTAL As String, ByVal NOTE As String, ByVal CONFIRM_BY As String, ByVal BOOKING_DATE As String, ByVal Datain As String, ByVal Dataout As String, ByVal total As String) As ReportBookingRow
            Dim rowReportBookingRow As ReportBookingRow = CType(Me.NewRow,ReportBookingRow)
            Dim columnValuesArray() As Object = New Object() {BookingNO, Booking_NAME, CIN, COUT, NIGHT, ROOM_TYPE, ROOM_RATE, ROOM_NUM, ROOM_NIGHT, ROOM_TOTAL, NOTE, CONFIRM_BY, BOOKING_DATE, Datain, Dataout, total}
            rowReportBookingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportBookingRow)
            Return rowReportBookingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportBookingDataTable = CType(MyBase.Clone,ReportBookingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportBookingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBookingNO = MyBase.Columns(HiddenString.GetString(9238))
            Me.columnBooking_NAME = MyBase.Columns(HiddenString.GetString(9260))
            Me.columnCIN = MyBase.Columns(HiddenString.GetString(9288))
            Me.columnCOUT = MyBase.Columns(HiddenString.GetString(9298))
            Me.columnNIGHT = MyBase.Columns(HiddenString.GetString(9310))
            Me.columnROOM_TYPE = MyBase.Columns(HiddenString.GetString(9324))
            Me.columnROOM_RATE = MyBase.Columns(HiddenString.GetString(9346))
            Me.columnROOM_NUM = MyBase.Columns(HiddenString.GetString(9368))
            Me.columnROOM_NIGHT = MyBase.Columns(HiddenString.GetString(9388))
            Me.columnROOM_TOTAL = MyBase.Columns(HiddenString.GetString(9412))
            Me.columnNOTE = MyBase.Columns(HiddenString.GetString(9436))
            Me.columnCONFIRM_BY = MyBase.Columns(HiddenString.GetString(9448))
            Me.columnBOOKING_DATE = MyBase.Columns(HiddenString.GetString(9472))
            Me.columnDatain = MyBase.Columns(HiddenString.GetString(9500))
            Me.columnDataout = MyBase.Columns(HiddenString.GetString(9516))
            Me.columntotal = MyBase.Columns(HiddenString.GetString(9534))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBookingNO = New Global.System.Data.DataColumn(HiddenString.GetString(9238), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingNO)
            Me.columnBooking_NAME = New Global.System.Data.DataColumn(HiddenString.GetString(9260), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBooking_NAME)
            Me.columnCIN = New Global.System.Data.DataColumn(HiddenString.GetString(9288), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIN)
            Me.columnCOUT = New Global.System.Data.DataColumn(HiddenString.GetString(9298), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOUT)
            Me.columnNIGHT = New Global.System.Data.DataColumn(HiddenString.GetString(9310), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIGHT)
            Me.columnROOM_TYPE = New Global.System.Data.DataColumn(HiddenString.GetString(9324), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOM_TYPE)
            Me.columnROOM_RATE = New Global.System.Data.DataColumn(HiddenString.GetString(9346), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOM_RATE)
            Me.columnROOM_NUM = New Global.System.Data.DataColumn(HiddenString.GetString(9368), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOM_NUM)
            Me.columnROOM_NIGHT = New Global.System.Data.DataColumn(HiddenString.GetString(9388), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOM_NIGHT)
            Me.columnROOM_TOTAL = New Global.System.Data.DataColumn(HiddenString.GetString(9412), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOM_TOTAL)
            Me.columnNOTE = New Global.System.Data.DataColumn(HiddenString.GetString(9436), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTE)
            Me.columnCONFIRM_BY = New Global.System.Data.DataColumn(HiddenString.GetString(9448), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONFIRM_BY)
            Me.columnBOOKING_DATE = New Global.System.Data.DataColumn(HiddenString.GetString(9472), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOOKING_DATE)
            Me.columnDatain = New Global.System.Data.DataColumn(HiddenString.GetString(9500), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatain)
            Me.columnDataout = New Global.System.Data.DataColumn(HiddenString.GetString(9516), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataout)
            Me.columntotal = New Global.System.Data.DataColumn(HiddenString.GetString(9534), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnNIGHT.Caption = HiddenString.GetString(9548)
            Me.columnROOM_TYPE.Caption = HiddenString.GetString(9548)
            Me.columnROOM_RATE.Caption = HiddenString.GetString(9548)
            Me.columnROOM_NUM.Caption = HiddenString.GetString(9548)
            Me.columnROOM_NIGHT.Caption = HiddenString.GetString(9548)
            Me.columnROOM_TOTAL.Caption = HiddenString.GetString(9548)
            Me.columnNOTE.Caption = HiddenString.GetString(9548)
            Me.columnCONFIRM_BY.Caption = HiddenString.GetString(9548)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportBookingRow() As ReportBookingRow
            Return CType(Me.NewRow,ReportBookingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportBookingRow(builder)
        End Function
        
    End Class
    
End Class
