'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Datalocal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Private tableReportBillCash As ReportBillCashDataTable
    
    Private tableBill_H As Bill_HDataTable
    
    Private tableReportReg As ReportRegDataTable
    
    Private tableReportDep As ReportDepDataTable
    
    Private tableConfig As ConfigDataTable
    
    Private tableReportPic As ReportPicDataTable
    
    Private tableReportDays As ReportDaysDataTable
    
    Private tableReportCustIN As ReportCustINDataTable
    
    Private tableReportVat As ReportVatDataTable
    
    Private tableReportShift As ReportShiftDataTable
    
    Private tableReportCupon As ReportCuponDataTable
    
    Private tableTableShiftCash As TableShiftCashDataTable
    
    Private tableReportBillCredit As ReportBillCreditDataTable
    
    Private tableReport_Room_all As Report_Room_allDataTable
    
    Private tableReport_Debt_INV As Report_Debt_INVDataTable
    
    Private tableReportFolio1 As ReportFolio1DataTable
    
    Private tableReportFolio1_2 As ReportFolio1_2DataTable
    
    Private tableReportFolio2 As ReportFolio2DataTable
    
    Private tableReportSale As ReportSaleDataTable
    
    Private tableReportBooking As ReportBookingDataTable
    
    Private tableReportBookingINV As ReportBookingINVDataTable
    
    Private tableReport_รร_4 As Report_รร_4DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ReportBillCash")) Is Nothing) Then
                MyBase.Tables.Add(New ReportBillCashDataTable(ds.Tables("ReportBillCash")))
            End If
            If (Not (ds.Tables("Bill_H")) Is Nothing) Then
                MyBase.Tables.Add(New Bill_HDataTable(ds.Tables("Bill_H")))
            End If
            If (Not (ds.Tables("ReportReg")) Is Nothing) Then
                MyBase.Tables.Add(New ReportRegDataTable(ds.Tables("ReportReg")))
            End If
            If (Not (ds.Tables("ReportDep")) Is Nothing) Then
                MyBase.Tables.Add(New ReportDepDataTable(ds.Tables("ReportDep")))
            End If
            If (Not (ds.Tables("Config")) Is Nothing) Then
                MyBase.Tables.Add(New ConfigDataTable(ds.Tables("Config")))
            End If
            If (Not (ds.Tables("ReportPic")) Is Nothing) Then
                MyBase.Tables.Add(New ReportPicDataTable(ds.Tables("ReportPic")))
            End If
            If (Not (ds.Tables("ReportDays")) Is Nothing) Then
                MyBase.Tables.Add(New ReportDaysDataTable(ds.Tables("ReportDays")))
            End If
            If (Not (ds.Tables("ReportCustIN")) Is Nothing) Then
                MyBase.Tables.Add(New ReportCustINDataTable(ds.Tables("ReportCustIN")))
            End If
            If (Not (ds.Tables("ReportVat")) Is Nothing) Then
                MyBase.Tables.Add(New ReportVatDataTable(ds.Tables("ReportVat")))
            End If
            If (Not (ds.Tables("ReportShift")) Is Nothing) Then
                MyBase.Tables.Add(New ReportShiftDataTable(ds.Tables("ReportShift")))
            End If
            If (Not (ds.Tables("ReportCupon")) Is Nothing) Then
                MyBase.Tables.Add(New ReportCuponDataTable(ds.Tables("ReportCupon")))
            End If
            If (Not (ds.Tables("TableShiftCash")) Is Nothing) Then
                MyBase.Tables.Add(New TableShiftCashDataTable(ds.Tables("TableShiftCash")))
            End If
            If (Not (ds.Tables("ReportBillCredit")) Is Nothing) Then
                MyBase.Tables.Add(New ReportBillCreditDataTable(ds.Tables("ReportBillCredit")))
            End If
            If (Not (ds.Tables("Report_Room_all")) Is Nothing) Then
                MyBase.Tables.Add(New Report_Room_allDataTable(ds.Tables("Report_Room_all")))
            End If
            If (Not (ds.Tables("Report_Debt_INV")) Is Nothing) Then
                MyBase.Tables.Add(New Report_Debt_INVDataTable(ds.Tables("Report_Debt_INV")))
            End If
            If (Not (ds.Tables("ReportFolio1")) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio1DataTable(ds.Tables("ReportFolio1")))
            End If
            If (Not (ds.Tables("ReportFolio1_2")) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio1_2DataTable(ds.Tables("ReportFolio1_2")))
            End If
            If (Not (ds.Tables("ReportFolio2")) Is Nothing) Then
                MyBase.Tables.Add(New ReportFolio2DataTable(ds.Tables("ReportFolio2")))
            End If
            If (Not (ds.Tables("ReportSale")) Is Nothing) Then
                MyBase.Tables.Add(New ReportSaleDataTable(ds.Tables("ReportSale")))
            End If
            If (Not (ds.Tables("ReportBooking")) Is Nothing) Then
                MyBase.Tables.Add(New ReportBookingDataTable(ds.Tables("ReportBooking")))
            End If
            If (Not (ds.Tables("ReportBookingINV")) Is Nothing) Then
                MyBase.Tables.Add(New ReportBookingINVDataTable(ds.Tables("ReportBookingINV")))
            End If
            If (Not (ds.Tables("Report_รร_4")) Is Nothing) Then
                MyBase.Tables.Add(New Report_รร_4DataTable(ds.Tables("Report_รร_4")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportBillCash() As ReportBillCashDataTable
        Get
            Return Me.tableReportBillCash
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bill_H() As Bill_HDataTable
        Get
            Return Me.tableBill_H
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportReg() As ReportRegDataTable
        Get
            Return Me.tableReportReg
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportDep() As ReportDepDataTable
        Get
            Return Me.tableReportDep
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Config() As ConfigDataTable
        Get
            Return Me.tableConfig
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportPic() As ReportPicDataTable
        Get
            Return Me.tableReportPic
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportDays() As ReportDaysDataTable
        Get
            Return Me.tableReportDays
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportCustIN() As ReportCustINDataTable
        Get
            Return Me.tableReportCustIN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportVat() As ReportVatDataTable
        Get
            Return Me.tableReportVat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportShift() As ReportShiftDataTable
        Get
            Return Me.tableReportShift
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportCupon() As ReportCuponDataTable
        Get
            Return Me.tableReportCupon
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableShiftCash() As TableShiftCashDataTable
        Get
            Return Me.tableTableShiftCash
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportBillCredit() As ReportBillCreditDataTable
        Get
            Return Me.tableReportBillCredit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Report_Room_all() As Report_Room_allDataTable
        Get
            Return Me.tableReport_Room_all
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Report_Debt_INV() As Report_Debt_INVDataTable
        Get
            Return Me.tableReport_Debt_INV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportFolio1() As ReportFolio1DataTable
        Get
            Return Me.tableReportFolio1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportFolio1_2() As ReportFolio1_2DataTable
        Get
            Return Me.tableReportFolio1_2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportFolio2() As ReportFolio2DataTable
        Get
            Return Me.tableReportFolio2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportSale() As ReportSaleDataTable
        Get
            Return Me.tableReportSale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportBooking() As ReportBookingDataTable
        Get
            Return Me.tableReportBooking
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportBookingINV() As ReportBookingINVDataTable
        Get
            Return Me.tableReportBookingINV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Report_รร_4() As Report_รร_4DataTable
        Get
            Return Me.tableReport_รร_4
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Datalocal = CType(MyBase.Clone,Datalocal)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
End Class
