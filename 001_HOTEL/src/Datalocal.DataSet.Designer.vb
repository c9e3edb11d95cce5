Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(HiddenString.GetString(3830))) Is Nothing) Then
                MyBase.Tables.Add(New ReportBillCashDataTable(ds.Tables(HiddenString.GetString(3830))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3862))) Is Nothing) Then
                MyBase.Tables.Add(New Bill_HDataTable(ds.Tables(HiddenString.GetString(3862))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3878))) Is Nothing) Then
                MyBase.Tables.Add(New ReportRegDataTable(ds.Tables(HiddenString.GetString(3878))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3900))) Is Nothing) Then
                MyBase.Tables.Add(New ReportDepDataTable(ds.Tables(HiddenString.GetString(3900))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3922))) Is Nothing) Then
                MyBase.Tables.Add(New ConfigDataTable(ds.Tables(HiddenString.GetString(3922))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3938))) Is Nothing) Then
                MyBase.Tables.Add(New ReportPicDataTable(ds.Tables(HiddenString.GetString(3938))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3960))) Is Nothing) Then
                MyBase.Tables.Add(New ReportDaysDataTable(ds.Tables(HiddenString.GetString(3960))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(3984))) Is Nothing) Then
                MyBase.Tables.Add(New ReportCustINDataTable(ds.Tables(HiddenString.GetString(3984))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4012))) Is Nothing) Then
                MyBase.Tables.Add(New ReportVatDataTable(ds.Tables(HiddenString.GetString(4012))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4034))) Is Nothing) Then
                MyBase.Tables.Add(New ReportShiftDataTable(ds.Tables(HiddenString.GetString(4034))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4060))) Is Nothing) Then
                MyBase.Tables.Add(New ReportCuponDataTable(ds.Tables(HiddenString.GetString(4060))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4086))) Is Nothing) Then
                MyBase.Tables.Add(New TableShiftCashDataTable(ds.Tables(HiddenString.GetString(4086))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4118))) Is Nothing) Then
                MyBase.Tables.Add(New ReportBillCreditDataTable(ds.Tables(HiddenString.GetString(4118))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4154))) Is Nothing) Then
                MyBase.Tables.Add(New Report_Room_allDataTable(ds.Tables(HiddenString.GetString(4154))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4188))) Is Nothing) Then
                MyBase.Tables.Add(New Report_Debt_INVDataTable(ds.Tables(HiddenString.GetString(4188))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4222))) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio1DataTable(ds.Tables(HiddenString.GetString(4222))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4250))) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio1_2DataTable(ds.Tables(HiddenString.GetString(4250))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4282))) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio2DataTable(ds.Tables(HiddenString.GetString(4282))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4310))) Is Nothing) Then
                MyBase.Tables.Add(New ReportSaleDataTable(ds.Tables(HiddenString.GetString(4310))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4334))) Is Nothing) Then
                MyBase.Tables.Add(New ReportBookingDataTable(ds.Tables(HiddenString.GetString(4334))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4364))) Is Nothing) Then
                MyBase.Tables.Add(New ReportBookingINVDataTable(ds.Tables(HiddenString.GetString(4364))))
            End If
            If (Not (ds.Tables(HiddenString.GetString(4400))) Is Nothing) Then
                MyBase.Tables.Add(New Report_รร_4DataTable(ds.Tables(HiddenString.GetString(4400))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableReportBillCash = CType(MyBase.Tables(HiddenString.GetString(3830)),ReportBillCashDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportBillCash) Is Nothing) Then
                Me.tableReportBillCash.InitVars
            End If
        End If
        Me.tableBill_H = CType(MyBase.Tables(HiddenString.GetString(3862)),Bill_HDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBill_H) Is Nothing) Then
                Me.tableBill_H.InitVars
            End If
        End If
        Me.tableReportReg = CType(MyBase.Tables(HiddenString.GetString(3878)),ReportRegDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportReg) Is Nothing) Then
                Me.tableReportReg.InitVars
            End If
        End If
        Me.tableReportDep = CType(MyBase.Tables(HiddenString.GetString(3900)),ReportDepDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportDep) Is Nothing) Then
                Me.tableReportDep.InitVars
            End If
        End If
        Me.tableConfig = CType(MyBase.Tables(HiddenString.GetString(3922)),ConfigDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfig) Is Nothing) Then
                Me.tableConfig.InitVars
            End If
        End If
        Me.tableReportPic = CType(MyBase.Tables(HiddenString.GetString(3938)),ReportPicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportPic) Is Nothing) Then
                Me.tableReportPic.InitVars
            End If
        End If
        Me.tableReportDays = CType(MyBase.Tables(HiddenString.GetString(3960)),ReportDaysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportDays) Is Nothing) Then
                Me.tableReportDays.InitVars
            End If
        End If
        Me.tableReportCustIN = CType(MyBase.Tables(HiddenString.GetString(3984)),ReportCustINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportCustIN) Is Nothing) Then
                Me.tableReportCustIN.InitVars
            End If
        End If
        Me.tableReportVat = CType(MyBase.Tables(HiddenString.GetString(4012)),ReportVatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportVat) Is Nothing) Then
                Me.tableReportVat.InitVars
            End If
        End If
        Me.tableReportShift = CType(MyBase.Tables(HiddenString.GetString(4034)),ReportShiftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportShift) Is Nothing) Then
                Me.tableReportShift.InitVars
            End If
        End If
        Me.tableReportCupon = CType(MyBase.Tables(HiddenString.GetString(4060)),ReportCuponDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportCupon) Is Nothing) Then
                Me.tableReportCupon.InitVars
            End If
        End If
        Me.tableTableShiftCash = CType(MyBase.Tables(HiddenString.GetString(4086)),TableShiftCashDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableShiftCash) Is Nothing) Then
                Me.tableTableShiftCash.InitVars
            End If
        End If
        Me.tableReportBillCredit = CType(MyBase.Tables(HiddenString.GetString(4118)),ReportBillCreditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportBillCredit) Is Nothing) Then
                Me.tableReportBillCredit.InitVars
            End If
        End If
        Me.tableReport_Room_all = CType(MyBase.Tables(HiddenString.GetString(4154)),Report_Room_allDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReport_Room_all) Is Nothing) Then
                Me.tableReport_Room_all.InitVars
            End If
        End If
        Me.tableReport_Debt_INV = CType(MyBase.Tables(HiddenString.GetString(4188)),Report_Debt_INVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReport_Debt_INV) Is Nothing) Then
                Me.tableReport_Debt_INV.InitVars
            End If
        End If
        Me.tableReportFolio1 = CType(MyBase.Tables(HiddenString.GetString(4222)),ReportFolio1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportFolio1) Is Nothing) Then
                Me.tableReportFolio1.InitVars
            End If
        End If
        Me.tableReportFolio1_2 = CType(MyBase.Tables(HiddenString.GetString(4250)),ReportFolio1_2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportFolio1_2) Is Nothing) Then
                Me.tableReportFolio1_2.InitVars
            End If
        End If
        Me.tableReportFolio2 = CType(MyBase.Tables(HiddenString.GetString(4282)),ReportFolio2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportFolio2) Is Nothing) Then
                Me.tableReportFolio2.InitVars
            End If
        End If
        Me.tableReportSale = CType(MyBase.Tables(HiddenString.GetString(4310)),ReportSaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportSale) Is Nothing) Then
                Me.tableReportSale.InitVars
            End If
        End If
        Me.tableReportBooking = CType(MyBase.Tables(HiddenString.GetString(4334)),ReportBookingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportBooking) Is Nothing) Then
                Me.tableReportBooking.InitVars
            End If
        End If
        Me.tableReportBookingINV = CType(MyBase.Tables(HiddenString.GetString(4364)),ReportBookingINVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportBookingINV) Is Nothing) Then
                Me.tableReportBookingINV.InitVars
            End If
        End If
        Me.tableReport_รร_4 = CType(MyBase.Tables(HiddenString.GetString(4400)),Report_รร_4DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReport_รร_4) Is Nothing) Then
                Me.tableReport_รร_4.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = HiddenString.GetString(4426)
        Me.Prefix = ""
        Me.Namespace = HiddenString.GetString(4448)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableReportBillCash = New ReportBillCashDataTable()
        MyBase.Tables.Add(Me.tableReportBillCash)
        Me.tableBill_H = New Bill_HDataTable()
        MyBase.Tables.Add(Me.tableBill_H)
        Me.tableReportReg = New ReportRegDataTable()
        MyBase.Tables.Add(Me.tableReportReg)
        Me.tableReportDep = New ReportDepDataTable()
        MyBase.Tables.Add(Me.tableReportDep)
        Me.tableConfig = New ConfigDataTable()
        MyBase.Tables.Add(Me.tableConfig)
        Me.tableReportPic = New ReportPicDataTable()
        MyBase.Tables.Add(Me.tableReportPic)
        Me.tableReportDays = New ReportDaysDataTable()
        MyBase.Tables.Add(Me.tableReportDays)
        Me.tableReportCustIN = New ReportCustINDataTable()
        MyBase.Tables.Add(Me.tableReportCustIN)
        Me.tableReportVat = New ReportVatDataTable()
        MyBase.Tables.Add(Me.tableReportVat)
        Me.tableReportShift = New ReportShiftDataTable()
        MyBase.Tables.Add(Me.tableReportShift)
        Me.tableReportCupon = New ReportCuponDataTable()
        MyBase.Tables.Add(Me.tableReportCupon)
        Me.tableTableShiftCash = New TableShiftCashDataTable()
        MyBase.Tables.Add(Me.tableTableShiftCash)
        Me.tableReportBillCredit = New ReportBillCreditDataTable()
        MyBase.Tables.Add(Me.tableReportBillCredit)
        Me.tableReport_Room_all = New Report_Room_allDataTable()
        MyBase.Tables.Add(Me.tableReport_Room_all)
        Me.tableReport_Debt_INV = New Report_Debt_INVDataTable()
        MyBase.Tables.Add(Me.tableReport_Debt_INV)
        Me.tableReportFolio1 = New ReportFolio1DataTable()
        MyBase.Tables.Add(Me.tableReportFolio1)
        Me.tableReportFolio1_2 = New ReportFolio1_2DataTable()
        MyBase.Tables.Add(Me.tableReportFolio1_2)
        Me.tableReportFolio2 = New ReportFolio2DataTable()
        MyBase.Tables.Add(Me.tableReportFolio2)
        Me.tableReportSale = New ReportSaleDataTable()
        MyBase.Tables.Add(Me.tableReportSale)
        Me.tableReportBooking = New ReportBookingDataTable()
        MyBase.Tables.Add(Me.tableReportBooking)
        Me.tableReportBookingINV = New ReportBookingINVDataTable()
        MyBase.Tables.Add(Me.tableReportBookingINV)
        Me.tableReport_รร_4 = New Report_รร_4DataTable()
        MyBase.Tables.Add(Me.tableReport_รร_4)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportBillCash() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBill_H() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportReg() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportDep() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConfig() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportPic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportDays() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportCustIN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportVat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportShift() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportCupon() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTableShiftCash() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportBillCredit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReport_Room_all() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReport_Debt_INV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportFolio1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportFolio1_2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportFolio2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportSale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportBooking() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportBookingINV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReport_รร_4() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Datalocal = New Datalocal()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
