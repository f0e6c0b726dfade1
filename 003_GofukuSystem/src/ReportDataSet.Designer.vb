'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ReportDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Private tabletblSupplierSlip As tblSupplierSlipDataTable
    
    Private tabletblPaySlip As tblPaySlipDataTable
    
    Private tabletblStockFinish As tblStockFinishDataTable
    
    Private tabletblDayFinishSalesStock As tblDayFinishSalesStockDataTable
    
    Private tabletblDayFinishMoneyPay As tblDayFinishMoneyPayDataTable
    
    Private tabletblSalesSlip As tblSalesSlipDataTable
    
    Private tabletblSalesSlipList As tblSalesSlipListDataTable
    
    Private tabletblMoneySlip As tblMoneySlipDataTable
    
    Private tabletblLedger As tblLedgerDataTable
    
    Private tabletblPayControl As tblPayControlDataTable
    
    Private tabletblGage As tblGageDataTable
    
    Private tabletblDemand As tblDemandDataTable
    
    Private tabletblDmSheet As tblDmSheetDataTable
    
    Private tabletblTanaoroshi As tblTanaoroshiDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("tblSupplierSlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblSupplierSlipDataTable(ds.Tables("tblSupplierSlip")))
            End If
            If (Not (ds.Tables("tblPaySlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblPaySlipDataTable(ds.Tables("tblPaySlip")))
            End If
            If (Not (ds.Tables("tblStockFinish")) Is Nothing) Then
                MyBase.Tables.Add(New tblStockFinishDataTable(ds.Tables("tblStockFinish")))
            End If
            If (Not (ds.Tables("tblDayFinishSalesStock")) Is Nothing) Then
                MyBase.Tables.Add(New tblDayFinishSalesStockDataTable(ds.Tables("tblDayFinishSalesStock")))
            End If
            If (Not (ds.Tables("tblDayFinishMoneyPay")) Is Nothing) Then
                MyBase.Tables.Add(New tblDayFinishMoneyPayDataTable(ds.Tables("tblDayFinishMoneyPay")))
            End If
            If (Not (ds.Tables("tblSalesSlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblSalesSlipDataTable(ds.Tables("tblSalesSlip")))
            End If
            If (Not (ds.Tables("tblSalesSlipList")) Is Nothing) Then
                MyBase.Tables.Add(New tblSalesSlipListDataTable(ds.Tables("tblSalesSlipList")))
            End If
            If (Not (ds.Tables("tblMoneySlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblMoneySlipDataTable(ds.Tables("tblMoneySlip")))
            End If
            If (Not (ds.Tables("tblLedger")) Is Nothing) Then
                MyBase.Tables.Add(New tblLedgerDataTable(ds.Tables("tblLedger")))
            End If
            If (Not (ds.Tables("tblPayControl")) Is Nothing) Then
                MyBase.Tables.Add(New tblPayControlDataTable(ds.Tables("tblPayControl")))
            End If
            If (Not (ds.Tables("tblGage")) Is Nothing) Then
                MyBase.Tables.Add(New tblGageDataTable(ds.Tables("tblGage")))
            End If
            If (Not (ds.Tables("tblDemand")) Is Nothing) Then
                MyBase.Tables.Add(New tblDemandDataTable(ds.Tables("tblDemand")))
            End If
            If (Not (ds.Tables("tblDmSheet")) Is Nothing) Then
                MyBase.Tables.Add(New tblDmSheetDataTable(ds.Tables("tblDmSheet")))
            End If
            If (Not (ds.Tables("tblTanaoroshi")) Is Nothing) Then
                MyBase.Tables.Add(New tblTanaoroshiDataTable(ds.Tables("tblTanaoroshi")))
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
    Public ReadOnly Property tblSupplierSlip() As tblSupplierSlipDataTable
        Get
            Return Me.tabletblSupplierSlip
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblPaySlip() As tblPaySlipDataTable
        Get
            Return Me.tabletblPaySlip
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblStockFinish() As tblStockFinishDataTable
        Get
            Return Me.tabletblStockFinish
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDayFinishSalesStock() As tblDayFinishSalesStockDataTable
        Get
            Return Me.tabletblDayFinishSalesStock
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDayFinishMoneyPay() As tblDayFinishMoneyPayDataTable
        Get
            Return Me.tabletblDayFinishMoneyPay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSalesSlip() As tblSalesSlipDataTable
        Get
            Return Me.tabletblSalesSlip
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSalesSlipList() As tblSalesSlipListDataTable
        Get
            Return Me.tabletblSalesSlipList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblMoneySlip() As tblMoneySlipDataTable
        Get
            Return Me.tabletblMoneySlip
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblLedger() As tblLedgerDataTable
        Get
            Return Me.tabletblLedger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblPayControl() As tblPayControlDataTable
        Get
            Return Me.tabletblPayControl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblGage() As tblGageDataTable
        Get
            Return Me.tabletblGage
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDemand() As tblDemandDataTable
        Get
            Return Me.tabletblDemand
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDmSheet() As tblDmSheetDataTable
        Get
            Return Me.tabletblDmSheet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTanaoroshi() As tblTanaoroshiDataTable
        Get
            Return Me.tabletblTanaoroshi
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ReportDataSet = CType(MyBase.Clone,ReportDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblSupplierSlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblSupplierSlipDataTable(ds.Tables("tblSupplierSlip")))
            End If
            If (Not (ds.Tables("tblPaySlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblPaySlipDataTable(ds.Tables("tblPaySlip")))
            End If
            If (Not (ds.Tables("tblStockFinish")) Is Nothing) Then
                MyBase.Tables.Add(New tblStockFinishDataTable(ds.Tables("tblStockFinish")))
            End If
            If (Not (ds.Tables("tblDayFinishSalesStock")) Is Nothing) Then
                MyBase.Tables.Add(New tblDayFinishSalesStockDataTable(ds.Tables("tblDayFinishSalesStock")))
            End If
            If (Not (ds.Tables("tblDayFinishMoneyPay")) Is Nothing) Then
                MyBase.Tables.Add(New tblDayFinishMoneyPayDataTable(ds.Tables("tblDayFinishMoneyPay")))
            End If
            If (Not (ds.Tables("tblSalesSlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblSalesSlipDataTable(ds.Tables("tblSalesSlip")))
            End If
            If (Not (ds.Tables("tblSalesSlipList")) Is Nothing) Then
                MyBase.Tables.Add(New tblSalesSlipListDataTable(ds.Tables("tblSalesSlipList")))
            End If
            If (Not (ds.Tables("tblMoneySlip")) Is Nothing) Then
                MyBase.Tables.Add(New tblMoneySlipDataTable(ds.Tables("tblMoneySlip")))
            End If
            If (Not (ds.Tables("tblLedger")) Is Nothing) Then
                MyBase.Tables.Add(New tblLedgerDataTable(ds.Tables("tblLedger")))
            End If
            If (Not (ds.Tables("tblPayControl")) Is Nothing) Then
                MyBase.Tables.Add(New tblPayControlDataTable(ds.Tables("tblPayControl")))
            End If
            If (Not (ds.Tables("tblGage")) Is Nothing) Then
                MyBase.Tables.Add(New tblGageDataTable(ds.Tables("tblGage")))
            End If
            If (Not (ds.Tables("tblDemand")) Is Nothing) Then
                MyBase.Tables.Add(New tblDemandDataTable(ds.Tables("tblDemand")))
            End If
            If (Not (ds.Tables("tblDmSheet")) Is Nothing) Then
                MyBase.Tables.Add(New tblDmSheetDataTable(ds.Tables("tblDmSheet")))
            End If
            If (Not (ds.Tables("tblTanaoroshi")) Is Nothing) Then
                MyBase.Tables.Add(New tblTanaoroshiDataTable(ds.Tables("tblTanaoroshi")))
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
        Me.tabletblSupplierSlip = CType(MyBase.Tables("tblSupplierSlip"),tblSupplierSlipDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSupplierSlip) Is Nothing) Then
                Me.tabletblSupplierSlip.InitVars
            End If
        End If
        Me.tabletblPaySlip = CType(MyBase.Tables("tblPaySlip"),tblPaySlipDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPaySlip) Is Nothing) Then
                Me.tabletblPaySlip.InitVars
            End If
        End If
        Me.tabletblStockFinish = CType(MyBase.Tables("tblStockFinish"),tblStockFinishDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblStockFinish) Is Nothing) Then
                Me.tabletblStockFinish.InitVars
            End If
        End If
        Me.tabletblDayFinishSalesStock = CType(MyBase.Tables("tblDayFinishSalesStock"),tblDayFinishSalesStockDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDayFinishSalesStock) Is Nothing) Then
                Me.tabletblDayFinishSalesStock.InitVars
            End If
        End If
        Me.tabletblDayFinishMoneyPay = CType(MyBase.Tables("tblDayFinishMoneyPay"),tblDayFinishMoneyPayDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDayFinishMoneyPay) Is Nothing) Then
                Me.tabletblDayFinishMoneyPay.InitVars
            End If
        End If
        Me.tabletblSalesSlip = CType(MyBase.Tables("tblSalesSlip"),tblSalesSlipDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSalesSlip) Is Nothing) Then
                Me.tabletblSalesSlip.InitVars
            End If
        End If
        Me.tabletblSalesSlipList = CType(MyBase.Tables("tblSalesSlipList"),tblSalesSlipListDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSalesSlipList) Is Nothing) Then
                Me.tabletblSalesSlipList.InitVars
            End If
        End If
        Me.tabletblMoneySlip = CType(MyBase.Tables("tblMoneySlip"),tblMoneySlipDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMoneySlip) Is Nothing) Then
                Me.tabletblMoneySlip.InitVars
            End If
        End If
        Me.tabletblLedger = CType(MyBase.Tables("tblLedger"),tblLedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLedger) Is Nothing) Then
                Me.tabletblLedger.InitVars
            End If
        End If
        Me.tabletblPayControl = CType(MyBase.Tables("tblPayControl"),tblPayControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPayControl) Is Nothing) Then
                Me.tabletblPayControl.InitVars
            End If
        End If
        Me.tabletblGage = CType(MyBase.Tables("tblGage"),tblGageDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblGage) Is Nothing) Then
                Me.tabletblGage.InitVars
            End If
        End If
        Me.tabletblDemand = CType(MyBase.Tables("tblDemand"),tblDemandDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDemand) Is Nothing) Then
                Me.tabletblDemand.InitVars
            End If
        End If
        Me.tabletblDmSheet = CType(MyBase.Tables("tblDmSheet"),tblDmSheetDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDmSheet) Is Nothing) Then
                Me.tabletblDmSheet.InitVars
            End If
        End If
        Me.tabletblTanaoroshi = CType(MyBase.Tables("tblTanaoroshi"),tblTanaoroshiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTanaoroshi) Is Nothing) Then
                Me.tabletblTanaoroshi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ReportDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ReportDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSupplierSlip = New tblSupplierSlipDataTable()
        MyBase.Tables.Add(Me.tabletblSupplierSlip)
        Me.tabletblPaySlip = New tblPaySlipDataTable()
        MyBase.Tables.Add(Me.tabletblPaySlip)
        Me.tabletblStockFinish = New tblStockFinishDataTable()
        MyBase.Tables.Add(Me.tabletblStockFinish)
        Me.tabletblDayFinishSalesStock = New tblDayFinishSalesStockDataTable()
        MyBase.Tables.Add(Me.tabletblDayFinishSalesStock)
        Me.tabletblDayFinishMoneyPay = New tblDayFinishMoneyPayDataTable()
        MyBase.Tables.Add(Me.tabletblDayFinishMoneyPay)
        Me.tabletblSalesSlip = New tblSalesSlipDataTable()
        MyBase.Tables.Add(Me.tabletblSalesSlip)
        Me.tabletblSalesSlipList = New tblSalesSlipListDataTable()
        MyBase.Tables.Add(Me.tabletblSalesSlipList)
        Me.tabletblMoneySlip = New tblMoneySlipDataTable()
        MyBase.Tables.Add(Me.tabletblMoneySlip)
        Me.tabletblLedger = New tblLedgerDataTable()
        MyBase.Tables.Add(Me.tabletblLedger)
        Me.tabletblPayControl = New tblPayControlDataTable()
        MyBase.Tables.Add(Me.tabletblPayControl)
        Me.tabletblGage = New tblGageDataTable()
        MyBase.Tables.Add(Me.tabletblGage)
        Me.tabletblDemand = New tblDemandDataTable()
        MyBase.Tables.Add(Me.tabletblDemand)
        Me.tabletblDmSheet = New tblDmSheetDataTable()
        MyBase.Tables.Add(Me.tabletblDmSheet)
        Me.tabletblTanaoroshi = New tblTanaoroshiDataTable()
        MyBase.Tables.Add(Me.tabletblTanaoroshi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSupplierSlip() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblPaySlip() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblStockFinish() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDayFinishSalesStock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDayFinishMoneyPay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSalesSlip() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSalesSlipList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblMoneySlip() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblLedger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblPayControl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblGage() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDemand() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDmSheet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblTanaoroshi() As Boolean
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
        Dim ds As ReportDataSet = New ReportDataSet()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblSupplierSlipDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSupplierSlipRow)
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnSlipCode As Global.System.Data.DataColumn
        
        Private columnSlipDate As Global.System.Data.DataColumn
        
        Private columnSupplierCode As Global.System.Data.DataColumn
        
        Private columnSupplierName As Global.System.Data.DataColumn
        
        Private columnTaxOutPrice As Global.System.Data.DataColumn
        
        Private columnTaxPrice As Global.System.Data.DataColumn
        
        Private columnSerialNo As Global.System.Data.DataColumn
        
        Private columnTaxClass As Global.System.Data.DataColumn
        
        Private columnItemCode As Global.System.Data.DataColumn
        
        Private columnItemNumber As Global.System.Data.DataColumn
        
        Private columnItemName As Global.System.Data.DataColumn
        
        Private columnItemUnit As Global.System.Data.DataColumn
        
        Private columnItemCost As Global.System.Data.DataColumn
        
        Private columnItemCount As Global.System.Data.DataColumn
        
        Private columnItemComment As Global.System.Data.DataColumn
        
        Public Event tblSupplierSlipRowChanging As tblSupplierSlipRowChangeEventHandler
        
        Public Event tblSupplierSlipRowChanged As tblSupplierSlipRowChangeEventHandler
        
        Public Event tblSupplierSlipRowDeleting As tblSupplierSlipRowChangeEventHandler
        
        Public Event tblSupplierSlipRowDeleted As tblSupplierSlipRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSupplierSlip"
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
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlipCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlipDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlipDate
            End Get
        End Property
        
    End Class
    
End Class
