Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDemandDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDemandRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyBankCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyBankCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDemandRow
            Get
                Return CType(Me.Rows(index),tblDemandRow)
            End Get
        End Property
        
        Public Event tblDemandRowChanging As tblDemandRowChangeEventHandler
        
        Public Event tblDemandRowChanged As tblDemandRowChangeEventHandler
        
        Public Event tblDemandRowDeleting As tblDemandRowChangeEventHandler
        
        Public Event tblDemandRowDeleted As tblDemandRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblDemandRow(ByVal row As tblDemandRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblDemandRow( _
                    ByVal SlipDate As Date,  _
                    ByVal SlipClass As Integer,  _
                    ByVal GoodsCode As String,  _
                    ByVal ItemName As String,  _
                    ByVal ItemUnit As String,  _
                    ByVal ItemCost As Integer,  _
                    ByVal ItemCount As Integer,  _
                    ByVal ItemPrice As Integer,  _
                    ByVal PayPrice As Integer,  _
                    ByVal UserCode As String,  _
                    ByVal ListKey As String,  _
                    ByVal ZipCode As String,  _
                    ByVal Address1 As String,  _
                    ByVal Address2 As String,  _
                    ByVal DemandSendName As String,  _
                    ByVal Caption As String,  _
                    ByVal Comment1 As String,  _
                    ByVal Comment2 As String,  _
                    ByVal DemandComment As String,  _
                    ByVal DemandDate As Date,  _
                    ByVal CarryOverPrint As Integer,  _
                    ByVal DemandPrint As Short,  _
                    ByVal MoneyPrint As Short,  _
                    ByVal CompanyName As String,  _
                    ByVal CompanyZip As String,  _
                    ByVal CompanyAddress1 As String,  _
                    ByVal CompanyAddress2 As String,  _
                    ByVal CompanyTel As String,  _
                    ByVal CompanyFax As String,  _
                    ByVal CompanyBankName As String,  _
                    ByVal CompanyBankCode As String) As tblDemandRow
            Dim rowtblDemandRow As tblDemandRow = CType(Me.NewRow,tblDemandRow)
            Dim columnValuesArray() As Object = New Object() {SlipDate, SlipClass, GoodsCode, ItemName, ItemUnit, ItemCost, ItemCount, ItemPrice, PayPrice, UserCode, ListKey, ZipCode, Address1, Address2, DemandSendName, Caption, Comment1, Comment2, DemandComment, DemandDate, CarryOverPrint, DemandPrint, MoneyPrint, CompanyName, CompanyZip, CompanyAddress1, CompanyAddress2, CompanyTel, CompanyFax, CompanyBankName, CompanyBankCode}
            rowtblDemandRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDemandRow)
            Return rowtblDemandRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDemandDataTable = CType(MyBase.Clone,tblDemandDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDemandDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSlipDate = MyBase.Columns("SlipDate")
            Me.columnSlipClass = MyBase.Columns("SlipClass")
            Me.columnGoodsCode = MyBase.Columns("GoodsCode")
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnItemUnit = MyBase.Columns("ItemUnit")
            Me.columnItemCost = MyBase.Columns("ItemCost")
            Me.columnItemCount = MyBase.Columns("ItemCount")
            Me.columnItemPrice = MyBase.Columns("ItemPrice")
            Me.columnPayPrice = MyBase.Columns("PayPrice")
            Me.columnUserCode = MyBase.Columns("UserCode")
            Me.columnListKey = MyBase.Columns("ListKey")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnDemandSendName = MyBase.Columns("DemandSendName")
            Me.columnCaption = MyBase.Columns("Caption")
            Me.columnComment1 = MyBase.Columns("Comment1")
            Me.columnComment2 = MyBase.Columns("Comment2")
            Me.columnDemandComment = MyBase.Columns("DemandComment")
            Me.columnDemandDate = MyBase.Columns("DemandDate")
            Me.columnCarryOverPrint = MyBase.Columns("CarryOverPrint")
            Me.columnDemandPrint = MyBase.Columns("DemandPrint")
            Me.columnMoneyPrint = MyBase.Columns("MoneyPrint")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyZip = MyBase.Columns("CompanyZip")
            Me.columnCompanyAddress1 = MyBase.Columns("CompanyAddress1")
            Me.columnCompanyAddress2 = MyBase.Columns("CompanyAddress2")
            Me.columnCompanyTel = MyBase.Columns("CompanyTel")
            Me.columnCompanyFax = MyBase.Columns("CompanyFax")
            Me.columnCompanyBankName = MyBase.Columns("CompanyBankName")
            Me.columnCompanyBankCode = MyBase.Columns("CompanyBankCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSlipDate = New Global.System.Data.DataColumn("SlipDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipDate)
            Me.columnSlipClass = New Global.System.Data.DataColumn("SlipClass", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipClass)
            Me.columnGoodsCode = New Global.System.Data.DataColumn("GoodsCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGoodsCode)
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnItemUnit = New Global.System.Data.DataColumn("ItemUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemUnit)
            Me.columnItemCost = New Global.System.Data.DataColumn("ItemCost", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemCost)
            Me.columnItemCount = New Global.System.Data.DataColumn("ItemCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemCount)
            Me.columnItemPrice = New Global.System.Data.DataColumn("ItemPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemPrice)
            Me.columnPayPrice = New Global.System.Data.DataColumn("PayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPrice)
            Me.columnUserCode = New Global.System.Data.DataColumn("UserCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserCode)
            Me.columnListKey = New Global.System.Data.DataColumn("ListKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListKey)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnDemandSendName = New Global.System.Data.DataColumn("DemandSendName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemandSendName)
            Me.columnCaption = New Global.System.Data.DataColumn("Caption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaption)
            Me.columnComment1 = New Global.System.Data.DataColumn("Comment1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment1)
            Me.columnComment2 = New Global.System.Data.DataColumn("Comment2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment2)
            Me.columnDemandComment = New Global.System.Data.DataColumn("DemandComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemandComment)
            Me.columnDemandDate = New Global.System.Data.DataColumn("DemandDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemandDate)
            Me.columnCarryOverPrint = New Global.System.Data.DataColumn("CarryOverPrint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarryOverPrint)
            Me.columnDemandPrint = New Global.System.Data.DataColumn("DemandPrint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemandPrint)
            Me.columnMoneyPrint = New Global.System.Data.DataColumn("MoneyPrint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneyPrint)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnCompanyZip = New Global.System.Data.DataColumn("CompanyZip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyZip)
            Me.columnCompanyAddress1 = New Global.System.Data.DataColumn("CompanyAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyAddress1)
            Me.columnCompanyAddress2 = New Global.System.Data.DataColumn("CompanyAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyAddress2)
            Me.columnCompanyTel = New Global.System.Data.DataColumn("CompanyTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyTel)
            Me.columnCompanyFax = New Global.System.Data.DataColumn("CompanyFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyFax)
            Me.columnCompanyBankName = New Global.System.Data.DataColumn("CompanyBankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyBankName)
            Me.columnCompanyBankCode = New Global.System.Data.DataColumn("CompanyBankCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyBankCode)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblDemandRow() As tblDemandRow
            Return CType(Me.NewRow,tblDemandRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDemandRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDemandRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDemandRowChanged(Me, New tblDemandRowChangeEvent(CType(e.Row,tblDemandRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDemandRowChanging(Me, New tblDemandRowChangeEvent(CType(e.Row,tblDemandRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDemandRowDeleted(Me, New tblDemandRowChangeEvent(CType(e.Row,tblDemandRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDemandRowDeleting(Me, New tblDemandRowChangeEvent(CType(e.Row,tblDemandRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblDemandRow(ByVal row As tblDemandRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ReportDataSet = New ReportDataSet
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
            attribute2.FixedValue = "tblDemandDataTable"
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblDmSheetDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDmSheetRow)
        
        Private columnGuidanceNamePrint As Global.System.Data.DataColumn
        
        Private columnZipCode As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnGuidanceSendName As Global.System.Data.DataColumn
        
        Private columnUserControlCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDmSheet"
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
        Public ReadOnly Property GuidanceNamePrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuidanceNamePrint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GuidanceSendNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuidanceSendName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserControlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserControlCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDmSheetRow
            Get
                Return CType(Me.Rows(index),tblDmSheetRow)
            End Get
        End Property
        
        Public Event tblDmSheetRowChanging As tblDmSheetRowChangeEventHandler
        
        Public Event tblDmSheetRowChanged As tblDmSheetRowChangeEventHandler
        
        Public Event tblDmSheetRowDeleting As tblDmSheetRowChangeEventHandler
        
        Public Event tblDmSheetRowDeleted As tblDmSheetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblDmSheetRow(ByVal row As tblDmSheetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblDmSheetRow(ByVal GuidanceNamePrint As Integer, ByVal ZipCode As String, ByVal Address1 As String, ByVal Address2 As String, ByVal UserName As String, ByVal GuidanceSendName As String, ByVal UserControlCode As String) As tblDmSheetRow
            Dim rowtblDmSheetRow As tblDmSheetRow = CType(Me.NewRow,tblDmSheetRow)
            Dim columnValuesArray() As Object = New Object() {GuidanceNamePrint, ZipCode, Address1, Address2, UserName, GuidanceSendName, UserControlCode}
            rowtblDmSheetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDmSheetRow)
            Return rowtblDmSheetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDmSheetDataTable = CType(MyBase.Clone,tblDmSheetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDmSheetDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnGuidanceNamePrint = MyBase.Columns("GuidanceNamePrint")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnGuidanceSendName = MyBase.Columns("GuidanceSendName")
            Me.columnUserControlCode = MyBase.Columns("UserControlCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnGuidanceNamePrint = New Global.System.Data.DataColumn("GuidanceNamePrint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuidanceNamePrint)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnGuidanceSendName = New Global.System.Data.DataColumn("GuidanceSendName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuidanceSendName)
            Me.columnUserControlCode = New Global.System.Data.DataColumn("UserControlCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserControlCode)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblDmSheetRow() As tblDmSheetRow
            Return CType(Me.NewRow,tblDmSheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDmSheetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDmSheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDmSheetRowChanged(Me, New tblDmSheetRowChangeEvent(CType(e.Row,tblDmSheetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDmSheetRowChanging(Me, New tblDmSheetRowChangeEvent(CType(e.Row,tblDmSheetRow), e.Action))
        End Sub
        
    End Class
    
End Class
