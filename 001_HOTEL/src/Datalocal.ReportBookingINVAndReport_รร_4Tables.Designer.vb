Option Strict Off
Option Explicit On

Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportBookingINVDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportBookingINVDataTable()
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
            Me.columnINV_DATE = MyBase.Columns(HiddenString.GetString(9622))
            Me.columnINV_BY = MyBase.Columns(HiddenString.GetString(9642))
            Me.columnINV_TITLE = MyBase.Columns(HiddenString.GetString(9658))
            Me.columnINV_NAME = MyBase.Columns(HiddenString.GetString(9680))
            Me.columnINV_COMPANY = MyBase.Columns(HiddenString.GetString(9700))
            Me.columnINV_ADDRESS = MyBase.Columns(HiddenString.GetString(9726))
            Me.columnINV_TEL = MyBase.Columns(HiddenString.GetString(9752))
            Me.columnINV_NIGHT = MyBase.Columns(HiddenString.GetString(9770))
            Me.columnINV_PAX = MyBase.Columns(HiddenString.GetString(9792))
            Me.columnINV_PAX_CHILD = MyBase.Columns(HiddenString.GetString(9810))
            Me.columnINV_PAYMENT = MyBase.Columns(HiddenString.GetString(9840))
            Me.columnINV_DUEDATE = MyBase.Columns(HiddenString.GetString(9866))
            Me.columnINV_NOTE = MyBase.Columns(HiddenString.GetString(9892))
            Me.columnINV_NO = MyBase.Columns(HiddenString.GetString(9912))
            Me.columnpay = MyBase.Columns(HiddenString.GetString(9928))
            Me.columnbalance = MyBase.Columns(HiddenString.GetString(9938))
            Me.columninv_stay = MyBase.Columns(HiddenString.GetString(9956))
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
            Me.columnINV_DATE = New Global.System.Data.DataColumn(HiddenString.GetString(9622), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_DATE)
            Me.columnINV_BY = New Global.System.Data.DataColumn(HiddenString.GetString(9642), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_BY)
            Me.columnINV_TITLE = New Global.System.Data.DataColumn(HiddenString.GetString(9658), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_TITLE)
            Me.columnINV_NAME = New Global.System.Data.DataColumn(HiddenString.GetString(9680), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_NAME)
            Me.columnINV_COMPANY = New Global.System.Data.DataColumn(HiddenString.GetString(9700), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_COMPANY)
            Me.columnINV_ADDRESS = New Global.System.Data.DataColumn(HiddenString.GetString(9726), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_ADDRESS)
            Me.columnINV_TEL = New Global.System.Data.DataColumn(HiddenString.GetString(9752), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_TEL)
            Me.columnINV_NIGHT = New Global.System.Data.DataColumn(HiddenString.GetString(9770), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_NIGHT)
            Me.columnINV_PAX = New Global.System.Data.DataColumn(HiddenString.GetString(9792), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_PAX)
            Me.columnINV_PAX_CHILD = New Global.System.Data.DataColumn(HiddenString.GetString(9810), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_PAX_CHILD)
            Me.columnINV_PAYMENT = New Global.System.Data.DataColumn(HiddenString.GetString(9840), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_PAYMENT)
            Me.columnINV_DUEDATE = New Global.System.Data.DataColumn(HiddenString.GetString(9866), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_DUEDATE)
            Me.columnINV_NOTE = New Global.System.Data.DataColumn(HiddenString.GetString(9892), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_NOTE)
            Me.columnINV_NO = New Global.System.Data.DataColumn(HiddenString.GetString(9912), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_NO)
            Me.columnpay = New Global.System.Data.DataColumn(HiddenString.GetString(9928), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpay)
            Me.columnbalance = New Global.System.Data.DataColumn(HiddenString.GetString(9938), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbalance)
            Me.columninv_stay = New Global.System.Data.DataColumn(HiddenString.GetString(9956), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_stay)
            Me.columnNIGHT.Caption = HiddenString.GetString(9548)
            Me.columnROOM_TYPE.Caption = HiddenString.GetString(9548)
            Me.columnROOM_RATE.Caption = HiddenString.GetString(9548)
            Me.columnROOM_NUM.Caption = HiddenString.GetString(9548)
            Me.columnROOM_NIGHT.Caption = HiddenString.GetString(9548)
            Me.columnROOM_TOTAL.Caption = HiddenString.GetString(9548)
            Me.columnNOTE.Caption = HiddenString.GetString(9548)
            Me.columnCONFIRM_BY.Caption = HiddenString.GetString(9548)
            Me.columnINV_DATE.Caption = HiddenString.GetString(6460)
            Me.columnINV_BY.Caption = HiddenString.GetString(6460)
            Me.columnINV_TITLE.Caption = HiddenString.GetString(6460)
            Me.columnINV_NAME.Caption = HiddenString.GetString(6460)
            Me.columnINV_COMPANY.Caption = HiddenString.GetString(6460)
            Me.columnINV_ADDRESS.Caption = HiddenString.GetString(6460)
            Me.columnINV_TEL.Caption = HiddenString.GetString(6460)
            Me.columnINV_NIGHT.Caption = HiddenString.GetString(6460)
            Me.columnINV_PAX.Caption = HiddenString.GetString(6460)
            Me.columnINV_PAX_CHILD.Caption = HiddenString.GetString(6460)
            Me.columnINV_PAYMENT.Caption = HiddenString.GetString(6460)
            Me.columnINV_DUEDATE.Caption = HiddenString.GetString(6460)
            Me.columnINV_NO.Caption = HiddenString.GetString(6460)
            Me.columnpay.Caption = HiddenString.GetString(6460)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportBookingINVRow() As ReportBookingINVRow
            Return CType(Me.NewRow,ReportBookingINVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportBookingINVRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportBookingINVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportBookingINVRowChanged(Me, New ReportBookingINVRowChangeEvent(CType(e.Row,ReportBookingINVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportBookingINVRowChanging(Me, New ReportBookingINVRowChangeEvent(CType(e.Row,ReportBookingINVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportBookingINVRowDeleted(Me, New ReportBookingINVRowChangeEvent(CType(e.Row,ReportBookingINVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportBookingINVRowDeleting(Me, New ReportBookingINVRowChangeEvent(CType(e.Row,ReportBookingINVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportBookingINVRow(ByVal row As ReportBookingINVRow)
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
            attribute2.FixedValue = HiddenString.GetString(9976)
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Report_รร_4DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnชื่อรร As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnวันที่เข้าพัก As Global.System.Data.DataColumn
        
        Private columnห้องพักเลขที่ As Global.System.Data.DataColumn
        
        Private columnชื่อสกุล As Global.System.Data.DataColumn
        
        Private columnสัญชาติ As Global.System.Data.DataColumn
        
        Private columnเลขประจำตัว As Global.System.Data.DataColumn
        
        Private columnที่อยู่ As Global.System.Data.DataColumn
        
        Private columnอาชีพ As Global.System.Data.DataColumn
        
        Private columnมาจาก As Global.System.Data.DataColumn
        
        Private columnจะไปที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ออก As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Public Event Report_รร_4RowChanging As Report_รร_4RowChangeEventHandler
        
        Public Event Report_รร_4RowChanged As Report_รร_4RowChangeEventHandler
        
        Public Event Report_รร_4RowDeleting As Report_รร_4RowChangeEventHandler
        
        Public Event Report_รร_4RowDeleted As Report_รร_4RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = HiddenString.GetString(4400)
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
        
    End Class
    
End Class
